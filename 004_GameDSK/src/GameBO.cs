/*
 * Defines an abstract base for a multiplayer game: it keeps the local player, a list of the other
 * players, a list of game properties and the name and device of whoever sent the invitation. It
 * also exposes five events for notifications, termination and the answer to a game request.
 * Subclasses supply the name, description, player limits and team support, and may override
 * Execute, GetState, HandOver and NotificationArrived. Outgoing messages leave through the raise
 * methods, which stamp the local player's name as sender, so LocalPlayer must be set before a
 * notification is raised to attached handlers.
 */
using System;
using System.Collections;
using System.Runtime.CompilerServices;

namespace GameDSK
{

    public abstract class GameBO
    {

        /// <summary>
        /// The sender argument receives the local player's name when raised from this class;
        /// UserName in the next delegate names the single recipient.
        /// </summary>
        public delegate void NotifyEventAllPlayersEventHandler(string args, string sender);
        public delegate void NotifyEventSpecificPlayerEventHandler(string args, string UserName, string sender);
        public delegate void TerminateGameEventHandler();
        public delegate void AcceptGameRequestEventHandler();
        public delegate void DenyGameRequestEventHandler();

        /// <summary>
        /// Plain data holder for one participant; Turn and Score start at 0, and Name, UsedDevice
        /// and Team stay null until assigned.
        /// </summary>
        public class Player
        {

            public int Turn;
            public string Name;
            public string UsedDevice;
            public string Team;
            public int Score;
            public ArrayList AdditionalInfo;

            public Player()
            {
                // Created here so AdditionalInfo is not null on a new Player and callers can add
                // to it straight away.
                AdditionalInfo = new ArrayList();
            }

        }

        private string _gameName;

        private Player _player;
        private ArrayList _otherPlayers;
        private ArrayList _gameProperties;
        
        private string _invitorName;
        private string _invitorDevice;

        public abstract int MaxNumberOfPlayes { get; }
        public abstract int MinNumberOfPlayes { get; }
        public abstract string Name { get; }
        public abstract string GameDescription { get; }
        public abstract bool SupportsTeams { get; }
        private bool _teamGame;

        /// <summary>
        /// Starts with an empty local Player and empty lists, so Players.Count is 0 and
        /// NumberOfPlayers is 1; the invitor fields stay null until set.
        /// </summary>
        protected GameBO()
        {
            _gameName = "";
            _player = new Player();
            _otherPlayers = new ArrayList();
            _gameProperties = new ArrayList();
        }

        private TerminateGameEventHandler TerminateGameEvent;
        public event TerminateGameEventHandler TerminateGame
        {
            // Synchronized takes a lock on the instance, so concurrent subscribe and unsubscribe
            // calls cannot lose a handler while combining delegates; the same pattern repeats for
            // every event below.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                TerminateGameEvent = (TerminateGameEventHandler)System.Delegate.Combine(TerminateGameEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                TerminateGameEvent = (TerminateGameEventHandler)System.Delegate.Remove(TerminateGameEvent, value);
            }
        }

        private NotifyEventAllPlayersEventHandler NotifyEventAllPlayersEvent;
        public event NotifyEventAllPlayersEventHandler NotifyEventAllPlayers
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                NotifyEventAllPlayersEvent = (NotifyEventAllPlayersEventHandler)System.Delegate.Combine(NotifyEventAllPlayersEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                NotifyEventAllPlayersEvent = (NotifyEventAllPlayersEventHandler)System.Delegate.Remove(NotifyEventAllPlayersEvent, value);
            }
        }

        private NotifyEventSpecificPlayerEventHandler NotifyEventSpecificPlayerEvent;
        public event NotifyEventSpecificPlayerEventHandler NotifyEventSpecificPlayer
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                NotifyEventSpecificPlayerEvent = (NotifyEventSpecificPlayerEventHandler)System.Delegate.Combine(NotifyEventSpecificPlayerEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                NotifyEventSpecificPlayerEvent = (NotifyEventSpecificPlayerEventHandler)System.Delegate.Remove(NotifyEventSpecificPlayerEvent, value);
            }
        }

        private AcceptGameRequestEventHandler AcceptGameRequestEvent;
        public event AcceptGameRequestEventHandler AcceptGameRequest
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                AcceptGameRequestEvent = (AcceptGameRequestEventHandler)System.Delegate.Combine(AcceptGameRequestEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                AcceptGameRequestEvent = (AcceptGameRequestEventHandler)System.Delegate.Remove(AcceptGameRequestEvent, value);
            }
        }

        private DenyGameRequestEventHandler DenyGameRequestEvent;
        public event DenyGameRequestEventHandler DenyGameRequest
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                DenyGameRequestEvent = (DenyGameRequestEventHandler)System.Delegate.Combine(DenyGameRequestEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                DenyGameRequestEvent = (DenyGameRequestEventHandler)System.Delegate.Remove(DenyGameRequestEvent, value);
            }
        }

        /// <summary>
        /// Does nothing when no handler is attached; otherwise passes the recipient's user name and
        /// the local player's name, so with LocalPlayer.Name "Ann",
        /// raiseNotifyEventSpecificPlayer("move", "Bob") calls handlers with ("move", "Bob",
        /// "Ann").
        /// </summary>
        public void raiseNotifyEventSpecificPlayer(string args, string userName)
        {
            if ((NotifyEventSpecificPlayerEvent != null))
            {
                NotifyEventSpecificPlayerEvent(args, userName, LocalPlayer.Name);
            }
        }

        /// <summary>
        /// Same null check and sender stamping as the specific-player version, with no recipient
        /// name.
        /// </summary>
        public void raiseNotifyEventAllPlayers(string args)
        {
            if ((NotifyEventAllPlayersEvent != null))
            {
                NotifyEventAllPlayersEvent(args, LocalPlayer.Name);
            }
        }

        /// <summary>
        /// The three parameterless raise methods below only invoke their event when at least one
        /// handler is attached.
        /// </summary>
        public void raiseTerminationEvent()
        {
            if ((TerminateGameEvent != null))
            {
                TerminateGameEvent();
            }
        }

        public void raiseGameAcceptedRequestEvent()
        {
            if ((AcceptGameRequestEvent != null))
            {
                AcceptGameRequestEvent();
            }
        }

        public void raiseGameDeniedRequestEvent()
        {
            if ((DenyGameRequestEvent != null))
            {
                DenyGameRequestEvent();
            }
        }

        /// <summary>
        /// Fixed value; it is not virtual, so subclasses cannot change it.
        /// </summary>
        public string SupporetedPlatform
        { get { return "Windows"; } }

        public virtual string InvitorName
        {

            get { return _invitorName; }
            set { _invitorName = value; }

        }

        public virtual string InvitorDevice
        {

            get { return _invitorDevice; }
            set { _invitorDevice = value; }

        }

        /// <summary>
        /// With two entries in Players the result is 3; a null Players list makes this throw.
        /// </summary>
        public virtual int NumberOfPlayers
        {

            // Players holds the other players only, so the local player is added.
            get { return Players.Count + 1; }

        }


        /// <summary>
        /// The setter replaces the whole list, so anyone holding the old list no longer sees
        /// changes made through this property.
        /// </summary>
        public virtual ArrayList Players
        {

            get { return _otherPlayers; }
            set { _otherPlayers = value; }

        }

        public virtual Player LocalPlayer
        {

            get { return _player; }
            set { _player = value; }

        }

        public virtual ArrayList GameProperties
        {

            get { return _gameProperties; }
            set { _gameProperties = value; }

        }

        /// <summary>
        /// Raises TerminateGame just as raiseTerminationEvent does, but is virtual so a subclass
        /// can add its own shutdown steps or replace the event call.
        /// </summary>
        public virtual void Terminate()
        {

            if ((TerminateGameEvent != null))
            {
                TerminateGameEvent();
            }

        }

        /// <summary>
        /// Empty by default; a subclass overrides it to act on a notification and its sender.
        /// </summary>
        public virtual void NotificationArrived(string args, string sender)
        {
        }

        /// <summary>
        /// These defaults return false, and GetState below returns null, until a subclass overrides
        /// them.
        /// </summary>
        public virtual bool Execute(string startArguments)
        {
            return default(bool);
        }

        public virtual object GetState(string deviceName)
        {
            return default(object);
        }

        public virtual bool HandOver(string currentDevice, string currentUser)
        {
            return default(bool);
        }

    }
}
