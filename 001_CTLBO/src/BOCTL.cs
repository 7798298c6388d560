/*
 * A Windows Forms user control base that holds one message-like record (sender, sent date,
 * subject, body, additional data, advertisement text and an integer ID) and passes user and
 * invitation actions on to subscribers as typed events. Create and CreateHeader take a DataRow and
 * are empty here, left for derived controls to override. Code inside the control calls Raise with
 * an EventsTypes value, and Raise invokes the matching private delegate field with the sender by
 * reference and the ID. Subscribers attach through custom add/remove accessors that lock the
 * instance. Selection is separate: setting IsSelected fires IsSelectedChanged directly, and
 * CompareTo orders controls by SentDate.
 */
using Microsoft.VisualBasic;
using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Windows.Forms;
using System.Runtime.CompilerServices;

namespace CTLBO
{
    public partial class BOCTL : IComparable
    {
        /// <summary>
        /// The string backing fields start as "" so their getters return an empty string, not null,
        /// until something is assigned; _sentDate starts at DateTime.MinValue, which matters to
        /// CompareTo.
        /// </summary>
        string _sender = "";
        DateTime _sentDate;
        string _add = "";
        string _AdditionalData = "";
        string _body = "";
        string _subject = "";
        protected DataRow InputArgs;

        /// <summary>
        /// The Load hookup runs once per instance; BOCTL_Load does nothing in this class.
        /// </summary>
        public BOCTL()
        {
            Load += BOCTL_Load;
        }

        /// <summary>
        /// The setter raises IsSelectedChanged on every assignment, even when the new value equals
        /// the old one, and passes the new value; this event never goes through Raise.
        /// </summary>
        public bool IsSelected
        {
            get
            {
                return _isSelected;
            }
            set
            {
                _isSelected = value;
                if (IsSelectedChangedEvent != null)
                    IsSelectedChangedEvent(value);
            }
        }
        /// <summary>
        /// The string properties store whatever they are given, with no checks, so null can replace
        /// the empty default.
        /// </summary>
        public string Subject
        {
            get
            {
                return _subject;
            }
            set
            {
                _subject = value;
            }
        }
        public string AdditionalData
        {
            get
            {
                return _AdditionalData;
            }
            set
            {
                _AdditionalData = value;
            }
        }
        public string Body
        {
            get
            {
                return _body;
            }
            set
            {
                _body = value;
            }
        }
        public string Advertisment
        {
            get
            {
                return _add;
            }
            set
            {
                _add = value;
            }
        }
        /// <summary>
        /// In the base class this returns null (the default of string); only an override gives it a
        /// value.
        /// </summary>
        public virtual string ctlType
        {
            get
            {
                return default;
            }
        }
        /// <summary>
        /// ID is an int, while every handler receives a long, so the value widens when Raise passes
        /// it on.
        /// </summary>
        public int ID
        {
            get
            {
                return _ID;
            }
            set
            {
                _ID = value;
            }
        }
        public string Sender
        {
            get
            {
                return _sender;
            }
            set
            {
                _sender = value;
            }
        }
        public DateTime SentDate
        {
            get
            {
                return _sentDate;
            }
            set
            {
                _sentDate = value;
            }
        }

        /// <summary>
        /// Primary members count up from Click = 0 to Deleted = 11; every alias reuses one of those
        /// numbers, so Raise's switch, which only lists primary names, also handles the aliases.
        /// For example, DblClick has the value 1, matches case DoubleClick and fires onDoubleClick.
        /// </summary>
        protected internal enum EventsTypes
        {
            Click,
            DoubleClick,
            Hover,
            KeyUp,
            KeyDown,
            GotFocus,
            LostFocus,
            MouseLeave,
            MouseMove,
            GameAccepted,
            GameDeclined,
            Deleted,
            // The names the row controls raise, each joined to the event it stands for.
            DblClick = DoubleClick,
            Delete = Deleted,
            AcceptGameInvitation = GameAccepted,
            RejectGameInvitation = GameDeclined,
            SingleClicked = Click,
            DoubleClicked = DoubleClick,
            btnDeletedClicked = Deleted
        }

        // Event declarations
        public delegate void DeletedEventHandler(ref object Sender, long ID);

        private int _ID;

        /// <summary>
        /// Every handler type except IsSelectedChangedEventHandler takes the sender by ref, so a
        /// handler that assigns a new object to Sender changes what later handlers in the same list
        /// see, and also the variable passed to Raise.
        /// </summary>
        public delegate void onClickEventHandler(ref object Sender, long ID);

        /// <summary>
        /// Each field stays null until a first handler is added and returns to null when the last
        /// one is removed, which is why Raise tests for null before each call.
        /// </summary>
        private onClickEventHandler onClickEvent;
        private onMouseMoveEventHandler onMouseMoveEvent;
        private onDoubleClickEventHandler onDoubleClickEvent;
        private onHoverEventHandler onHoverEvent;
        private onKeyUpEventHandler onKeyUpEvent;
        private onKeyDownEventHandler onKeyDownEvent;
        private onGotFocusEventHandler onGotFocusEvent;
        private onLostFocusEventHandler onLostFocusEvent;
        private onMouseLeaveEventHandler onMouseLeaveEvent;
        private GameAcceptedEventHandler GameAcceptedEvent;
        private GameDeclinedEventHandler GameDeclinedEvent;
        private DeletedEventHandler DeletedEvent;
        private IsSelectedChangedEventHandler IsSelectedChangedEvent;

        /// <summary>
        /// Synchronized makes add and remove lock on the instance, so two threads subscribing at
        /// once cannot overwrite each other's combined list; removing a handler that was never
        /// added leaves the list unchanged.
        /// </summary>
        public event onClickEventHandler onClick
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add => onClickEvent = (onClickEventHandler)System.Delegate.Combine(onClickEvent, value);

            [MethodImpl(MethodImplOptions.Synchronized)]
            remove => onClickEvent = (onClickEventHandler)System.Delegate.Remove(onClickEvent, value);
        }

        public event onMouseMoveEventHandler onMouseMove
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add => onMouseMoveEvent = (onMouseMoveEventHandler)System.Delegate.Combine(onMouseMoveEvent, value);

            [MethodImpl(MethodImplOptions.Synchronized)]
            remove => onMouseMoveEvent = (onMouseMoveEventHandler)System.Delegate.Remove(onMouseMoveEvent, value);
        }

        public event onDoubleClickEventHandler onDoubleClick
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add => onDoubleClickEvent = (onDoubleClickEventHandler)System.Delegate.Combine(onDoubleClickEvent, value);

            [MethodImpl(MethodImplOptions.Synchronized)]
            remove => onDoubleClickEvent = (onDoubleClickEventHandler)System.Delegate.Remove(onDoubleClickEvent, value);
        }

        public event onHoverEventHandler onHover
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add => onHoverEvent = (onHoverEventHandler)System.Delegate.Combine(onHoverEvent, value);

            [MethodImpl(MethodImplOptions.Synchronized)]
            remove => onHoverEvent = (onHoverEventHandler)System.Delegate.Remove(onHoverEvent, value);
        }

        public event onKeyUpEventHandler onKeyUp
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add => onKeyUpEvent = (onKeyUpEventHandler)System.Delegate.Combine(onKeyUpEvent, value);

            [MethodImpl(MethodImplOptions.Synchronized)]
            remove => onKeyUpEvent = (onKeyUpEventHandler)System.Delegate.Remove(onKeyUpEvent, value);
        }

        public event onKeyDownEventHandler onKeyDown
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add => onKeyDownEvent = (onKeyDownEventHandler)System.Delegate.Combine(onKeyDownEvent, value);

            [MethodImpl(MethodImplOptions.Synchronized)]
            remove => onKeyDownEvent = (onKeyDownEventHandler)System.Delegate.Remove(onKeyDownEvent, value);
        }

        public event onGotFocusEventHandler onGotFocus
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add => onGotFocusEvent = (onGotFocusEventHandler)System.Delegate.Combine(onGotFocusEvent, value);

            [MethodImpl(MethodImplOptions.Synchronized)]
            remove => onGotFocusEvent = (onGotFocusEventHandler)System.Delegate.Remove(onGotFocusEvent, value);
        }

        public event onLostFocusEventHandler onLostFocus
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add => onLostFocusEvent = (onLostFocusEventHandler)System.Delegate.Combine(onLostFocusEvent, value);

            [MethodImpl(MethodImplOptions.Synchronized)]
            remove => onLostFocusEvent = (onLostFocusEventHandler)System.Delegate.Remove(onLostFocusEvent, value);
        }

        public event onMouseLeaveEventHandler onMouseLeave
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add => onMouseLeaveEvent = (onMouseLeaveEventHandler)System.Delegate.Combine(onMouseLeaveEvent, value);

            [MethodImpl(MethodImplOptions.Synchronized)]
            remove => onMouseLeaveEvent = (onMouseLeaveEventHandler)System.Delegate.Remove(onMouseLeaveEvent, value);
        }

        public event GameAcceptedEventHandler GameAccepted
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add => GameAcceptedEvent = (GameAcceptedEventHandler)System.Delegate.Combine(GameAcceptedEvent, value);

            [MethodImpl(MethodImplOptions.Synchronized)]
            remove => GameAcceptedEvent = (GameAcceptedEventHandler)System.Delegate.Remove(GameAcceptedEvent, value);
        }

        public event GameDeclinedEventHandler GameDeclined
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add => GameDeclinedEvent = (GameDeclinedEventHandler)System.Delegate.Combine(GameDeclinedEvent, value);

            [MethodImpl(MethodImplOptions.Synchronized)]
            remove => GameDeclinedEvent = (GameDeclinedEventHandler)System.Delegate.Remove(GameDeclinedEvent, value);
        }

        /// <summary>
        /// Unlike the other events, this one carries only the new selection state, without a sender
        /// or an ID.
        /// </summary>
        public event IsSelectedChangedEventHandler IsSelectedChanged
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add => IsSelectedChangedEvent = (IsSelectedChangedEventHandler)System.Delegate.Combine(IsSelectedChangedEvent, value);

            [MethodImpl(MethodImplOptions.Synchronized)]
            remove => IsSelectedChangedEvent = (IsSelectedChangedEventHandler)System.Delegate.Remove(IsSelectedChangedEvent, value);
        }

        /// <summary>
        /// Fired by Raise for Deleted and for its aliases Delete and btnDeletedClicked.
        /// </summary>
        public event DeletedEventHandler Deleted
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add => DeletedEvent = (DeletedEventHandler)System.Delegate.Combine(DeletedEvent, value);

            [MethodImpl(MethodImplOptions.Synchronized)]
            remove => DeletedEvent = (DeletedEventHandler)System.Delegate.Remove(DeletedEvent, value);
        }

        /// <summary>
        /// Raise fires at most one event per call: the switch picks the delegate field for
        /// eventType, and an event with no subscribers is skipped quietly. IsSelectedChanged has no
        /// case here, so no value passed to Raise can reach it. The int ID widens to long for the
        /// handlers.
        /// </summary>
        protected void Raise(EventsTypes eventType, ref object Sender, int ID)
        {
            switch (eventType)
            {
                // Also reached by Delete and btnDeletedClicked, which share this value.
                case EventsTypes.Deleted:
                    {
                        if (DeletedEvent != null)
                            DeletedEvent(ref Sender, ID);
                        break;
                    }
                // Also reached by SingleClicked.
                case EventsTypes.Click:
                    {
                        if (onClickEvent != null)
                            onClickEvent(ref Sender, ID);
                        break;
                    }
                // Also reached by DblClick and DoubleClicked.
                case EventsTypes.DoubleClick:
                    {
                        if (onDoubleClickEvent != null)
                            onDoubleClickEvent(ref Sender, ID);
                        break;
                    }
                case EventsTypes.GotFocus:
                    {
                        if (onGotFocusEvent != null)
                            onGotFocusEvent(ref Sender, ID);
                        break;
                    }
                case EventsTypes.Hover:
                    {
                        if (onHoverEvent != null)
                            onHoverEvent(ref Sender, ID);
                        break;
                    }
                case EventsTypes.KeyDown:
                    {
                        if (onKeyDownEvent != null)
                            onKeyDownEvent(ref Sender, ID);
                        break;
                    }
                case EventsTypes.KeyUp:
                    {
                        if (onKeyUpEvent != null)
                            onKeyUpEvent(ref Sender, ID);
                        break;
                    }
                case EventsTypes.LostFocus:
                    {
                        if (onLostFocusEvent != null)
                            onLostFocusEvent(ref Sender, ID);
                        break;
                    }
                case EventsTypes.MouseLeave:
                    {
                        if (onMouseLeaveEvent != null)
                            onMouseLeaveEvent(ref Sender, ID);
                        break;
                    }
                case EventsTypes.MouseMove:
                    {
                        if (onMouseMoveEvent != null)
                            onMouseMoveEvent(ref Sender, ID);
                        break;
                    }
                // Also reached by AcceptGameInvitation.
                case EventsTypes.GameAccepted:
                    {
                        if (GameAcceptedEvent != null)
                            GameAcceptedEvent(ref Sender, ID);
                        break;
                    }
                // Also reached by RejectGameInvitation.
                case EventsTypes.GameDeclined:
                    {
                        if (GameDeclinedEvent != null)
                            GameDeclinedEvent(ref Sender, ID);
                        break;
                    }
            }
        }

        /// <summary>
        /// Empty in the base: calling it on a plain BOCTL leaves every property at its default.
        /// </summary>
        public virtual void Create(DataRow DR)
        {
        }

        /// <summary>
        /// Also empty in the base, so a header row passed to a plain BOCTL changes nothing.
        /// </summary>
        public virtual void CreateHeader(DataRow DR)
        {
        }
        public delegate void onMouseMoveEventHandler(ref object Sender, long ID);
        public delegate void onDoubleClickEventHandler(ref object Sender, long ID);
        public delegate void onHoverEventHandler(ref object Sender, long ID);
        public delegate void onKeyUpEventHandler(ref object Sender, long ID);
        public delegate void onKeyDownEventHandler(ref object Sender, long ID);
        public delegate void onGotFocusEventHandler(ref object Sender, long ID);
        public delegate void onLostFocusEventHandler(ref object Sender, long ID);
        public delegate void onMouseLeaveEventHandler(ref object Sender, long ID);
        public delegate void GameAcceptedEventHandler(ref object Sender, long ID);
        public delegate void GameDeclinedEventHandler(ref object Sender, long ID);
        /// <summary>
        /// The only handler type that receives no sender; IsSelected invokes it with the value just
        /// stored.
        /// </summary>
        public delegate void IsSelectedChangedEventHandler(bool value);

        /// <summary>
        /// Starts false, and that initial value raises no IsSelectedChanged.
        /// </summary>
        private bool _isSelected;

        /// <summary>
        /// Orders controls by SentDate alone, ascending: the control with the earlier date compares
        /// as less, so sorting a list puts the oldest first, and equal dates compare as 0. A
        /// control whose SentDate was never set sorts before all others because its date is
        /// DateTime.MinValue. The cast throws InvalidCastException when obj is not a BOCTL, and a
        /// null obj fails at Other.SentDate.
        /// </summary>
        public int CompareTo(object obj)
        {
            BOCTL Other = (BOCTL)obj;
            return SentDate.CompareTo(Other.SentDate);
        }

        /// <summary>
        /// Runs on the control's Load event but does no work here.
        /// </summary>
        private void BOCTL_Load(object sender, EventArgs e)
        {
        }
    }
}
