using System;
using System.Collections;
using CTLBO;
using GameDSK;
using RuntimeResMan;
using Xunit;

namespace Libraries.Tests
{
    public class ResourceManagerTests
    {
        [Fact]
        public void FindsEmbeddedResourcesByShortNameIgnoringCase()
        {
            var resources = new ResourceManager(typeof(ResourceManagerTests).Assembly);

            Assert.Equal("ding", resources.Sounds["DING"].Name);
            Assert.Equal(1, resources.Bitmaps["logo"].Width);
            Assert.Equal(1, resources.Icons["App"].Width);
            Assert.Null(resources.Sounds["logo"]);
        }
    }

    public class GameBOTests
    {
        class TestGame : GameBO
        {
            public override int MaxNumberOfPlayes { get { return 2; } }
            public override int MinNumberOfPlayes { get { return 2; } }
            public override string Name { get { return "test"; } }
            public override string GameDescription { get { return ""; } }
            public override bool SupportsTeams { get { return false; } }
        }

        [Fact]
        public void RelaysNotifyEventsWithTheLocalPlayersName()
        {
            var game = new TestGame();
            game.LocalPlayer.Name = "alice";
            string all = null, specific = null;
            bool terminated = false;
            game.NotifyEventAllPlayers += (args, sender) => all = args + "|" + sender;
            game.NotifyEventSpecificPlayer += (args, user, sender) => specific = args + "|" + user + "|" + sender;
            game.TerminateGame += () => terminated = true;

            game.raiseNotifyEventAllPlayers("move 1");
            game.raiseNotifyEventSpecificPlayer("move 2", "bob");
            game.Terminate();

            Assert.Equal("move 1|alice", all);
            Assert.Equal("move 2|bob|alice", specific);
            Assert.True(terminated);
        }

        [Fact]
        public void CountsTheLocalPlayerWithTheOthers()
        {
            var game = new TestGame();
            game.Players.Add(new GameBO.Player { Name = "bob" });

            Assert.Equal(2, game.NumberOfPlayers);
        }
    }

    public class BOCTLTests
    {
        [Fact]
        public void SortsRowsFromOldestToNewest()
        {
            var rows = new ArrayList();
            foreach (var day in new[] { 3, 1, 2 })
                rows.Add(new BOCTL { SentDate = new DateTime(2026, 1, day) });

            rows.Sort();

            Assert.Equal(new[] { 1, 2, 3 }, new[] { ((BOCTL)rows[0]).SentDate.Day, ((BOCTL)rows[1]).SentDate.Day, ((BOCTL)rows[2]).SentDate.Day });
        }
    }
}
