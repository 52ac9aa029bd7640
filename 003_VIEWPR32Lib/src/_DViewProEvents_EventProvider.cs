/*
 * Connects .NET delegates to the COM connection point of one event interface, whose identifier is
 * built in Init, and tracks every subscription made through it. The constructor only stores the
 * source object's connection-point container. The first add_ call runs Init, which finds the
 * connection point and creates the sink list. Each add_ call then Advises one new
 * _DViewProEvents_SinkHelper that holds the cookie and just that handler. Each remove_ call
 * Unadvises the first sink whose field for that event equals the handler, and releases the
 * connection point when that sink was the only one. Finalize, also reached through Dispose,
 * Unadvises all remaining sinks; every path locks the provider instance, so the list and the
 * connection point change only under that one monitor.
 */
namespace VIEWPR32Lib
{
    
    /// <summary>
    /// This class supports the .NET Framework infrastructure and is not intended to be used directly from your code. 
    ///  _DViewProEvents Event
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    internal sealed partial class _DViewProEvents_EventProvider : System.IDisposable
    {
        
        /// <summary>
        /// Initializes a new instance of the _DViewProEvents_EventProvider class.
        /// </summary>
        public _DViewProEvents_EventProvider(object container)
        {
            // The cast needs the object passed in to implement the connection-point container
            // interface, or it throws InvalidCastException. A null container passes the cast and
            // fails only later, when Init calls FindConnectionPoint. No connection is made here;
            // that waits for the first add_ call.
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(container));
        }
        
        /// <summary>
        /// Called only from the add_ methods, while the monitor is already held, and only when
        /// m_ConnectionPoint is null. It fetches the connection point and starts a new, empty sink
        /// list, so the two fields are set together.
        /// </summary>
        private void Init()
        {
            // Receives the connection point from the out parameter; it is copied into the field
            // only after the lookup has returned.
            System.Runtime.InteropServices.UCOMIConnectionPoint pCP;
            // Interface identifier of the outgoing event interface whose connection point is
            // requested; the 16 bytes are passed to the Guid(byte[]) constructor as they stand.
            System.Guid tmp = new System.Guid(new byte[] {
                        194,
                        192,
                        112,
                        170,
                        22,
                        45,
                        212,
                        17,
                        153,
                        221,
                        170,
                        216,
                        193,
                        244,
                        81,
                        38});
            // The Guid is passed by reference because the interop signature takes it that way. A
            // failed lookup surfaces as an exception from the interop call. m_ConnectionPoint then
            // stays null, so the next add_ call tries Init again.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref tmp, out pCP);
            // Set only after a successful lookup, so a thrown lookup never leaves a connection
            // point without a sink list.
            this.m_ConnectionPoint = pCP;
            // Always a new list: any earlier one was already set to null by the last matching
            // remove_ or by Finalize before m_ConnectionPoint could be null again.
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Add a new delegate.
        /// </summary>
        public void add_NewPicture(_DViewProEvents_NewPictureEventHandler handler)
        {
            // Locks on the provider object itself. Every add_, remove_ and Finalize call takes
            // this same monitor, so only one thread at a time changes the sink list or the
            // connection point. The finally block releases the monitor even when Init or Advise
            // throws.
            System.Threading.Monitor.Enter(this);
            try
            {
                // m_ConnectionPoint is null before the first subscription, after the last sink was
                // removed and after Finalize. In each case Init runs again and starts a fresh
                // list, so the provider can be reused once it has been emptied.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                // Each handler gets its own sink. Subscribing the same delegate twice therefore
                // makes two sinks, two Advise calls and two cookies, and one remove_NewPicture
                // call undoes only one of them.
                _DViewProEvents_SinkHelper newSink = new _DViewProEvents_SinkHelper();
                int cookie = 0;
                // Advise registers the sink with the event source and returns the cookie that
                // Unadvise needs later. If it throws, the sink never reaches the list, so the list
                // holds only sinks that were advised.
                this.m_ConnectionPoint.Advise(newSink, out cookie);
                newSink.m_dwCookie = cookie;
                // Only this one delegate field of the sink is filled. That is how
                // remove_NewPicture later tells NewPicture sinks apart from sinks for other events
                // that share the same list.
                newSink.m_NewPictureDelegate = handler;
                // The sink is added last, after the cookie and delegate are stored, so every list
                // entry carries a cookie the connection point issued.
                this.m_aEventSinkHelpers.Add(newSink);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Remove a delegate.
        /// </summary>
        public void remove_NewPicture(_DViewProEvents_NewPictureEventHandler handler)
        {
            // The monitor is released in the finally block below whether or not a match is found.
            System.Threading.Monitor.Enter(this);
            try
            {
                // A null list means nothing is subscribed: no add_ call has run yet, the last sink
                // was removed, or Finalize ran. Removal is then a no-op.
                if ((this.m_aEventSinkHelpers == null))
                {
                    return;
                }
                // The count is taken before anything is removed. It bounds the loop, and below it
                // tells whether the sink being removed is the last one in the whole list.
                int numSinks = this.m_aEventSinkHelpers.Count;
                int index = 0;
                // Scans in subscription order and removes at most one sink, because every match
                // leaves the loop with break. The index shift caused by RemoveAt therefore never
                // reaches a later iteration.
                for (
                ; (index < numSinks); 
                index = (index + 1))
                {
                    // The list holds only _DViewProEvents_SinkHelper objects, because the add_
                    // methods are the only code that adds to it.
                    _DViewProEvents_SinkHelper sinkHelper = ((_DViewProEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    // Delegate equality compares invocation target and method, so a newly built
                    // delegate for the same instance method matches the one that was added. Sinks
                    // made for other events have this field null and are skipped. With no match,
                    // nothing changes.
                    if (((sinkHelper.m_NewPictureDelegate != null) 
                                && sinkHelper.m_NewPictureDelegate.Equals(handler)))
                    {
                        // The sink leaves the list before its cookie is returned with Unadvise.
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // Example: with 3 sinks in the list, numSinks is 3 and the connection
                        // point stays for the remaining 2. With numSinks 1 the list is now empty,
                        // so execution falls through to the release below.
                        if ((numSinks > 1))
                        {
                            break;
                        }
                        // Releasing the wrapper and setting both fields to null returns the
                        // provider to its starting state, so the next add_ call of any event runs
                        // Init again.
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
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
        /// Add a new delegate.
        /// </summary>
        public void add_KeyEvent(_DViewProEvents_KeyEventEventHandler handler)
        {
            // Same monitor as every other subscription method, so KeyEvent and NewPicture
            // subscriptions cannot interleave on the shared list.
            System.Threading.Monitor.Enter(this);
            try
            {
                // The first subscription of any event, not just KeyEvent, triggers Init; later
                // calls reuse the connection point already found.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _DViewProEvents_SinkHelper newSink = new _DViewProEvents_SinkHelper();
                int cookie = 0;
                // One Advise per handler: three KeyEvent handlers mean three separate
                // registrations with the source.
                this.m_ConnectionPoint.Advise(newSink, out cookie);
                newSink.m_dwCookie = cookie;
                // The sink carries only the KeyEvent delegate; its other delegate fields stay
                // unset.
                newSink.m_KeyEventDelegate = handler;
                this.m_aEventSinkHelpers.Add(newSink);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Remove a delegate.
        /// </summary>
        public void remove_KeyEvent(_DViewProEvents_KeyEventEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Returns quietly when there are no subscriptions at all, including when a
                // KeyEvent handler was never added.
                if ((this.m_aEventSinkHelpers == null))
                {
                    return;
                }
                int numSinks = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < numSinks); 
                index = (index + 1))
                {
                    _DViewProEvents_SinkHelper sinkHelper = ((_DViewProEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    // Only the KeyEvent field is compared, so a sink holding the same delegate
                    // object under another event is never taken by mistake.
                    if (((sinkHelper.m_KeyEventDelegate != null) 
                                && sinkHelper.m_KeyEventDelegate.Equals(handler)))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // Example: with one NewPicture and one KeyEvent sink, numSinks is 2, so
                        // removing the KeyEvent sink keeps the connection point alive for the
                        // NewPicture sink.
                        if ((numSinks > 1))
                        {
                            break;
                        }
                        // Reached only when the removed sink was the sole entry; the point and
                        // list are dropped together.
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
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
        /// Add a new delegate.
        /// </summary>
        public void add_MouseSelect(_DViewProEvents_MouseSelectEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // A null connection point at this moment means an earlier removal or Finalize
                // emptied the provider; Init sets it up again.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _DViewProEvents_SinkHelper newSink = new _DViewProEvents_SinkHelper();
                int cookie = 0;
                // The cookie returned here is the only handle Unadvise accepts later, so it is
                // stored on the sink right away.
                this.m_ConnectionPoint.Advise(newSink, out cookie);
                newSink.m_dwCookie = cookie;
                // Stores the MouseSelect handler on its own sink, separate from every other
                // subscription.
                newSink.m_MouseSelectDelegate = handler;
                // Appended at the end, so a later remove_MouseSelect finds the earliest matching
                // subscription first.
                this.m_aEventSinkHelpers.Add(newSink);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Remove a delegate.
        /// </summary>
        public void remove_MouseSelect(_DViewProEvents_MouseSelectEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // A null list makes removal a no-op rather than a NullReferenceException.
                if ((this.m_aEventSinkHelpers == null))
                {
                    return;
                }
                // Counts sinks of every event, not only MouseSelect sinks; this total decides
                // whether the connection point is released.
                int numSinks = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < numSinks); 
                index = (index + 1))
                {
                    _DViewProEvents_SinkHelper sinkHelper = ((_DViewProEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    // A handler that was never added, or was already removed, matches nothing and
                    // leaves the list unchanged.
                    if (((sinkHelper.m_MouseSelectDelegate != null) 
                                && sinkHelper.m_MouseSelectDelegate.Equals(handler)))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // More than one sink before removal means at least one remains, so the
                        // shared connection point must stay.
                        if ((numSinks > 1))
                        {
                            break;
                        }
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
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
        /// Add a new delegate.
        /// </summary>
        public void add_ScrollChange(_DViewProEvents_ScrollChangeEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Lazy setup happens inside the lock, so two threads adding their first handlers
                // at once cannot both run Init.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _DViewProEvents_SinkHelper newSink = new _DViewProEvents_SinkHelper();
                int cookie = 0;
                // If Advise fails, the exception leaves the method after the monitor is released,
                // and the list is unchanged.
                this.m_ConnectionPoint.Advise(newSink, out cookie);
                newSink.m_dwCookie = cookie;
                // Only the ScrollChange field is filled, which is what remove_ScrollChange later
                // tests.
                newSink.m_ScrollChangeDelegate = handler;
                this.m_aEventSinkHelpers.Add(newSink);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Remove a delegate.
        /// </summary>
        public void remove_ScrollChange(_DViewProEvents_ScrollChangeEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Nothing to remove when the list is null.
                if ((this.m_aEventSinkHelpers == null))
                {
                    return;
                }
                int numSinks = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < numSinks); 
                index = (index + 1))
                {
                    _DViewProEvents_SinkHelper sinkHelper = ((_DViewProEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    // Equality test on the ScrollChange field alone; a null field means the sink
                    // belongs to another event.
                    if (((sinkHelper.m_ScrollChangeDelegate != null) 
                                && sinkHelper.m_ScrollChangeDelegate.Equals(handler)))
                    {
                        // RemoveAt is safe to use while iterating here only because the loop ends
                        // right after a match.
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // Example: numSinks 1 means this ScrollChange sink was the only
                        // subscription of any event, so the release below runs.
                        if ((numSinks > 1))
                        {
                            break;
                        }
                        // After this the provider is back to its constructed state; the container
                        // reference kept from the constructor stays.
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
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
        /// Add a new delegate.
        /// </summary>
        public void add_NewFont(_DViewProEvents_NewFontEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Starts the connection on demand, the same as for every other event.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _DViewProEvents_SinkHelper newSink = new _DViewProEvents_SinkHelper();
                int cookie = 0;
                // Registers a dedicated sink for this NewFont handler.
                this.m_ConnectionPoint.Advise(newSink, out cookie);
                newSink.m_dwCookie = cookie;
                // Stores the NewFont handler; a sink never carries more than the one delegate set
                // by its add_ method.
                newSink.m_NewFontDelegate = handler;
                this.m_aEventSinkHelpers.Add(newSink);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Remove a delegate.
        /// </summary>
        public void remove_NewFont(_DViewProEvents_NewFontEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Skips the search when no subscription exists.
                if ((this.m_aEventSinkHelpers == null))
                {
                    return;
                }
                int numSinks = this.m_aEventSinkHelpers.Count;
                int index = 0;
                // The first NewFont sink in subscription order that holds an equal delegate is the
                // one taken out.
                for (
                ; (index < numSinks); 
                index = (index + 1))
                {
                    _DViewProEvents_SinkHelper sinkHelper = ((_DViewProEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    // A null NewFont field marks a sink created for another event.
                    if (((sinkHelper.m_NewFontDelegate != null) 
                                && sinkHelper.m_NewFontDelegate.Equals(handler)))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        // Gives the stored cookie back to the source, ending delivery to this
                        // sink.
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        if ((numSinks > 1))
                        {
                            break;
                        }
                        // Only the last remaining sink of all events reaches this release.
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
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
        /// Add a new delegate.
        /// </summary>
        public void add_DragAndDropMouseUp(_DViewProEvents_DragAndDropMouseUpEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // The connection point and list are both null or both set, so this single test
                // also covers the list.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _DViewProEvents_SinkHelper newSink = new _DViewProEvents_SinkHelper();
                int cookie = 0;
                // Advise supplies the cookie through an out parameter; the local starts at 0 only
                // because an out argument needs a variable.
                this.m_ConnectionPoint.Advise(newSink, out cookie);
                newSink.m_dwCookie = cookie;
                // Holds the DragAndDropMouseUp handler for this one subscription.
                newSink.m_DragAndDropMouseUpDelegate = handler;
                this.m_aEventSinkHelpers.Add(newSink);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Remove a delegate.
        /// </summary>
        public void remove_DragAndDropMouseUp(_DViewProEvents_DragAndDropMouseUpEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // A null list also follows Finalize, so removing after disposal does nothing.
                if ((this.m_aEventSinkHelpers == null))
                {
                    return;
                }
                int numSinks = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < numSinks); 
                index = (index + 1))
                {
                    _DViewProEvents_SinkHelper sinkHelper = ((_DViewProEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    // Matches the DragAndDropMouseUp delegate only; other sinks are passed over.
                    if (((sinkHelper.m_DragAndDropMouseUpDelegate != null) 
                                && sinkHelper.m_DragAndDropMouseUpDelegate.Equals(handler)))
                    {
                        // The list entry goes first, then the cookie is returned.
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // Several sinks before removal means others remain, so the connection
                        // point stays.
                        if ((numSinks > 1))
                        {
                            break;
                        }
                        // Sole sink removed: release the connection point and reset both fields.
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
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
        /// Add a new delegate.
        /// </summary>
        public void add_UpdateDocument(_DViewProEvents_UpdateDocumentEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // First subscription overall sets up the connection point and list.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _DViewProEvents_SinkHelper newSink = new _DViewProEvents_SinkHelper();
                int cookie = 0;
                // Each UpdateDocument handler is advised on its own.
                this.m_ConnectionPoint.Advise(newSink, out cookie);
                newSink.m_dwCookie = cookie;
                // The UpdateDocument field is the only one filled on this sink.
                newSink.m_UpdateDocumentDelegate = handler;
                // Only advised sinks are kept, so Finalize can Unadvise every entry.
                this.m_aEventSinkHelpers.Add(newSink);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Remove a delegate.
        /// </summary>
        public void remove_UpdateDocument(_DViewProEvents_UpdateDocumentEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // No list, nothing to do.
                if ((this.m_aEventSinkHelpers == null))
                {
                    return;
                }
                int numSinks = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < numSinks); 
                index = (index + 1))
                {
                    _DViewProEvents_SinkHelper sinkHelper = ((_DViewProEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    // Adding the same handler twice makes two entries; this finds the earlier one
                    // and leaves the other in place.
                    if (((sinkHelper.m_UpdateDocumentDelegate != null) 
                                && sinkHelper.m_UpdateDocumentDelegate.Equals(handler)))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        // Unadvise uses the cookie that Advise returned for this very sink.
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        if ((numSinks > 1))
                        {
                            break;
                        }
                        // Dropping the wrapper here means a later add_ goes through Init again.
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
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
        /// Add a new delegate.
        /// </summary>
        public void add_NewObjectAfter(_DViewProEvents_NewObjectAfterEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Init runs only while the point is null.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _DViewProEvents_SinkHelper newSink = new _DViewProEvents_SinkHelper();
                int cookie = 0;
                // Registration with the source happens before the sink is recorded.
                this.m_ConnectionPoint.Advise(newSink, out cookie);
                newSink.m_dwCookie = cookie;
                // Keeps the NewObjectAfter handler on its own sink.
                newSink.m_NewObjectAfterDelegate = handler;
                this.m_aEventSinkHelpers.Add(newSink);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Remove a delegate.
        /// </summary>
        public void remove_NewObjectAfter(_DViewProEvents_NewObjectAfterEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Empty provider: return without searching.
                if ((this.m_aEventSinkHelpers == null))
                {
                    return;
                }
                int numSinks = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < numSinks); 
                index = (index + 1))
                {
                    _DViewProEvents_SinkHelper sinkHelper = ((_DViewProEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    // Only the NewObjectAfter field decides the match.
                    if (((sinkHelper.m_NewObjectAfterDelegate != null) 
                                && sinkHelper.m_NewObjectAfterDelegate.Equals(handler)))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // Example: numSinks 4 keeps the point for the 3 sinks that are left.
                        if ((numSinks > 1))
                        {
                            break;
                        }
                        // Reached only when the list held just this sink.
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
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
        /// Add a new delegate.
        /// </summary>
        public void add_NewObject(_DViewProEvents_NewObjectEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // A fresh connection is made if none is active.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _DViewProEvents_SinkHelper newSink = new _DViewProEvents_SinkHelper();
                int cookie = 0;
                // Each NewObject subscription is a separate registration.
                this.m_ConnectionPoint.Advise(newSink, out cookie);
                newSink.m_dwCookie = cookie;
                // Stores only the NewObject handler.
                newSink.m_NewObjectDelegate = handler;
                this.m_aEventSinkHelpers.Add(newSink);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Remove a delegate.
        /// </summary>
        public void remove_NewObject(_DViewProEvents_NewObjectEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // When nothing is subscribed, the call returns at once.
                if ((this.m_aEventSinkHelpers == null))
                {
                    return;
                }
                int numSinks = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < numSinks); 
                index = (index + 1))
                {
                    _DViewProEvents_SinkHelper sinkHelper = ((_DViewProEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    // A sink whose NewObject field is null belongs to another event and cannot
                    // match.
                    if (((sinkHelper.m_NewObjectDelegate != null) 
                                && sinkHelper.m_NewObjectDelegate.Equals(handler)))
                    {
                        // Removing the entry before Unadvise keeps the list free of sinks whose
                        // cookie has been returned.
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // The connection point stays while other sinks remain.
                        if ((numSinks > 1))
                        {
                            break;
                        }
                        // Last sink gone: release and reset.
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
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
        /// Add a new delegate.
        /// </summary>
        public void add_PrintDialogAfter(_DViewProEvents_PrintDialogAfterEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Lazy Init under the lock, as for every event.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _DViewProEvents_SinkHelper newSink = new _DViewProEvents_SinkHelper();
                int cookie = 0;
                // The returned cookie ties this sink to its registration.
                this.m_ConnectionPoint.Advise(newSink, out cookie);
                newSink.m_dwCookie = cookie;
                // Only the PrintDialogAfter field is filled.
                newSink.m_PrintDialogAfterDelegate = handler;
                this.m_aEventSinkHelpers.Add(newSink);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Remove a delegate.
        /// </summary>
        public void remove_PrintDialogAfter(_DViewProEvents_PrintDialogAfterEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Nothing is subscribed when the list is null.
                if ((this.m_aEventSinkHelpers == null))
                {
                    return;
                }
                int numSinks = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < numSinks); 
                index = (index + 1))
                {
                    _DViewProEvents_SinkHelper sinkHelper = ((_DViewProEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    // Delegate equality, not reference identity, decides the match.
                    if (((sinkHelper.m_PrintDialogAfterDelegate != null) 
                                && sinkHelper.m_PrintDialogAfterDelegate.Equals(handler)))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        // Ends delivery to this sink by returning its cookie.
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        if ((numSinks > 1))
                        {
                            break;
                        }
                        // Only a removal that empties the list releases the connection point.
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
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
        /// Add a new delegate.
        /// </summary>
        public void add_PrintAbort(_DViewProEvents_PrintAbortEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Sets up the connection point on the first subscription.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _DViewProEvents_SinkHelper newSink = new _DViewProEvents_SinkHelper();
                int cookie = 0;
                // Advises a sink created just for this handler.
                this.m_ConnectionPoint.Advise(newSink, out cookie);
                newSink.m_dwCookie = cookie;
                // Holds the PrintAbort handler alone.
                newSink.m_PrintAbortDelegate = handler;
                this.m_aEventSinkHelpers.Add(newSink);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Remove a delegate.
        /// </summary>
        public void remove_PrintAbort(_DViewProEvents_PrintAbortEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // A null list means no sinks to search.
                if ((this.m_aEventSinkHelpers == null))
                {
                    return;
                }
                int numSinks = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < numSinks); 
                index = (index + 1))
                {
                    _DViewProEvents_SinkHelper sinkHelper = ((_DViewProEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    // The PrintAbort field must be non-null and equal to the handler.
                    if (((sinkHelper.m_PrintAbortDelegate != null) 
                                && sinkHelper.m_PrintAbortDelegate.Equals(handler)))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // Other sinks remain when numSinks was above 1.
                        if ((numSinks > 1))
                        {
                            break;
                        }
                        // The list is empty now, so the point and list are dropped.
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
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
        /// Add a new delegate.
        /// </summary>
        public void add_ObjectPositionAfter(_DViewProEvents_ObjectPositionAfterEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Re-creates the connection after a full removal or Finalize.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _DViewProEvents_SinkHelper newSink = new _DViewProEvents_SinkHelper();
                int cookie = 0;
                // The sink is registered before its cookie is stored.
                this.m_ConnectionPoint.Advise(newSink, out cookie);
                newSink.m_dwCookie = cookie;
                // Only the ObjectPositionAfter field is set.
                newSink.m_ObjectPositionAfterDelegate = handler;
                this.m_aEventSinkHelpers.Add(newSink);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Remove a delegate.
        /// </summary>
        public void remove_ObjectPositionAfter(_DViewProEvents_ObjectPositionAfterEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Returns early when nothing is subscribed.
                if ((this.m_aEventSinkHelpers == null))
                {
                    return;
                }
                int numSinks = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < numSinks); 
                index = (index + 1))
                {
                    _DViewProEvents_SinkHelper sinkHelper = ((_DViewProEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    // Compares only the ObjectPositionAfter field.
                    if (((sinkHelper.m_ObjectPositionAfterDelegate != null) 
                                && sinkHelper.m_ObjectPositionAfterDelegate.Equals(handler)))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        // Returns the cookie from this sink's Advise call.
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        if ((numSinks > 1))
                        {
                            break;
                        }
                        // Release happens only for the sole remaining sink.
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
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
        /// Add a new delegate.
        /// </summary>
        public void add_ScriptMessage(_DViewProEvents_ScriptMessageEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // First use of the provider triggers Init.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _DViewProEvents_SinkHelper newSink = new _DViewProEvents_SinkHelper();
                int cookie = 0;
                // Advise returns the cookie through the out argument.
                this.m_ConnectionPoint.Advise(newSink, out cookie);
                newSink.m_dwCookie = cookie;
                // Stores the ScriptMessage handler.
                newSink.m_ScriptMessageDelegate = handler;
                this.m_aEventSinkHelpers.Add(newSink);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Remove a delegate.
        /// </summary>
        public void remove_ScriptMessage(_DViewProEvents_ScriptMessageEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // No subscriptions, no work.
                if ((this.m_aEventSinkHelpers == null))
                {
                    return;
                }
                int numSinks = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < numSinks); 
                index = (index + 1))
                {
                    _DViewProEvents_SinkHelper sinkHelper = ((_DViewProEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    // Finds the first ScriptMessage sink holding an equal delegate.
                    if (((sinkHelper.m_ScriptMessageDelegate != null) 
                                && sinkHelper.m_ScriptMessageDelegate.Equals(handler)))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // Example: numSinks 2 leaves one sink and keeps the point.
                        if ((numSinks > 1))
                        {
                            break;
                        }
                        // numSinks 1: the point is released and both fields are reset.
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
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
        /// Add a new delegate.
        /// </summary>
        public void add_NewTableCellRTF(_DViewProEvents_NewTableCellRTFEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Sets up the connection point if none is active.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _DViewProEvents_SinkHelper newSink = new _DViewProEvents_SinkHelper();
                int cookie = 0;
                // One registration per NewTableCellRTF handler.
                this.m_ConnectionPoint.Advise(newSink, out cookie);
                newSink.m_dwCookie = cookie;
                // Holds the NewTableCellRTF handler.
                newSink.m_NewTableCellRTFDelegate = handler;
                this.m_aEventSinkHelpers.Add(newSink);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Remove a delegate.
        /// </summary>
        public void remove_NewTableCellRTF(_DViewProEvents_NewTableCellRTFEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Returns when the list is null.
                if ((this.m_aEventSinkHelpers == null))
                {
                    return;
                }
                int numSinks = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < numSinks); 
                index = (index + 1))
                {
                    _DViewProEvents_SinkHelper sinkHelper = ((_DViewProEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    // A sink made for another event has this field null and is passed over.
                    if (((sinkHelper.m_NewTableCellRTFDelegate != null) 
                                && sinkHelper.m_NewTableCellRTFDelegate.Equals(handler)))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        // Unadvise ends delivery to the removed sink.
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        if ((numSinks > 1))
                        {
                            break;
                        }
                        // Resets the provider when the last sink is gone.
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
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
        /// Add a new delegate.
        /// </summary>
        public void add_NewLineRTF(_DViewProEvents_NewLineRTFEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Init on demand.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _DViewProEvents_SinkHelper newSink = new _DViewProEvents_SinkHelper();
                int cookie = 0;
                // A separate sink and cookie for each handler.
                this.m_ConnectionPoint.Advise(newSink, out cookie);
                newSink.m_dwCookie = cookie;
                // Only the NewLineRTF field is set.
                newSink.m_NewLineRTFDelegate = handler;
                this.m_aEventSinkHelpers.Add(newSink);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Remove a delegate.
        /// </summary>
        public void remove_NewLineRTF(_DViewProEvents_NewLineRTFEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Nothing to remove.
                if ((this.m_aEventSinkHelpers == null))
                {
                    return;
                }
                int numSinks = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < numSinks); 
                index = (index + 1))
                {
                    _DViewProEvents_SinkHelper sinkHelper = ((_DViewProEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    // Tests only the NewLineRTF delegate.
                    if (((sinkHelper.m_NewLineRTFDelegate != null) 
                                && sinkHelper.m_NewLineRTFDelegate.Equals(handler)))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // Keeps the point while other sinks exist.
                        if ((numSinks > 1))
                        {
                            break;
                        }
                        // Last sink removed: release and reset.
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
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
        /// Add a new delegate.
        /// </summary>
        public void add_NewPageAfter(_DViewProEvents_NewPageAfterEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Makes the connection on the first subscription.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _DViewProEvents_SinkHelper newSink = new _DViewProEvents_SinkHelper();
                int cookie = 0;
                // Registers this sink with the source.
                this.m_ConnectionPoint.Advise(newSink, out cookie);
                newSink.m_dwCookie = cookie;
                // Stores the NewPageAfter handler.
                newSink.m_NewPageAfterDelegate = handler;
                this.m_aEventSinkHelpers.Add(newSink);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Remove a delegate.
        /// </summary>
        public void remove_NewPageAfter(_DViewProEvents_NewPageAfterEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Returns when no sinks exist.
                if ((this.m_aEventSinkHelpers == null))
                {
                    return;
                }
                int numSinks = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < numSinks); 
                index = (index + 1))
                {
                    _DViewProEvents_SinkHelper sinkHelper = ((_DViewProEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    // Matches by delegate equality on the NewPageAfter field.
                    if (((sinkHelper.m_NewPageAfterDelegate != null) 
                                && sinkHelper.m_NewPageAfterDelegate.Equals(handler)))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // More than one sink before removal keeps the point.
                        if ((numSinks > 1))
                        {
                            break;
                        }
                        // Releases the point once the list is empty.
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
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
        /// Add a new delegate.
        /// </summary>
        public void add_NewPageBefore(_DViewProEvents_NewPageBeforeEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Init only while no connection point is held.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _DViewProEvents_SinkHelper newSink = new _DViewProEvents_SinkHelper();
                int cookie = 0;
                // Cookie for this NewPageBefore subscription.
                this.m_ConnectionPoint.Advise(newSink, out cookie);
                newSink.m_dwCookie = cookie;
                // Only this delegate field is set.
                newSink.m_NewPageBeforeDelegate = handler;
                this.m_aEventSinkHelpers.Add(newSink);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Remove a delegate.
        /// </summary>
        public void remove_NewPageBefore(_DViewProEvents_NewPageBeforeEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Skip when nothing is subscribed.
                if ((this.m_aEventSinkHelpers == null))
                {
                    return;
                }
                int numSinks = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < numSinks); 
                index = (index + 1))
                {
                    _DViewProEvents_SinkHelper sinkHelper = ((_DViewProEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    // NewPageBefore field alone decides the match.
                    if (((sinkHelper.m_NewPageBeforeDelegate != null) 
                                && sinkHelper.m_NewPageBeforeDelegate.Equals(handler)))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // The point is kept while sinks remain.
                        if ((numSinks > 1))
                        {
                            break;
                        }
                        // The sole sink was removed, so release.
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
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
        /// Add a new delegate.
        /// </summary>
        public void add_MouseEvent(_DViewProEvents_MouseEventEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Lazy connection setup.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _DViewProEvents_SinkHelper newSink = new _DViewProEvents_SinkHelper();
                int cookie = 0;
                // Advise this MouseEvent sink.
                this.m_ConnectionPoint.Advise(newSink, out cookie);
                newSink.m_dwCookie = cookie;
                // Holds the MouseEvent handler.
                newSink.m_MouseEventDelegate = handler;
                this.m_aEventSinkHelpers.Add(newSink);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Remove a delegate.
        /// </summary>
        public void remove_MouseEvent(_DViewProEvents_MouseEventEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Returns when the list is null.
                if ((this.m_aEventSinkHelpers == null))
                {
                    return;
                }
                int numSinks = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < numSinks); 
                index = (index + 1))
                {
                    _DViewProEvents_SinkHelper sinkHelper = ((_DViewProEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    // Compares the MouseEvent field only.
                    if (((sinkHelper.m_MouseEventDelegate != null) 
                                && sinkHelper.m_MouseEventDelegate.Equals(handler)))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        // Returns the cookie to the source.
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        if ((numSinks > 1))
                        {
                            break;
                        }
                        // Release only after removing the last sink.
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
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
        /// Add a new delegate.
        /// </summary>
        public void add_NewPrintPageAfter(_DViewProEvents_NewPrintPageAfterEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Sets up the connection on first use.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _DViewProEvents_SinkHelper newSink = new _DViewProEvents_SinkHelper();
                int cookie = 0;
                // One Advise per NewPrintPageAfter handler.
                this.m_ConnectionPoint.Advise(newSink, out cookie);
                newSink.m_dwCookie = cookie;
                // Stores the NewPrintPageAfter handler.
                newSink.m_NewPrintPageAfterDelegate = handler;
                this.m_aEventSinkHelpers.Add(newSink);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Remove a delegate.
        /// </summary>
        public void remove_NewPrintPageAfter(_DViewProEvents_NewPrintPageAfterEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // No list, nothing to remove.
                if ((this.m_aEventSinkHelpers == null))
                {
                    return;
                }
                int numSinks = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < numSinks); 
                index = (index + 1))
                {
                    _DViewProEvents_SinkHelper sinkHelper = ((_DViewProEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    // Tests the NewPrintPageAfter field.
                    if (((sinkHelper.m_NewPrintPageAfterDelegate != null) 
                                && sinkHelper.m_NewPrintPageAfterDelegate.Equals(handler)))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // The point stays while other sinks exist.
                        if ((numSinks > 1))
                        {
                            break;
                        }
                        // Last sink gone: release and reset.
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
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
        /// Add a new delegate.
        /// </summary>
        public void add_NewPrintPage(_DViewProEvents_NewPrintPageEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Init if no connection point is held.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _DViewProEvents_SinkHelper newSink = new _DViewProEvents_SinkHelper();
                int cookie = 0;
                // Registers the NewPrintPage sink.
                this.m_ConnectionPoint.Advise(newSink, out cookie);
                newSink.m_dwCookie = cookie;
                // Only the NewPrintPage field is filled.
                newSink.m_NewPrintPageDelegate = handler;
                this.m_aEventSinkHelpers.Add(newSink);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Remove a delegate.
        /// </summary>
        public void remove_NewPrintPage(_DViewProEvents_NewPrintPageEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Returns early on an empty provider.
                if ((this.m_aEventSinkHelpers == null))
                {
                    return;
                }
                int numSinks = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < numSinks); 
                index = (index + 1))
                {
                    _DViewProEvents_SinkHelper sinkHelper = ((_DViewProEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    // Matches by equality on the NewPrintPage delegate.
                    if (((sinkHelper.m_NewPrintPageDelegate != null) 
                                && sinkHelper.m_NewPrintPageDelegate.Equals(handler)))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // Keeps the point when numSinks exceeds 1.
                        if ((numSinks > 1))
                        {
                            break;
                        }
                        // Releases the point for the sole sink.
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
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
        /// Add a new delegate.
        /// </summary>
        public void add_NewPrintJobAfter(_DViewProEvents_NewPrintJobAfterEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // First subscription sets up the connection.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _DViewProEvents_SinkHelper newSink = new _DViewProEvents_SinkHelper();
                int cookie = 0;
                // Each NewPrintJobAfter handler is advised separately.
                this.m_ConnectionPoint.Advise(newSink, out cookie);
                newSink.m_dwCookie = cookie;
                // Holds the NewPrintJobAfter handler.
                newSink.m_NewPrintJobAfterDelegate = handler;
                this.m_aEventSinkHelpers.Add(newSink);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Remove a delegate.
        /// </summary>
        public void remove_NewPrintJobAfter(_DViewProEvents_NewPrintJobAfterEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Returns when nothing is subscribed.
                if ((this.m_aEventSinkHelpers == null))
                {
                    return;
                }
                int numSinks = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < numSinks); 
                index = (index + 1))
                {
                    _DViewProEvents_SinkHelper sinkHelper = ((_DViewProEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    // Tests only the NewPrintJobAfter field.
                    if (((sinkHelper.m_NewPrintJobAfterDelegate != null) 
                                && sinkHelper.m_NewPrintJobAfterDelegate.Equals(handler)))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // More sinks remain, so the point stays.
                        if ((numSinks > 1))
                        {
                            break;
                        }
                        // Empty list: release and reset.
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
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
        /// Add a new delegate.
        /// </summary>
        public void add_NewPrintJob(_DViewProEvents_NewPrintJobEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Init when no point is held.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _DViewProEvents_SinkHelper newSink = new _DViewProEvents_SinkHelper();
                int cookie = 0;
                // Registers this NewPrintJob sink.
                this.m_ConnectionPoint.Advise(newSink, out cookie);
                newSink.m_dwCookie = cookie;
                // Stores only the NewPrintJob handler.
                newSink.m_NewPrintJobDelegate = handler;
                this.m_aEventSinkHelpers.Add(newSink);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Remove a delegate.
        /// </summary>
        public void remove_NewPrintJob(_DViewProEvents_NewPrintJobEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Nothing to remove.
                if ((this.m_aEventSinkHelpers == null))
                {
                    return;
                }
                int numSinks = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < numSinks); 
                index = (index + 1))
                {
                    _DViewProEvents_SinkHelper sinkHelper = ((_DViewProEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    // Compares the NewPrintJob delegate.
                    if (((sinkHelper.m_NewPrintJobDelegate != null) 
                                && sinkHelper.m_NewPrintJobDelegate.Equals(handler)))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // Keeps the point while sinks remain.
                        if ((numSinks > 1))
                        {
                            break;
                        }
                        // Release after the last sink is removed.
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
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
        /// Add a new delegate.
        /// </summary>
        public void add_NewPolyPoint(_DViewProEvents_NewPolyPointEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Lazy connection setup.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _DViewProEvents_SinkHelper newSink = new _DViewProEvents_SinkHelper();
                int cookie = 0;
                // One registration per NewPolyPoint handler.
                this.m_ConnectionPoint.Advise(newSink, out cookie);
                newSink.m_dwCookie = cookie;
                // Holds the NewPolyPoint handler.
                newSink.m_NewPolyPointDelegate = handler;
                this.m_aEventSinkHelpers.Add(newSink);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Remove a delegate.
        /// </summary>
        public void remove_NewPolyPoint(_DViewProEvents_NewPolyPointEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Returns when the list is null.
                if ((this.m_aEventSinkHelpers == null))
                {
                    return;
                }
                int numSinks = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < numSinks); 
                index = (index + 1))
                {
                    _DViewProEvents_SinkHelper sinkHelper = ((_DViewProEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    // Tests the NewPolyPoint field only.
                    if (((sinkHelper.m_NewPolyPointDelegate != null) 
                                && sinkHelper.m_NewPolyPointDelegate.Equals(handler)))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // The point stays when other sinks exist.
                        if ((numSinks > 1))
                        {
                            break;
                        }
                        // Sole sink removed: release and reset.
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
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
        /// Add a new delegate.
        /// </summary>
        public void add_NewTableCell(_DViewProEvents_NewTableCellEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Init on first subscription.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _DViewProEvents_SinkHelper newSink = new _DViewProEvents_SinkHelper();
                int cookie = 0;
                // Advises this NewTableCell sink.
                this.m_ConnectionPoint.Advise(newSink, out cookie);
                newSink.m_dwCookie = cookie;
                // Stores the NewTableCell handler.
                newSink.m_NewTableCellDelegate = handler;
                this.m_aEventSinkHelpers.Add(newSink);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Remove a delegate.
        /// </summary>
        public void remove_NewTableCell(_DViewProEvents_NewTableCellEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Nothing is subscribed when the list is null.
                if ((this.m_aEventSinkHelpers == null))
                {
                    return;
                }
                int numSinks = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < numSinks); 
                index = (index + 1))
                {
                    _DViewProEvents_SinkHelper sinkHelper = ((_DViewProEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    // Only the NewTableCell field is compared; NewTableCellRTF and
                    // NewTableCellAfter sinks are skipped.
                    if (((sinkHelper.m_NewTableCellDelegate != null) 
                                && sinkHelper.m_NewTableCellDelegate.Equals(handler)))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // Keeps the point while other sinks remain.
                        if ((numSinks > 1))
                        {
                            break;
                        }
                        // Releases the point once the list is empty.
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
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
        /// Add a new delegate.
        /// </summary>
        public void add_NewTableCellAfter(_DViewProEvents_NewTableCellAfterEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Sets up the connection if none is active.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _DViewProEvents_SinkHelper newSink = new _DViewProEvents_SinkHelper();
                int cookie = 0;
                // One Advise per NewTableCellAfter handler.
                this.m_ConnectionPoint.Advise(newSink, out cookie);
                newSink.m_dwCookie = cookie;
                // Holds the NewTableCellAfter handler.
                newSink.m_NewTableCellAfterDelegate = handler;
                this.m_aEventSinkHelpers.Add(newSink);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Remove a delegate.
        /// </summary>
        public void remove_NewTableCellAfter(_DViewProEvents_NewTableCellAfterEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Returns when no sinks exist.
                if ((this.m_aEventSinkHelpers == null))
                {
                    return;
                }
                int numSinks = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < numSinks); 
                index = (index + 1))
                {
                    _DViewProEvents_SinkHelper sinkHelper = ((_DViewProEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    // Matches the NewTableCellAfter field only.
                    if (((sinkHelper.m_NewTableCellAfterDelegate != null) 
                                && sinkHelper.m_NewTableCellAfterDelegate.Equals(handler)))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // More than one sink before removal keeps the point.
                        if ((numSinks > 1))
                        {
                            break;
                        }
                        // Last sink gone: release and reset.
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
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
        /// Add a new delegate.
        /// </summary>
        public void add_NewParagraphLine(_DViewProEvents_NewParagraphLineEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Init on demand.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _DViewProEvents_SinkHelper newSink = new _DViewProEvents_SinkHelper();
                int cookie = 0;
                // Registers this NewParagraphLine sink.
                this.m_ConnectionPoint.Advise(newSink, out cookie);
                newSink.m_dwCookie = cookie;
                // Stores the NewParagraphLine handler.
                newSink.m_NewParagraphLineDelegate = handler;
                this.m_aEventSinkHelpers.Add(newSink);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Remove a delegate.
        /// </summary>
        public void remove_NewParagraphLine(_DViewProEvents_NewParagraphLineEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Skip when nothing is subscribed.
                if ((this.m_aEventSinkHelpers == null))
                {
                    return;
                }
                int numSinks = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < numSinks); 
                index = (index + 1))
                {
                    _DViewProEvents_SinkHelper sinkHelper = ((_DViewProEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    // Compares the NewParagraphLine delegate.
                    if (((sinkHelper.m_NewParagraphLineDelegate != null) 
                                && sinkHelper.m_NewParagraphLineDelegate.Equals(handler)))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // The point stays while other sinks remain.
                        if ((numSinks > 1))
                        {
                            break;
                        }
                        // Release once the sole sink is removed.
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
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
        /// Add a new delegate.
        /// </summary>
        public void add_Error(_DViewProEvents_ErrorEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Error handlers also trigger Init on first use, like every other event.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                _DViewProEvents_SinkHelper newSink = new _DViewProEvents_SinkHelper();
                int cookie = 0;
                // Advises a sink created only for this Error handler.
                this.m_ConnectionPoint.Advise(newSink, out cookie);
                newSink.m_dwCookie = cookie;
                // Only the Error field is set on this sink.
                newSink.m_ErrorDelegate = handler;
                this.m_aEventSinkHelpers.Add(newSink);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Remove a delegate.
        /// </summary>
        public void remove_Error(_DViewProEvents_ErrorEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // Returns when nothing is subscribed.
                if ((this.m_aEventSinkHelpers == null))
                {
                    return;
                }
                int numSinks = this.m_aEventSinkHelpers.Count;
                int index = 0;
                for (
                ; (index < numSinks); 
                index = (index + 1))
                {
                    _DViewProEvents_SinkHelper sinkHelper = ((_DViewProEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                    // Tests the Error delegate field only.
                    if (((sinkHelper.m_ErrorDelegate != null) 
                                && sinkHelper.m_ErrorDelegate.Equals(handler)))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(index);
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // Example: numSinks 2 leaves one sink and keeps the point.
                        if ((numSinks > 1))
                        {
                            break;
                        }
                        // numSinks 1: release the point and reset both fields.
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                        this.m_ConnectionPoint = null;
                        this.m_aEventSinkHelpers = null;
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
        /// Set once by the constructor and read only by Init. The provider never releases it, so
        /// Init can run again after a full removal.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// Holds one _DViewProEvents_SinkHelper per successful add_ call across all events, in
        /// subscription order. It is null whenever m_ConnectionPoint is null.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// The connection point found by Init. While it is null, the next add_ call must run Init
        /// before it can Advise.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Unadvises every sink still connected and releases the connection point.
        /// </summary>
        public void Finalize()
        {
            // Takes the same monitor as the add_ and remove_ methods, so no subscription can
            // change while sinks are being unadvised.
            System.Threading.Monitor.Enter(this);
            try
            {
                // After an earlier Finalize or the last matching remove_, the point is null and
                // the call does nothing, so a second call changes nothing.
                if ((this.m_ConnectionPoint != null))
                {
                    // Every remaining sink is unadvised with its own cookie, whichever event it
                    // was created for.
                    foreach (_DViewProEvents_SinkHelper sinkHelper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                    }
                    // The list is dropped before the wrapper is released. Together with the null
                    // below, this restores the state before the first add_, so a later add_ would
                    // call Init again.
                    this.m_aEventSinkHelpers = null;
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                    this.m_ConnectionPoint = null;
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Helper function released wrapper RCWs.
        /// </summary>
        public void Dispose()
        {
            // Runs the same unadvise-and-release sequence as Finalize, under the same monitor.
            this.Finalize();
            // Asks the runtime not to run finalization for this object, because its connections
            // have already been returned.
            System.GC.SuppressFinalize(this);
        }
    }
}
