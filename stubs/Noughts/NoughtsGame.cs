// Stand-in for a game add-in that the games server offers (the outside code frmGames loads): a
// small noughts-and-crosses board for two players, derived from GameDSK.GameBO. Execute opens its
// window; a click on a free square is a move, sent to the other player with
// raiseNotifyEventAllPlayers; the other's moves arrive through NotificationArrived; closing the
// window raises the termination event.
using System.Drawing;
using System.Windows.Forms;
using GameDSK;

namespace Noughts
{
    public class NoughtsGame : GameBO
    {
        Button[] squares;
        Label status;
        string mark;

        public override int MaxNumberOfPlayes { get { return 2; } }
        public override int MinNumberOfPlayes { get { return 2; } }
        public override string Name { get { return "Noughts and Crosses"; } }
        public override string GameDescription { get { return "Three in a row on a three by three board"; } }
        public override bool SupportsTeams { get { return false; } }

        /// <summary>The inviter plays order "1" and takes X; the other player takes O.</summary>
        public override bool Execute(string startArguments)
        {
            mark = startArguments == "1" ? "X" : "O";
            var window = new Form { Text = Name + " - " + LocalPlayer.Name + " (" + mark + ")", ClientSize = new Size(180, 204), FormBorderStyle = FormBorderStyle.FixedDialog };
            squares = new Button[9];
            for (int i = 0; i < 9; i++)
            {
                int square = i;
                squares[i] = new Button { Bounds = new Rectangle(i % 3 * 60, i / 3 * 60, 60, 60), Font = new Font(FontFamily.GenericSansSerif, 18) };
                squares[i].Click += (s, e) => Play(square);
                window.Controls.Add(squares[i]);
            }
            status = new Label { Bounds = new Rectangle(0, 182, 180, 22), Text = "You play " + mark };
            window.Controls.Add(status);
            window.FormClosed += (s, e) => raiseTerminationEvent();
            window.Show();
            return true;
        }

        void Play(int square)
        {
            if (squares[square].Text != "") return;
            squares[square].Text = mark;
            status.Text = "You played " + square;
            raiseNotifyEventAllPlayers(square.ToString());
        }

        /// <summary>args is "move~device~sender's device~game"; a move is a square's number.</summary>
        public override void NotificationArrived(string args, string sender)
        {
            string move = args.Split('~')[0];
            int square;
            if (int.TryParse(move, out square))
            {
                squares[square].Text = mark == "X" ? "O" : "X";
                status.Text = sender + " played " + square;
            }
            else
                status.Text = sender + ": " + move;
        }
    }
}
