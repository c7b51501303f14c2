/*
 * Manages subscriptions of .NET delegates to the COM connection-point events of two sources,
 * ButtnBar and clsNavigation. Each event provider wraps an object cast to
 * UCOMIConnectionPointContainer and, on the first subscription, looks up the connection point for
 * a fixed event interface IID. Every add creates a new sink helper holding just that one delegate,
 * calls Advise with it, stores the returned cookie on the helper and keeps the helper in a list.
 * Every remove takes out the first helper whose delegate of that kind equals the handler and calls
 * Unadvise with its cookie. Removing the last helper or calling Dispose sets the connection point
 * and list to null, so a later add repeats the lookup; add, remove and Dispose lock on the
 * provider instance, so they run one at a time per provider.
 */
namespace FenroLin
{
	using System;
	using System.Runtime.InteropServices;
	using System.Collections;

    #region Event Delegate Declarations
    /// <summary>
    /// Declaration of the ButtnBar delegates for events.
    /// </summary>
    public delegate void __ButtnBar_ScrollUpEventHandler();

    /// <summary>
    /// Declaration of the ButtnBar delegates for events.
    /// </summary>
    public delegate void __ButtnBar_RightClickEventHandler();

    /// <summary>
    /// Declaration of the ButtnBar delegates for events.
    /// </summary>
    public delegate void __ButtnBar_OLECompleteDragEventHandler(object Data, out int Effect);

    /// <summary>
    /// Declaration of the ButtnBar delegates for events.
    /// </summary>
    public delegate void __ButtnBar_OLEStartDragEventHandler(object Data, out int AllowedEffects);

    /// <summary>
    /// Declaration of the ButtnBar delegates for events.
    /// </summary>
    public delegate void __ButtnBar_OLEDragOverEventHandler(object Data, int Effect, int Button, int Shift, out float x, out float y, int State, out int Cancel);

    /// <summary>
    /// Declaration of the ButtnBar delegates for events.
    /// </summary>
    public delegate void __ButtnBar_OLEDragDropEventHandler(object Data, out int Effect, out int Button, out int Shift, out float x, out float y);

    /// <summary>
    /// Declaration of the ButtnBar delegates for events.
    /// </summary>
    public delegate void __ButtnBar_MouseDownEventHandler(int Button, int Shift, float x, float y);

    /// <summary>
    /// Declaration of the ButtnBar delegates for events.
    /// </summary>
    public delegate void __ButtnBar_MouseMoveEventHandler(int Button, int Shift, float x, float y);

    /// <summary>
    /// Declaration of the ButtnBar delegates for events.
    /// </summary>
    public delegate void __ButtnBar_MouseOverEventHandler(int Button, int Shift, float x, float y);

    /// <summary>
    /// Declaration of the ButtnBar delegates for events.
    /// </summary>
    public delegate void __ButtnBar_TabRenamedEventHandler(int Tab, object NewTitle);

    /// <summary>
    /// Declaration of the ButtnBar delegates for events.
    /// </summary>
    public delegate void __ButtnBar_ScrollDownEventHandler();

    /// <summary>
    /// Declaration of the ButtnBar delegates for events.
    /// </summary>
    public delegate void __ButtnBar_ItemRenamedEventHandler(int Tab, int ID, object NewTitle);

    /// <summary>
    /// Declaration of the ButtnBar delegates for events.
    /// </summary>
    public delegate void __ButtnBar_ClickEventHandler();

    /// <summary>
    /// Declaration of the clsNavigation delegates for events.
    /// </summary>
    public delegate void __clsNavigation_ChangePositionEventHandler();
    #endregion
    /// <summary>
    /// Declaration of the ButtnBar events.
    /// </summary>
	[ComVisible(false)]
	[InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
	public interface __ButtnBar_Event
	{
        /// <summary>
        /// __ButtnBar_EventProvider implements each event here explicitly, and its accessors
        /// forward to its public add_ and remove_ methods, so every handler attached through this
        /// interface opens its own COM advise connection.
        /// </summary>
        event __ButtnBar_TabRenamedEventHandler TabRenamed;
        event __ButtnBar_ScrollDownEventHandler ScrollDown;
        /// <summary>
        /// ScrollUp, ScrollDown, RightClick and Click carry no arguments, so their handlers learn
        /// only that the event happened.
        /// </summary>
        event __ButtnBar_ScrollUpEventHandler ScrollUp;
        event __ButtnBar_RightClickEventHandler RightClick;
        /// <summary>
        /// The OLE drag events declare out parameters, so C# requires any handler bound to them to
        /// assign every out argument before it returns.
        /// </summary>
        event __ButtnBar_OLECompleteDragEventHandler OLECompleteDrag;
        event __ButtnBar_OLEStartDragEventHandler OLEStartDrag;
        /// <summary>
        /// OLEDragOver mixes inputs (Data, Effect, Button, Shift, State) with outputs (x, y,
        /// Cancel); a handler must assign all three outputs on every path.
        /// </summary>
        event __ButtnBar_OLEDragOverEventHandler OLEDragOver;
        event __ButtnBar_OLEDragDropEventHandler OLEDragDrop;
        event __ButtnBar_MouseDownEventHandler MouseDown;
        event __ButtnBar_MouseMoveEventHandler MouseMove;
        event __ButtnBar_MouseOverEventHandler MouseOver;
        /// <summary>
        /// ItemRenamed adds an ID to the Tab index that TabRenamed also passes, and both hand the
        /// new title over as object rather than string.
        /// </summary>
        event __ButtnBar_ItemRenamedEventHandler ItemRenamed;
        event __ButtnBar_ClickEventHandler Click;
	}

    /// <summary>
    /// Declaration of the clsNavigation events.
    /// </summary>
	[ComVisible(false)]
	[InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
	public interface __clsNavigation_Event
	{
        /// <summary>
        /// __clsNavigation_EventProvider implements this single event explicitly and forwards its
        /// accessors to add_ChangePosition and remove_ChangePosition.
        /// </summary>
        event __clsNavigation_ChangePositionEventHandler ChangePosition;
	}

    internal sealed partial class __ButtnBar_EventProvider : __ButtnBar_Event, IDisposable
    {
        /// <summary>
        /// Set once by the constructor and never cleared, so Init can query the same container
        /// again after the connection point has been reset to null.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds one sink helper per successful add, across all thirteen event kinds; it is null
        /// before the first add and again after the last remove or Dispose.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null means no connection point has been looked up yet or the provider has been reset;
        /// the add methods test it to decide whether Init must run, and Dispose tests it to decide
        /// whether any Unadvise calls are needed.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Looks up the connection point for the ButtnBar event interface and starts an empty
        /// helper list; the add methods call it lazily, under the provider lock, whenever
        /// m_ConnectionPoint is null.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            // The Guid(byte[]) constructor needs exactly 16 bytes; this value names the outgoing
            // event interface the container is asked for and must stay identical to the one the
            // event source exposes.
            Guid IID_Event = new Guid(new byte[] { 0x9a, 0x26, 0x6d, 0xff, 0x9f, 0x1a, 0xdb, 0x46, 0xb8, 0x98, 0xfc, 0x07, 0xba, 0x77, 0xc6, 0x39 });
            // Asks the container for the connection point that serves that interface; every later
            // Advise and Unadvise goes through the object it returns.
            m_ConnectionPointContainer.FindConnectionPoint(ref IID_Event, out pCP);
            m_ConnectionPoint = (UCOMIConnectionPoint)pCP;
            // A fresh list is made on every Init, so helpers from an earlier connection that was
            // reset never mix with new ones.
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Explicit implementation, reachable only through a __ButtnBar_Event reference; both
        /// accessors forward directly to the public methods below, which take the lock.
        /// </summary>
        event __ButtnBar_TabRenamedEventHandler __ButtnBar_Event.TabRenamed
        {
            add { add_TabRenamed(value); }
            remove { remove_TabRenamed(value); }
        }

        event __ButtnBar_ScrollDownEventHandler __ButtnBar_Event.ScrollDown
        {
            add { add_ScrollDown(value); }
            remove { remove_ScrollDown(value); }
        }

        event __ButtnBar_ScrollUpEventHandler __ButtnBar_Event.ScrollUp
        {
            add { add_ScrollUp(value); }
            remove { remove_ScrollUp(value); }
        }

        event __ButtnBar_RightClickEventHandler __ButtnBar_Event.RightClick
        {
            add { add_RightClick(value); }
            remove { remove_RightClick(value); }
        }

        event __ButtnBar_OLECompleteDragEventHandler __ButtnBar_Event.OLECompleteDrag
        {
            add { add_OLECompleteDrag(value); }
            remove { remove_OLECompleteDrag(value); }
        }

        event __ButtnBar_OLEStartDragEventHandler __ButtnBar_Event.OLEStartDrag
        {
            add { add_OLEStartDrag(value); }
            remove { remove_OLEStartDrag(value); }
        }

        event __ButtnBar_OLEDragOverEventHandler __ButtnBar_Event.OLEDragOver
        {
            add { add_OLEDragOver(value); }
            remove { remove_OLEDragOver(value); }
        }

        event __ButtnBar_OLEDragDropEventHandler __ButtnBar_Event.OLEDragDrop
        {
            add { add_OLEDragDrop(value); }
            remove { remove_OLEDragDrop(value); }
        }

        /// <summary>
        /// The three mouse events share one parameter shape (button, shift state, x, y) but are
        /// stored in separate helper fields, so removing a MouseDown handler never matches a
        /// MouseMove or MouseOver subscription.
        /// </summary>
        event __ButtnBar_MouseDownEventHandler __ButtnBar_Event.MouseDown
        {
            add { add_MouseDown(value); }
            remove { remove_MouseDown(value); }
        }

        event __ButtnBar_MouseMoveEventHandler __ButtnBar_Event.MouseMove
        {
            add { add_MouseMove(value); }
            remove { remove_MouseMove(value); }
        }

        event __ButtnBar_MouseOverEventHandler __ButtnBar_Event.MouseOver
        {
            add { add_MouseOver(value); }
            remove { remove_MouseOver(value); }
        }

        event __ButtnBar_ItemRenamedEventHandler __ButtnBar_Event.ItemRenamed
        {
            add { add_ItemRenamed(value); }
            remove { remove_ItemRenamed(value); }
        }

        /// <summary>
        /// Last of the thirteen forwarding events; each pair of accessors maps to an add_ and
        /// remove_ method of the same event name.
        /// </summary>
        event __ButtnBar_ClickEventHandler __ButtnBar_Event.Click
        {
            add { add_Click(value); }
            remove { remove_Click(value); }
        }

        /// <summary>
        /// Subscribes one TabRenamed handler by advising a new sink helper on the connection point;
        /// calling it twice with the same delegate creates two helpers and two separate
        /// connections.
        /// </summary>
        public void add_TabRenamed(__ButtnBar_TabRenamedEventHandler handler)
        {
            // Locks on the provider itself so Init, the list and the connection point are never
            // changed by two add, remove or Dispose calls at once on this instance.
            System.Threading.Monitor.Enter(this);
            try
            {
                // Lazy setup: the first add, or the first add after the last remove or Dispose,
                // finds the connection point and creates the list.
                if (m_ConnectionPoint == null)
                    Init();
                // Each subscription gets its own helper in which only the TabRenamed field is set,
                // which is how remove later tells the event kinds apart in the shared list.
                __ButtnBar_SinkHelper helper = new __ButtnBar_SinkHelper();
                int cookie = 0;
                // Advise hands the helper to the connection point as the sink and returns a cookie
                // that identifies this one connection.
                m_ConnectionPoint.Advise(helper, out cookie);
                // The cookie is kept on the helper because Unadvise in remove and Dispose needs it
                // to end this exact connection.
                helper.m_dwCookie = cookie;
                helper.m_TabRenamedDelegate = handler;
                // The helper joins the list only after Advise has returned; if Advise throws, the
                // finally block still releases the lock and the list is left unchanged.
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Unsubscribes the first TabRenamed subscription whose delegate equals the handler, ends
        /// its COM connection, and resets the provider when that was the last helper.
        /// </summary>
        public void remove_TabRenamed(__ButtnBar_TabRenamedEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Null means nothing was ever added or everything has already been removed or
                // disposed, so the call returns without touching COM.
                if (m_aEventSinkHelpers == null)
                    return;
                // The count is read before any removal; the loop breaks right after a RemoveAt, so
                // the captured length is never used to index a shorter list.
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    __ButtnBar_SinkHelper helper = (__ButtnBar_SinkHelper)m_aEventSinkHelpers[i];
                    // Helpers made for other event kinds have a null TabRenamed field and are
                    // skipped; delegate Equals matches the same target and method, and a null
                    // handler never matches.
                    if (((helper.m_TabRenamedDelegate != null) && (helper.m_TabRenamedDelegate.Equals(handler))))
                    {
                        // The helper leaves the list before Unadvise is called with its cookie.
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        // len is the count before removal, so len <= 1 means the list is now
                        // empty: with two helpers len is 2 and nothing is reset, and removing the
                        // remaining one later gives len 1 and resets.
                        if (len <= 1)
                        {
                            // Clearing both fields together keeps the rule that the list is
                            // non-null whenever the connection point is, and makes the next add
                            // run Init again.
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        // Only the first match is removed, so a delegate added twice needs two
                        // remove calls before both connections end.
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern as add_TabRenamed, with the handler stored in the helper's ScrollDown
        /// field.
        /// </summary>
        public void add_ScrollDown(__ButtnBar_ScrollDownEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Init runs only when the connection point is null; otherwise the new helper joins
                // the existing connection point and list.
                if (m_ConnectionPoint == null)
                    Init();
                __ButtnBar_SinkHelper helper = new __ButtnBar_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ScrollDownDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes at most one ScrollDown subscription; a handler that was never added leaves the
        /// list and the connection point untouched.
        /// </summary>
        public void remove_ScrollDown(__ButtnBar_ScrollDownEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    __ButtnBar_SinkHelper helper = (__ButtnBar_SinkHelper)m_aEventSinkHelpers[i];
                    // Only helpers created by add_ScrollDown have this field set, so a ScrollUp or
                    // Click helper holding the same method is never matched here.
                    if (((helper.m_ScrollDownDelegate != null) && (helper.m_ScrollDownDelegate.Equals(handler))))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len <= 1)
                        {
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Adds a ScrollUp subscription through a new helper and its own Advise cookie,
        /// initialising the connection point first if needed.
        /// </summary>
        public void add_ScrollUp(__ButtnBar_ScrollUpEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    Init();
                __ButtnBar_SinkHelper helper = new __ButtnBar_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ScrollUpDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Ends the first ScrollUp subscription equal to the handler; after the last helper of any
        /// kind goes, the provider returns to its uninitialised state.
        /// </summary>
        public void remove_ScrollUp(__ButtnBar_ScrollUpEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    __ButtnBar_SinkHelper helper = (__ButtnBar_SinkHelper)m_aEventSinkHelpers[i];
                    if (((helper.m_ScrollUpDelegate != null) && (helper.m_ScrollUpDelegate.Equals(handler))))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        // The reset depends on the total count of helpers of every kind, not only
                        // ScrollUp ones, so other subscriptions keep the connection point alive.
                        if (len <= 1)
                        {
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Adds a RightClick subscription; each call opens a new connection even when an identical
        /// handler is already subscribed.
        /// </summary>
        public void add_RightClick(__ButtnBar_RightClickEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    Init();
                __ButtnBar_SinkHelper helper = new __ButtnBar_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_RightClickDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first RightClick subscription matching the handler and ends that connection
        /// with its stored cookie.
        /// </summary>
        public void remove_RightClick(__ButtnBar_RightClickEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    __ButtnBar_SinkHelper helper = (__ButtnBar_SinkHelper)m_aEventSinkHelpers[i];
                    if (((helper.m_RightClickDelegate != null) && (helper.m_RightClickDelegate.Equals(handler))))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len <= 1)
                        {
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Adds an OLECompleteDrag subscription; the helper's other delegate fields stay null, so
        /// no other kind of remove call can match it.
        /// </summary>
        public void add_OLECompleteDrag(__ButtnBar_OLECompleteDragEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    Init();
                __ButtnBar_SinkHelper helper = new __ButtnBar_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OLECompleteDragDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one OLECompleteDrag subscription; a null handler or one that was never added
        /// finds no match and leaves everything as it was.
        /// </summary>
        public void remove_OLECompleteDrag(__ButtnBar_OLECompleteDragEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    __ButtnBar_SinkHelper helper = (__ButtnBar_SinkHelper)m_aEventSinkHelpers[i];
                    if (((helper.m_OLECompleteDragDelegate != null) && (helper.m_OLECompleteDragDelegate.Equals(handler))))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len <= 1)
                        {
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Adds an OLEStartDrag subscription, advising the connection point and recording the
        /// cookie before the helper is listed.
        /// </summary>
        public void add_OLEStartDrag(__ButtnBar_OLEStartDragEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    Init();
                __ButtnBar_SinkHelper helper = new __ButtnBar_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OLEStartDragDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first OLEStartDrag subscription equal to the handler and calls Unadvise with
        /// that helper's cookie.
        /// </summary>
        public void remove_OLEStartDrag(__ButtnBar_OLEStartDragEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    __ButtnBar_SinkHelper helper = (__ButtnBar_SinkHelper)m_aEventSinkHelpers[i];
                    if (((helper.m_OLEStartDragDelegate != null) && (helper.m_OLEStartDragDelegate.Equals(handler))))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len <= 1)
                        {
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Adds an OLEDragOver subscription with its own helper and Advise cookie, running Init
        /// first when no connection point is held.
        /// </summary>
        public void add_OLEDragOver(__ButtnBar_OLEDragOverEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    Init();
                __ButtnBar_SinkHelper helper = new __ButtnBar_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OLEDragOverDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one OLEDragOver subscription; a delegate subscribed twice must be removed twice.
        /// </summary>
        public void remove_OLEDragOver(__ButtnBar_OLEDragOverEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    __ButtnBar_SinkHelper helper = (__ButtnBar_SinkHelper)m_aEventSinkHelpers[i];
                    if (((helper.m_OLEDragOverDelegate != null) && (helper.m_OLEDragOverDelegate.Equals(handler))))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len <= 1)
                        {
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Adds an OLEDragDrop subscription through a new helper and its own connection.
        /// </summary>
        public void add_OLEDragDrop(__ButtnBar_OLEDragDropEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    Init();
                __ButtnBar_SinkHelper helper = new __ButtnBar_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_OLEDragDropDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first OLEDragDrop subscription matching the handler, resetting the provider
        /// when the list held only that helper.
        /// </summary>
        public void remove_OLEDragDrop(__ButtnBar_OLEDragDropEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    __ButtnBar_SinkHelper helper = (__ButtnBar_SinkHelper)m_aEventSinkHelpers[i];
                    if (((helper.m_OLEDragDropDelegate != null) && (helper.m_OLEDragDropDelegate.Equals(handler))))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len <= 1)
                        {
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Adds a MouseDown subscription, kept in a separate helper field from MouseMove and
        /// MouseOver despite the identical signature.
        /// </summary>
        public void add_MouseDown(__ButtnBar_MouseDownEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    Init();
                __ButtnBar_SinkHelper helper = new __ButtnBar_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_MouseDownDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one MouseDown subscription; matching compares only the MouseDown field, so the
        /// other two mouse events are not affected.
        /// </summary>
        public void remove_MouseDown(__ButtnBar_MouseDownEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    __ButtnBar_SinkHelper helper = (__ButtnBar_SinkHelper)m_aEventSinkHelpers[i];
                    if (((helper.m_MouseDownDelegate != null) && (helper.m_MouseDownDelegate.Equals(handler))))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len <= 1)
                        {
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Adds a MouseMove subscription with its own Advise connection and cookie.
        /// </summary>
        public void add_MouseMove(__ButtnBar_MouseMoveEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    Init();
                __ButtnBar_SinkHelper helper = new __ButtnBar_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_MouseMoveDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first MouseMove subscription whose delegate equals the handler.
        /// </summary>
        public void remove_MouseMove(__ButtnBar_MouseMoveEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    __ButtnBar_SinkHelper helper = (__ButtnBar_SinkHelper)m_aEventSinkHelpers[i];
                    if (((helper.m_MouseMoveDelegate != null) && (helper.m_MouseMoveDelegate.Equals(handler))))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len <= 1)
                        {
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Adds a MouseOver subscription, initialising the connection point on demand.
        /// </summary>
        public void add_MouseOver(__ButtnBar_MouseOverEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    Init();
                __ButtnBar_SinkHelper helper = new __ButtnBar_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_MouseOverDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one MouseOver subscription and ends its connection with the stored cookie.
        /// </summary>
        public void remove_MouseOver(__ButtnBar_MouseOverEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    __ButtnBar_SinkHelper helper = (__ButtnBar_SinkHelper)m_aEventSinkHelpers[i];
                    if (((helper.m_MouseOverDelegate != null) && (helper.m_MouseOverDelegate.Equals(handler))))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len <= 1)
                        {
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Adds an ItemRenamed subscription through a new helper and its own Advise call.
        /// </summary>
        public void add_ItemRenamed(__ButtnBar_ItemRenamedEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    Init();
                __ButtnBar_SinkHelper helper = new __ButtnBar_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ItemRenamedDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first ItemRenamed subscription matching the handler; the provider is reset
        /// when that helper was the only one left.
        /// </summary>
        public void remove_ItemRenamed(__ButtnBar_ItemRenamedEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    __ButtnBar_SinkHelper helper = (__ButtnBar_SinkHelper)m_aEventSinkHelpers[i];
                    if (((helper.m_ItemRenamedDelegate != null) && (helper.m_ItemRenamedDelegate.Equals(handler))))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len <= 1)
                        {
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Adds a Click subscription, following the same lock, lazy Init, Advise and list steps as
        /// the other add methods.
        /// </summary>
        public void add_Click(__ButtnBar_ClickEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    Init();
                __ButtnBar_SinkHelper helper = new __ButtnBar_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ClickDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one Click subscription and, when it was the last helper of any kind, drops the
        /// connection point so the next add looks it up again.
        /// </summary>
        public void remove_Click(__ButtnBar_ClickEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    __ButtnBar_SinkHelper helper = (__ButtnBar_SinkHelper)m_aEventSinkHelpers[i];
                    if (((helper.m_ClickDelegate != null) && (helper.m_ClickDelegate.Equals(handler))))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (len <= 1)
                        {
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Only stores the container; no COM call is made until the first add reaches Init.
        /// </summary>
        public __ButtnBar_EventProvider(Object container)
        {
            // The cast throws InvalidCastException at construction when the object does not
            // implement UCOMIConnectionPointContainer.
            m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
        }

        /// <summary>
        /// Ends every open connection, empties the provider and suppresses finalization; a second
        /// call finds m_ConnectionPoint null and does nothing beyond SuppressFinalize.
        /// </summary>
        public void Dispose()
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // A null connection point means no subscriptions are open, so there is nothing to
                // unadvise.
                if (m_ConnectionPoint != null)
                {
                    // The list is non-null here because Init and the resets always set or clear it
                    // together with m_ConnectionPoint; each helper's cookie ends its own
                    // connection, in list order.
                    foreach (__ButtnBar_SinkHelper helper in m_aEventSinkHelpers)
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    // After this reset the container is still held, so a later add on a disposed
                    // provider runs Init and connects again.
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
            // Called outside the lock; it tells the runtime not to run a finalizer for this
            // object.
            System.GC.SuppressFinalize(this);
        }
    }

    internal sealed partial class __clsNavigation_EventProvider : __clsNavigation_Event, IDisposable
    {
        /// <summary>
        /// Set once by the constructor; Init queries it each time the provider has to connect
        /// again.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// One helper per successful add_ChangePosition call; null before the first add and after
        /// the last remove or Dispose.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null until Init runs and again after a reset; add_ChangePosition tests it to trigger
        /// Init, and Dispose tests it to decide whether any connections remain.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Finds the connection point for the clsNavigation event interface and starts an empty
        /// helper list; add_ChangePosition calls it lazily under the provider lock.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint pCP = null;
            // Sixteen bytes naming the clsNavigation outgoing event interface; it differs from the
            // ButtnBar one, so each provider reaches a different connection point.
            Guid IID_Event = new Guid(new byte[] { 0x6c, 0xf0, 0x5c, 0x56, 0x36, 0xc2, 0x83, 0x44, 0x89, 0x79, 0xe4, 0xf1, 0x5f, 0x53, 0xfe, 0x93 });
            m_ConnectionPointContainer.FindConnectionPoint(ref IID_Event, out pCP);
            m_ConnectionPoint = (UCOMIConnectionPoint)pCP;
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Explicit implementation reachable only through __clsNavigation_Event; both accessors
        /// forward to the locked public methods below.
        /// </summary>
        event __clsNavigation_ChangePositionEventHandler __clsNavigation_Event.ChangePosition
        {
            add { add_ChangePosition(value); }
            remove { remove_ChangePosition(value); }
        }

        /// <summary>
        /// Subscribes one ChangePosition handler: lazy Init, a new helper, Advise for a cookie,
        /// then the helper is added to the list, all under the lock.
        /// </summary>
        public void add_ChangePosition(__clsNavigation_ChangePositionEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    Init();
                // A new helper per call, so adding the same delegate twice opens two connections
                // with two cookies.
                __clsNavigation_SinkHelper helper = new __clsNavigation_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ChangePositionDelegate = handler;
                // Reached only when Advise returned normally; if it throws, the lock is released
                // by the finally block and the list is unchanged.
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Unsubscribes the first helper whose delegate equals the handler; a null or never-added
        /// handler matches nothing.
        /// </summary>
        public void remove_ChangePosition(__clsNavigation_ChangePositionEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Returns at once when nothing is subscribed, without any COM call.
                if (m_aEventSinkHelpers == null)
                    return;
                int len = m_aEventSinkHelpers.Count;
                for (int i = 0; i < len; i++)
                {
                    __clsNavigation_SinkHelper helper = (__clsNavigation_SinkHelper)m_aEventSinkHelpers[i];
                    // This provider has only one event kind, so every helper has this field set,
                    // and Equals compares the delegate's target and method.
                    if (((helper.m_ChangePositionDelegate != null) && (helper.m_ChangePositionDelegate.Equals(handler))))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        // len was read before RemoveAt, so a value of 1 means the only helper has
                        // just been removed; for example, with three helpers three matching
                        // removes are needed before this reset runs.
                        if (len <= 1)
                        {
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        // Stops after the first match, leaving any duplicate subscriptions of the
                        // same handler in place.
                        break;
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }


        /// <summary>
        /// Stores the container only; the connection point is looked up on the first
        /// add_ChangePosition call.
        /// </summary>
        public __clsNavigation_EventProvider(Object container)
        {
            m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
        }

        /// <summary>
        /// Unadvises every remaining ChangePosition connection and nulls both fields; calling it
        /// again finds nothing to do, and a later add connects anew.
        /// </summary>
        public void Dispose()
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint != null)
                {
                    foreach (__clsNavigation_SinkHelper helper in m_aEventSinkHelpers)
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
            // Outside the lock, as in the ButtnBar provider; it stops the runtime from running a
            // finalizer for this object.
            System.GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// This class supports the .NET infrastructure an is not intended to be used directly from your code.
    /// It defines a delegate that can be used to fire events back to the client.
    /// </summary>
    /// <remarks>
    /// This class supports the .NET infrastructure and is not intended to be used directly from your code.
    /// It defines a delegate that can be used to fire events back to the client.
    /// </remarks>
    [ComVisible(false), ClassInterface(ClassInterfaceType.None)]
    internal class __ButtnBar_SinkHelper
    {
        /// <summary>
        /// Cookie returned by Advise for this helper's connection; remove and Dispose pass it to
        /// Unadvise.
        /// </summary>
        public int m_dwCookie;
        /// <summary>
        /// Each helper has exactly one of these delegate fields set, by the add method that created
        /// it; all others stay null, and the remove methods skip helpers whose field for their
        /// event is null.
        /// </summary>
        public __ButtnBar_TabRenamedEventHandler m_TabRenamedDelegate;
        public __ButtnBar_ScrollDownEventHandler m_ScrollDownDelegate;
        public __ButtnBar_ScrollUpEventHandler m_ScrollUpDelegate;
        public __ButtnBar_RightClickEventHandler m_RightClickDelegate;
        public __ButtnBar_OLECompleteDragEventHandler m_OLECompleteDragDelegate;
        public __ButtnBar_OLEStartDragEventHandler m_OLEStartDragDelegate;
        public __ButtnBar_OLEDragOverEventHandler m_OLEDragOverDelegate;
        public __ButtnBar_OLEDragDropEventHandler m_OLEDragDropDelegate;
        public __ButtnBar_MouseDownEventHandler m_MouseDownDelegate;
        public __ButtnBar_MouseMoveEventHandler m_MouseMoveDelegate;
        public __ButtnBar_MouseOverEventHandler m_MouseOverDelegate;
        public __ButtnBar_ItemRenamedEventHandler m_ItemRenamedDelegate;
        /// <summary>
        /// Set only by add_Click; remove_Click compares against this field alone.
        /// </summary>
        public __ButtnBar_ClickEventHandler m_ClickDelegate;
    }

    /// <summary>
    /// This class supports the .NET infrastructure an is not intended to be used directly from your code.
    /// It defines a delegate that can be used to fire events back to the client.
    /// </summary>
    /// <remarks>
    /// This class supports the .NET infrastructure and is not intended to be used directly from your code.
    /// It defines a delegate that can be used to fire events back to the client.
    /// </remarks>
    [ComVisible(false), ClassInterface(ClassInterfaceType.None)]
    internal class __clsNavigation_SinkHelper
    {
        /// <summary>
        /// Cookie from Advise, used by remove_ChangePosition and Dispose to end this helper's
        /// connection.
        /// </summary>
        public int m_dwCookie;
        /// <summary>
        /// Set by add_ChangePosition right after Advise returns, and compared by
        /// remove_ChangePosition to find the helper to drop.
        /// </summary>
        public __clsNavigation_ChangePositionEventHandler m_ChangePositionDelegate;
    }
}
