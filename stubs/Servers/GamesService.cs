// Part of the stand-in servers (see Program.cs): the games server. GetAvailableGames lists the
// game add-ins in its games folder, read from the add-ins themselves (each .dll holding a class
// derived directly from GameDSK.GameBO): GameName, Description, MinPlayers, MaxPlayers,
// SupportGroups, Version, AssmblyName. File serves an add-in for GET /games/<file>.
using System;
using System.Data;
using System.IO;
using System.Linq;
using System.Reflection;
using GameDSK;

namespace Servers
{
    class GamesService
    {
        readonly string gamesFolder;

        public GamesService(string gamesFolder)
        {
            this.gamesFolder = gamesFolder;
        }

        public object[] Invoke(Soap.Request r)
        {
            if (r.Operation != "GetAvailableGames") throw new Soap.Fault("Unknown operation " + r.Operation);
            var table = new DataTable("Games");
            table.Columns.Add("GameName");
            table.Columns.Add("Description");
            table.Columns.Add("MinPlayers", typeof(int));
            table.Columns.Add("MaxPlayers", typeof(int));
            table.Columns.Add("SupportGroups", typeof(bool));
            table.Columns.Add("Version");
            table.Columns.Add("AssmblyName");
            foreach (string file in Directory.GetFiles(gamesFolder, "*.dll"))
            {
                Assembly assembly = Assembly.Load(System.IO.File.ReadAllBytes(file));
                Type type = assembly.GetTypes().FirstOrDefault(t => t.BaseType == typeof(GameBO));
                if (type == null) continue;
                var game = (GameBO)Activator.CreateInstance(type);
                table.Rows.Add(game.Name, game.GameDescription, game.MinNumberOfPlayes, game.MaxNumberOfPlayes, game.SupportsTeams,
                    assembly.GetName().Version.ToString(), Path.GetFileName(file));
            }
            var data = new DataSet();
            data.Tables.Add(table);
            return r.Result(data);
        }

        public byte[] File(string name)
        {
            string path = Path.Combine(gamesFolder, Path.GetFileName(name));
            return System.IO.File.Exists(path) ? System.IO.File.ReadAllBytes(path) : null;
        }
    }
}
