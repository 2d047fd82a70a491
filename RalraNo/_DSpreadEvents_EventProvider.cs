/*
 * Connects .NET handlers to a COM object's connection point for one outgoing event interface, with
 * a separate sink helper for each subscribed handler. The constructor only stores the connection
 * point container. The first add_ call runs Init, which looks up the connection point and creates
 * the shared helper list. Each add_ method advises a new helper, stores the returned cookie and
 * the handler in it, and appends it to the list. Each remove_ method finds the first helper whose
 * field for that event equals the handler and unadvises its cookie; if that helper was the last
 * one, it releases the connection point so a later add_ starts over. All list and connection point
 * access happens while holding the monitor on this instance.
 */
namespace RalraNo {
    using System.Collections;
    using System.Runtime.InteropServices;
    using System;
    
    
    internal sealed partial class _DSpreadEvents_EventProvider : IDisposable {
        
        /// <summary>
        /// Looks up the connection point lazily. Callers run it only while holding the monitor and
        /// only when m_ConnectionPoint is null, so it runs once per connection. If
        /// FindConnectionPoint throws, neither field is assigned and the next add_ call tries
        /// again.
        /// </summary>
        private void Init() {
            UCOMIConnectionPoint tmpIConnPoint = null;
            // The Guid built from these sixteen bytes is the key FindConnectionPoint uses to
            // choose the connection point. Changing any byte makes the lookup ask the container
            // for a different interface.
            System.Guid tmpEventGuid = new System.Guid(new byte[] {
                        144,
                        229,
                        43,
                        132,
                        129,
                        77,
                        210,
                        17,
                        184,
                        178,
                        0,
                        0,
                        192,
                        10,
                        149,
                        140});
            // The identifier is passed by ref because the interop signature declares it as a
            // reference parameter. The container hands back the matching connection point through
            // the out parameter.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref tmpEventGuid, out tmpIConnPoint);
            this.m_ConnectionPoint = ((UCOMIConnectionPoint)(tmpIConnPoint));
            // A fresh list is created each time a connection is set up, replacing the null left by
            // the last-helper teardown in the remove_ methods, so every helper in it belongs to
            // the current m_ConnectionPoint.
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Subscribes handler by advising a new sink helper whose only delegate set by this method
        /// is m_MouseUpDelegate. The monitor on this makes Init, Advise and the list append atomic
        /// with respect to every other add_ and remove_ method. Exit sits in finally, so a throwing
        /// Advise still releases the lock. The same steps repeat in every add_ method below; only
        /// the delegate field that is filled differs.
        /// </summary>
        public void add_MouseUp(_DSpreadEvents_MouseUpEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                // Null here means either no subscription has been made yet or the last helper was
                // removed and the connection point released. In both cases Init must run before
                // Advise can be called.
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                // Advise registers the helper with the COM source and returns a cookie that
                // identifies this one registration. If it throws, the helper never reaches the
                // list, so the list holds only advised helpers.
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                // The cookie is kept on the helper because Unadvise in the matching remove_ method
                // needs it, and nothing else records it.
                helper.m_dwCookie = eventCookie;
                helper.m_MouseUpDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Unsubscribes one MouseUp handler. The scan stops at the first helper whose
        /// m_MouseUpDelegate equals handler, so a handler added twice needs two calls. A handler
        /// that was never added leaves the list and the connection untouched.
        /// </summary>
        public void remove_MouseUp(_DSpreadEvents_MouseUpEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                // Before the first add_, or after the last helper was removed, there is no list
                // and nothing to remove.
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                // helperCount is read once, before any removal. It counts helpers for all event
                // types, not just MouseUp, and the teardown test below compares against this
                // pre-removal value.
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                // With an empty list the loop is skipped, and the method ends with the connection
                // unchanged.
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        // Every element was added as a _DSpreadEvents_SinkHelper by the add_
                        // methods, so the cast matches what the list holds.
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        // Helpers created for other events never had m_MouseUpDelegate set, and
                        // the null test skips them before Equals is called. Delegate Equals
                        // compares target and method, so a newly created delegate for the same
                        // method on the same object still matches.
                        if (((helper.m_MouseUpDelegate != null) 
                                    && helper.m_MouseUpDelegate.Equals(handler))) {
                            // RemoveAt shifts later elements down. That is harmless here because
                            // both paths below leave the loop right after this removal.
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            // Unadvise uses the cookie stored at subscription time, so the COM
                            // source drops exactly this helper's registration and keeps the
                            // registrations of other handlers.
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            // With helperCount 3 and a match, two helpers remain after RemoveAt
                            // and the connection point is kept. With helperCount 1 the list is now
                            // empty, and control falls through to release the connection.
                            if ((helperCount > 1)) {
                                break;
                            }
                            // ReleaseComObject drops the runtime callable wrapper's reference to
                            // the connection point. Once released, that reference must not be used
                            // again, which is why the field is cleared on the next line.
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            // Nulling the list together with the connection point restores the
                            // state before the first add_. The next add_ call then finds
                            // m_ConnectionPoint null, and Init creates both again.
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Each subscription gets its own helper and its own Advise call, even when MouseMove
        /// handlers are already registered. Three MouseMove handlers mean three helpers, three
        /// cookies and three separate registrations on the connection point.
        /// </summary>
        public void add_MouseMove(_DSpreadEvents_MouseMoveEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_MouseMoveDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Only m_MouseMoveDelegate is compared, so this call cannot drop a registration made for
        /// any other event. The scan is linear in the number of helpers across all events.
        /// </summary>
        public void remove_MouseMove(_DSpreadEvents_MouseMoveEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_MouseMoveDelegate != null) 
                                    && helper.m_MouseMoveDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Helpers are appended at the end of m_aEventSinkHelpers, so list order matches
        /// subscription order across all events. The remove_ methods rely on this order only in
        /// that they remove the earliest matching entry.
        /// </summary>
        public void add_MouseDown(_DSpreadEvents_MouseDownEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_MouseDownDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// If handler is registered twice for MouseDown, say at indices 0 and 4, the first call
        /// removes index 0 and unadvises its cookie. The later registration stays active until a
        /// second call.
        /// </summary>
        public void remove_MouseDown(_DSpreadEvents_MouseDownEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_MouseDownDelegate != null) 
                                    && helper.m_MouseDownDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Init runs inside the try, after the lock is taken. Two threads adding their first
        /// handlers at once therefore cannot both create a connection point or both replace the
        /// helper list.
        /// </summary>
        public void add_KeyUp(_DSpreadEvents_KeyUpEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_KeyUpDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The lock held here is the same one add_KeyUp and all other subscription methods take.
        /// The count read at the start therefore cannot be changed by another thread while the loop
        /// runs.
        /// </summary>
        public void remove_KeyUp(_DSpreadEvents_KeyUpEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_KeyUpDelegate != null) 
                                    && helper.m_KeyUpDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The handler is stored after Advise returns. The helper passed to the connection point is
        /// the same object that is later found in the list and matched by remove_KeyPress.
        /// </summary>
        public void add_KeyPress(_DSpreadEvents_KeyPressEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_KeyPressDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Teardown in practice: with one KeyPress helper and nothing else subscribed, helperCount
        /// is 1. The match removes it and Unadvise runs; the count test fails, so the connection
        /// point is released and both fields are set to null.
        /// </summary>
        public void remove_KeyPress(_DSpreadEvents_KeyPressEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_KeyPressDelegate != null) 
                                    && helper.m_KeyPressDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Passing null as handler still advises a helper and adds it to the list. Because
        /// m_KeyDownDelegate stays null on that helper, the null test in remove_KeyDown never
        /// selects it.
        /// </summary>
        public void add_KeyDown(_DSpreadEvents_KeyDownEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_KeyDownDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Unadvise comes after RemoveAt. If Unadvise throws, the helper is already out of the
        /// list, the finally block still releases the lock, and the exception reaches the caller.
        /// </summary>
        public void remove_KeyDown(_DSpreadEvents_KeyDownEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_KeyDownDelegate != null) 
                                    && helper.m_KeyDownDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The helper for this subscription carries only m_OLEStartDragDelegate and its cookie;
        /// this method assigns no other delegate field on it.
        /// </summary>
        public void add_OLEStartDrag(_DSpreadEvents_OLEStartDragEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_OLEStartDragDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The count test uses helperCount from before RemoveAt. The connection is therefore torn
        /// down exactly when the removed OLEStartDrag helper was the only entry of any event in the
        /// list.
        /// </summary>
        public void remove_OLEStartDrag(_DSpreadEvents_OLEStartDragEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_OLEStartDragDelegate != null) 
                                    && helper.m_OLEStartDragDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The first subscription to any event, OLESetData included, is what triggers the container
        /// lookup. The constructor alone never contacts the connection point.
        /// </summary>
        public void add_OLESetData(_DSpreadEvents_OLESetDataEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_OLESetDataDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// With mixed events, one OLESetData helper and one Click helper give helperCount 2.
        /// Removing the OLESetData handler unadvises its cookie and breaks, leaving the connection
        /// point and the Click helper active.
        /// </summary>
        public void remove_OLESetData(_DSpreadEvents_OLESetDataEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_OLESetDataDelegate != null) 
                                    && helper.m_OLESetDataDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Exceptions from Init or Advise propagate to the subscriber. The finally block only
        /// releases the monitor and does not undo a completed Init, so a connection point found by
        /// Init stays stored even if Advise then fails.
        /// </summary>
        public void add_OLEGiveFeedback(_DSpreadEvents_OLEGiveFeedbackEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_OLEGiveFeedbackDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Matching uses Equals on the stored delegate rather than reference equality.
        /// Unsubscribing with a separately built delegate to the same method and target therefore
        /// removes the earlier subscription.
        /// </summary>
        public void remove_OLEGiveFeedback(_DSpreadEvents_OLEGiveFeedbackEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_OLEGiveFeedbackDelegate != null) 
                                    && helper.m_OLEGiveFeedbackDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Adding the same handler twice is not rejected. No existing helpers are scanned here, so
        /// each call makes an extra registration that must be removed separately.
        /// </summary>
        public void add_OLEDragOver(_DSpreadEvents_OLEDragOverEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_OLEDragOverDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The matched helper object is not cleared or changed. After Unadvise it is simply dropped
        /// from the list and no longer referenced by this provider.
        /// </summary>
        public void remove_OLEDragOver(_DSpreadEvents_OLEDragOverEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_OLEDragOverDelegate != null) 
                                    && helper.m_OLEDragOverDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Monitor.Enter(this) locks on the provider instance itself, so OLEDragDrop subscriptions
        /// share their lock with any other code that locks the same object.
        /// </summary>
        public void add_OLEDragDrop(_DSpreadEvents_OLEDragDropEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_OLEDragDropDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// No value is returned and no exception is raised when the handler is not found. The loop
        /// runs to helperCount and the method exits after releasing the monitor.
        /// </summary>
        public void remove_OLEDragDrop(_DSpreadEvents_OLEDragDropEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_OLEDragDropDelegate != null) 
                                    && helper.m_OLEDragDropDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The helper joins the list only after both the cookie and m_OLECompleteDragDelegate are
        /// set. Any helper a remove_ method reads therefore has a cookie ready for Unadvise.
        /// </summary>
        public void add_OLECompleteDrag(_DSpreadEvents_OLECompleteDragEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_OLECompleteDragDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The lookup is by handler, not by cookie, so callers never handle cookies. The cookie
        /// comes from the helper that matched.
        /// </summary>
        public void remove_OLECompleteDrag(_DSpreadEvents_OLECompleteDragEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_OLECompleteDragDelegate != null) 
                                    && helper.m_OLECompleteDragDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// After the last subscription of any event is removed, add_EditChange reconnects.
        /// m_ConnectionPoint is null again, Init runs FindConnectionPoint on the stored container,
        /// and a new list receives this helper.
        /// </summary>
        public void add_EditChange(_DSpreadEvents_EditChangeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_EditChangeDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Helpers of all events share one list, so this scan may pass many helpers whose
        /// m_EditChangeDelegate is null before it reaches an EditChange subscription.
        /// </summary>
        public void remove_EditChange(_DSpreadEvents_EditChangeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_EditChangeDelegate != null) 
                                    && helper.m_EditChangeDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Every Init reuses the container stored by the constructor. Reconnecting after a full
        /// teardown therefore asks the same COM object for its connection point again.
        /// </summary>
        public void add_TextTipFetch(_DSpreadEvents_TextTipFetchEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_TextTipFetchDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Two TextTipFetch registrations of the same handler and nothing else: the first call sees
        /// helperCount 2, removes index 0 and keeps the connection. The second call sees
        /// helperCount 1, removes the remaining helper and releases the connection point.
        /// </summary>
        public void remove_TextTipFetch(_DSpreadEvents_TextTipFetchEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_TextTipFetchDelegate != null) 
                                    && helper.m_TextTipFetchDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// One Advise per handler means the COM source sees each helper as a separate sink. Two
        /// ComboSelChange handlers therefore put two advised helpers on the same connection point.
        /// </summary>
        public void add_ComboSelChange(_DSpreadEvents_ComboSelChangeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_ComboSelChangeDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The index-based loop stays correct against the shrinking list only because control
        /// leaves it right after RemoveAt. Continuing the scan after a removal would require
        /// adjusting i and helperCount.
        /// </summary>
        public void remove_ComboSelChange(_DSpreadEvents_ComboSelChangeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_ComboSelChangeDelegate != null) 
                                    && helper.m_ComboSelChangeDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// No other thread can see a half-built helper between Monitor.Enter and the list append,
        /// because the remove_ methods read the list only while holding the same monitor.
        /// </summary>
        public void add_ComboDropDown(_DSpreadEvents_ComboDropDownEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_ComboDropDownDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Cookies are issued per registration by the connection point. Unadvise with the matched
        /// helper's cookie is what makes the source stop calling that helper at all.
        /// </summary>
        public void remove_ComboDropDown(_DSpreadEvents_ComboDropDownEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_ComboDropDownDelegate != null) 
                                    && helper.m_ComboDropDownDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Each helper is advised on the connection point as a whole, not per event name. Only the
        /// delegate field set here records which handler it carries.
        /// </summary>
        public void add_ComboCloseUp(_DSpreadEvents_ComboCloseUpEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_ComboCloseUpDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Nothing checks that the helper belongs to the current connection point. That holds
        /// because Init and the teardown branch always replace or clear the list whenever the
        /// connection point changes.
        /// </summary>
        public void remove_ComboCloseUp(_DSpreadEvents_ComboCloseUpEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_ComboCloseUpDelegate != null) 
                                    && helper.m_ComboCloseUpDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// m_dwCookie is an int received through Advise's out parameter. Its value is opaque here
        /// and is only handed back to Unadvise.
        /// </summary>
        public void add_PrintMsgBox(_DSpreadEvents_PrintMsgBoxEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_PrintMsgBoxDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// A multicast delegate passed here matches only a helper that stored an equal multicast
        /// delegate, because delegate Equals compares whole invocation lists. Passing one part of a
        /// combined delegate does not match.
        /// </summary>
        public void remove_PrintMsgBox(_DSpreadEvents_PrintMsgBoxEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_PrintMsgBoxDelegate != null) 
                                    && helper.m_PrintMsgBoxDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Taking the lock before the null test on m_ConnectionPoint means no remove_ call on
        /// another thread can tear down the connection between that test and this call's Advise.
        /// </summary>
        public void add_VirtualClearData(_DSpreadEvents_VirtualClearDataEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_VirtualClearDataDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The order in which m_ConnectionPoint and m_aEventSinkHelpers are cleared does not matter
        /// to other threads, because both assignments happen inside the monitor.
        /// </summary>
        public void remove_VirtualClearData(_DSpreadEvents_VirtualClearDataEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_VirtualClearDataDelegate != null) 
                                    && helper.m_VirtualClearDataDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The helper is a new managed object passed as object to Advise. COM interop exposes it to
        /// the COM source as the sink for the event interface.
        /// </summary>
        public void add_UserFormulaEntered(_DSpreadEvents_UserFormulaEnteredEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_UserFormulaEnteredDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Helpers [MouseUp h1, UserFormulaEntered h2, UserFormulaEntered h2]: removing h2 sees
        /// count 3, matches index 1, removes it and breaks. That leaves [MouseUp h1,
        /// UserFormulaEntered h2] with the connection still open.
        /// </summary>
        public void remove_UserFormulaEntered(_DSpreadEvents_UserFormulaEnteredEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_UserFormulaEnteredDelegate != null) 
                                    && helper.m_UserFormulaEnteredDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Same sequence as the other add_ methods, with m_TopLeftChangeDelegate as the only
        /// delegate set. On success the shared list grows by exactly one entry.
        /// </summary>
        public void add_TopLeftChange(_DSpreadEvents_TopLeftChangeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_TopLeftChangeDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The teardown branch releases the connection point but leaves m_ConnectionPointContainer
        /// untouched, so later subscriptions can reconnect through it.
        /// </summary>
        public void remove_TopLeftChange(_DSpreadEvents_TopLeftChangeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_TopLeftChangeDelegate != null) 
                                    && helper.m_TopLeftChangeDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The list holds the only references this provider keeps to its helpers. Each advised
        /// helper stays reachable from managed code until a matching remove_SelChange call drops
        /// it.
        /// </summary>
        public void add_SelChange(_DSpreadEvents_SelChangeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_SelChangeDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// A null handler matches no helper: the null test guards the stored delegate, and
        /// Delegate.Equals returns false for a null argument.
        /// </summary>
        public void remove_SelChange(_DSpreadEvents_SelChangeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_SelChangeDelegate != null) 
                                    && helper.m_SelChangeDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Init is reached only when m_ConnectionPoint is null, so a new subscription never
        /// disturbs existing RowHeightChange or other registrations.
        /// </summary>
        public void add_RowHeightChange(_DSpreadEvents_RowHeightChangeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_RowHeightChangeDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Only the event-specific delegate field is compared. A helper's cookie and its position
        /// in the list play no part in choosing which RowHeightChange registration to drop.
        /// </summary>
        public void remove_RowHeightChange(_DSpreadEvents_RowHeightChangeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_RowHeightChangeDelegate != null) 
                                    && helper.m_RowHeightChangeDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// After this returns, m_aEventSinkHelpers.Count has grown by one and m_ConnectionPoint is
        /// non-null. Every remove_ method depends on those two facts when it starts.
        /// </summary>
        public void add_RightClick(_DSpreadEvents_RightClickEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_RightClickDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// One RightClick helper and three KeyDown helpers give helperCount 4. The RightClick match
        /// is removed and Unadvise runs; since 4 &gt; 1 the loop breaks, and the three KeyDown
        /// registrations stay connected.
        /// </summary>
        public void remove_RightClick(_DSpreadEvents_RightClickEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_RightClickDelegate != null) 
                                    && helper.m_RightClickDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// QueryData subscriptions share the single connection point found by Init with all other
        /// events. No connection point is looked up per event.
        /// </summary>
        public void add_QueryData(_DSpreadEvents_QueryDataEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_QueryDataDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// A break ends the loop on both the shared and the teardown path. On the teardown path it
        /// also matters because m_aEventSinkHelpers has just been set to null and must not be
        /// indexed again.
        /// </summary>
        public void remove_QueryData(_DSpreadEvents_QueryDataEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_QueryDataDelegate != null) 
                                    && helper.m_QueryDataDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// If the connection point rejects the sink, the failing result surfaces from Advise as an
        /// exception, and this method exits through the finally block without changing the list.
        /// </summary>
        public void add_QueryAdvance(_DSpreadEvents_QueryAdvanceEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_QueryAdvanceDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Several distinct QueryAdvance handlers each have their own helper. Removing one leaves
        /// the others untouched, because only a delegate equal to handler matches.
        /// </summary>
        public void remove_QueryAdvance(_DSpreadEvents_QueryAdvanceEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_QueryAdvanceDelegate != null) 
                                    && helper.m_QueryAdvanceDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Monitor is reentrant for the thread that owns it. Nested add_ or remove_ calls on a
        /// thread already inside one of these methods enter at once instead of blocking.
        /// </summary>
        public void add_PrintAbort(_DSpreadEvents_PrintAbortEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_PrintAbortDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The loop bound is the pre-removal count, but the loop ends right after a removal, so it
        /// never reads past the shortened list.
        /// </summary>
        public void remove_PrintAbort(_DSpreadEvents_PrintAbortEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_PrintAbortDelegate != null) 
                                    && helper.m_PrintAbortDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// LeaveRow subscriptions get the same lazy connection setup as the rest. A newly built
        /// provider with no subscriptions holds only the container reference.
        /// </summary>
        public void add_LeaveRow(_DSpreadEvents_LeaveRowEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_LeaveRowDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Teardown releases the wrapper for the connection point obtained in Init. A later
        /// reconnect therefore gets a new connection point reference from FindConnectionPoint.
        /// </summary>
        public void remove_LeaveRow(_DSpreadEvents_LeaveRowEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_LeaveRowDelegate != null) 
                                    && helper.m_LeaveRowDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// m_dwCookie is assigned before m_LeaveCellDelegate, and both before the helper is listed.
        /// Any reordering of these steps must keep the list append last.
        /// </summary>
        public void add_LeaveCell(_DSpreadEvents_LeaveCellEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_LeaveCellDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Matching uses delegate Equals, so for an instance method the target must be the same
        /// object that subscribed. A different instance of the same class does not match.
        /// </summary>
        public void remove_LeaveCell(_DSpreadEvents_LeaveCellEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_LeaveCellDelegate != null) 
                                    && helper.m_LeaveCellDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Each EnterRow handler costs one Advise call to the COM object. Subscribing many handlers
        /// creates that many registrations rather than one shared one.
        /// </summary>
        public void add_EnterRow(_DSpreadEvents_EnterRowEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_EnterRowDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// When EnterRow was the last subscription of any kind, this call leaves both
        /// m_ConnectionPoint and m_aEventSinkHelpers null, the same state as right after
        /// construction.
        /// </summary>
        public void remove_EnterRow(_DSpreadEvents_EnterRowEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_EnterRowDelegate != null) 
                                    && helper.m_EnterRowDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// A null m_ConnectionPoint is the only signal that Init is needed. The helper list is
        /// never checked here, because Init and teardown always set or clear both fields together.
        /// </summary>
        public void add_EditMode(_DSpreadEvents_EditModeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_EditModeDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Unadvise happens while the monitor is held. A concurrent add_EditMode therefore cannot
        /// call Advise on a connection point this call is about to release.
        /// </summary>
        public void remove_EditMode(_DSpreadEvents_EditModeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_EditModeDelegate != null) 
                                    && helper.m_EditModeDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Apart from m_EditErrorDelegate, the helper created here looks the same as those from the
        /// other add_ methods. The list does not record the event type separately.
        /// </summary>
        public void add_EditError(_DSpreadEvents_EditErrorEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_EditErrorDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// A miss: the list holds only EditError handler h1, and remove_EditError(h2) for a
        /// different method checks index 0. Equals is false, the loop ends and nothing is
        /// unadvised.
        /// </summary>
        public void remove_EditError(_DSpreadEvents_EditErrorEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_EditErrorDelegate != null) 
                                    && helper.m_EditErrorDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The connection point issues a distinct cookie for each registration. That is what lets
        /// several DrawItem helpers coexist and be unadvised one at a time.
        /// </summary>
        public void add_DrawItem(_DSpreadEvents_DrawItemEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_DrawItemDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// ArrayList's indexer returns object, so the entry is cast to the helper type before its
        /// m_DrawItemDelegate field can be read.
        /// </summary>
        public void remove_DrawItem(_DSpreadEvents_DrawItemEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_DrawItemDelegate != null) 
                                    && helper.m_DrawItemDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The lock is taken before anything else, so the lazy Init, Advise and the append form one
        /// step. No concurrent teardown can null the list between Advise and Add.
        /// </summary>
        public void add_DragDropBlock(_DSpreadEvents_DragDropBlockEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_DragDropBlockDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// On the shared path the connection point stays referenced even if the remaining helpers
        /// all belong to other events. It is released only when the count before removal was
        /// exactly 1.
        /// </summary>
        public void remove_DragDropBlock(_DSpreadEvents_DragDropBlockEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_DragDropBlockDelegate != null) 
                                    && helper.m_DragDropBlockDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The monitor is exited in finally on every path, including exceptions from Init, Advise
        /// and ArrayList.Add. A failed DblClick subscription never leaves the provider locked.
        /// </summary>
        public void add_DblClick(_DSpreadEvents_DblClickEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_DblClickDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Trace: helperCount is 1 with a DblClick helper for h. remove_DblClick(h) removes it and
        /// unadvises it; the break is skipped because 1 &gt; 1 is false, so the connection point is
        /// released and both fields are nulled before the final break.
        /// </summary>
        public void remove_DblClick(_DSpreadEvents_DblClickEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_DblClickDelegate != null) 
                                    && helper.m_DblClickDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// A helper created here keeps the handler, and the handler's target, reachable through
        /// m_DataFillDelegate for as long as the provider and its list are reachable and the helper
        /// stays listed.
        /// </summary>
        public void add_DataFill(_DSpreadEvents_DataFillEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_DataFillDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removing the helper from the list and unadvising it together end this provider's
        /// tracking of that DataFill registration; the helper is no longer reachable from the
        /// provider.
        /// </summary>
        public void remove_DataFill(_DSpreadEvents_DataFillEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_DataFillDelegate != null) 
                                    && helper.m_DataFillDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// A provider can cycle between connected and disconnected many times. Each cycle starts
        /// with an add_ like this one finding m_ConnectionPoint null, and ends with the remove_
        /// that takes out the last helper.
        /// </summary>
        public void add_DataColConfig(_DSpreadEvents_DataColConfigEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_DataColConfigDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Helpers are matched per event field. Removing a DataColConfig handler therefore cannot
        /// unadvise a helper that carries a different event's handler, even one subscribed in the
        /// same sequence of calls.
        /// </summary>
        public void remove_DataColConfig(_DSpreadEvents_DataColConfigEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_DataColConfigDelegate != null) 
                                    && helper.m_DataColConfigDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The handler is stored as given, without validation. The only steps that can fail here
        /// are Init, Advise and the list append.
        /// </summary>
        public void add_CustomFunction(_DSpreadEvents_CustomFunctionEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_CustomFunctionDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Helpers [CustomFunction h, CustomFunction h, Click c], count 3: the first call removes
        /// index 0 and keeps the connection. The second sees count 2, removes the next h, now at
        /// index 0, and keeps it. A later remove_Click sees count 1 and tears down.
        /// </summary>
        public void remove_CustomFunction(_DSpreadEvents_CustomFunctionEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_CustomFunctionDelegate != null) 
                                    && helper.m_CustomFunctionDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// List position has no role in event delivery from this class. It only decides which of
        /// several equal entries a remove_ call finds first.
        /// </summary>
        public void add_ColWidthChange(_DSpreadEvents_ColWidthChangeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_ColWidthChangeDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Count, cast, comparison, removal and Unadvise all happen under one lock acquisition.
        /// Concurrent remove_ColWidthChange calls for the same handler therefore cannot remove the
        /// same helper twice.
        /// </summary>
        public void remove_ColWidthChange(_DSpreadEvents_ColWidthChangeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_ColWidthChangeDelegate != null) 
                                    && helper.m_ColWidthChangeDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// After a teardown, m_aEventSinkHelpers stays null until Init runs. The null test on
        /// m_ConnectionPoint makes sure Init runs before the Add call here uses the list.
        /// </summary>
        public void add_Click(_DSpreadEvents_ClickEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_ClickDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Unadvise is called on the connection point that issued the cookie, because the list and
        /// the connection point are always created and cleared together.
        /// </summary>
        public void remove_Click(_DSpreadEvents_ClickEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_ClickDelegate != null) 
                                    && helper.m_ClickDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Concurrent add_Change calls from two threads produce two helpers, appended in the order
        /// the threads acquire the monitor, each with its own cookie.
        /// </summary>
        public void add_Change(_DSpreadEvents_ChangeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_ChangeDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Stopping after the first match limits each call to one registration, so subscribe and
        /// unsubscribe calls for Change balance one to one.
        /// </summary>
        public void remove_Change(_DSpreadEvents_ChangeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_ChangeDelegate != null) 
                                    && helper.m_ChangeDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// When the provider is already connected, this costs one Advise call and one list append;
        /// Init's FindConnectionPoint lookup is skipped.
        /// </summary>
        public void add_ButtonClicked(_DSpreadEvents_ButtonClickedEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_ButtonClickedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// In the teardown path, ReleaseComObject is called once on the single stored reference
        /// from FindConnectionPoint. By then no helper remains that would need that connection
        /// point for Unadvise.
        /// </summary>
        public void remove_ButtonClicked(_DSpreadEvents_ButtonClickedEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_ButtonClickedDelegate != null) 
                                    && helper.m_ButtonClickedDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// If Init throws, the exception leaves the method before the append, so the list is never
        /// touched in that case.
        /// </summary>
        public void add_BlockSelected(_DSpreadEvents_BlockSelectedEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_BlockSelectedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The match test reads m_BlockSelectedDelegate, which only add_BlockSelected sets. Helpers
        /// from other add_ methods therefore always fail the null test here.
        /// </summary>
        public void remove_BlockSelected(_DSpreadEvents_BlockSelectedEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_BlockSelectedDelegate != null) 
                                    && helper.m_BlockSelectedDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Like every other add_ method, this one never removes or replaces existing helpers. The
        /// list only grows here and only shrinks in the remove_ methods.
        /// </summary>
        public void add_Advance(_DSpreadEvents_AdvanceEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                _DSpreadEvents_SinkHelper helper = new _DSpreadEvents_SinkHelper();
                int eventCookie = 0;
                this.m_ConnectionPoint.Advise(((object)(helper)), out eventCookie);
                helper.m_dwCookie = eventCookie;
                helper.m_AdvanceDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// When helperCount exceeds 1, the early break keeps the connection point alive for the
        /// remaining subscribers. Only removing the sole remaining helper runs the release and
        /// reset lines.
        /// </summary>
        public void remove_Advance(_DSpreadEvents_AdvanceEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_aEventSinkHelpers == null)) {
                    return;
                }
                int helperCount = this.m_aEventSinkHelpers.Count;
                int i = 0;
                if ((0 < helperCount)) {
                    for (
                    ; (i < helperCount); i = (i + 1)) {
                        _DSpreadEvents_SinkHelper helper = ((_DSpreadEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                        if (((helper.m_AdvanceDelegate != null) 
                                    && helper.m_AdvanceDelegate.Equals(handler))) {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                            if ((helperCount > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Stores the container and does nothing else. An object that does not implement
        /// UCOMIConnectionPointContainer makes the cast throw InvalidCastException here, before any
        /// subscription is attempted. The connection point itself is looked up later, by Init, on
        /// the first add_ call.
        /// </summary>
        public _DSpreadEvents_EventProvider(object connectionPointContainer) {
            this.m_ConnectionPointContainer = ((UCOMIConnectionPointContainer)(connectionPointContainer));
        }
        
        /// <summary>
        /// Runs this instance's non-public Finalize through reflection, so disposal does the same
        /// work as finalization. It then calls GC.SuppressFinalize so the garbage collector does
        /// not run that work a second time.
        /// </summary>
        public void Dispose() {
            // GetMethod with Instance and NonPublic looks up Finalize on the runtime type, and
            // Invoke with a null argument array calls it with no parameters.
            this.GetType().GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            // Finalization is suppressed after the explicit call, not before. If Finalize throws
            // through Invoke, the object therefore stays registered for finalization.
            System.GC.SuppressFinalize(this);
        }
    }
}
