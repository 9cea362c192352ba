/*
 * Lets .NET code drive a COM button control and receive its events. JeweledButtonClass and
 * _JeweledButton route property gets and sets and the Refresh and About calls to the COM object by
 * dispatch ID, while __JeweledButton describes the nine events the control raises. Attaching a
 * handler through __JeweledButton_Event reaches __JeweledButton_EventProvider, which finds the
 * control's connection point on first use, advises one new __JeweledButton_SinkHelper per handler
 * and keeps its cookie. When the control fires an event it calls every advised helper, and each
 * helper forwards to the delegate the provider stored on it. Removing the last handler or
 * disposing the provider unadvises the sinks and releases the connection point, and a later
 * subscription looks it up again.
 */
namespace JwldButn2b
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Security.Permissions;
    using System;
    using System.Collections;

    /// <summary>
    /// Receives the control's outgoing event calls by implementing __JeweledButton; ClassInterface
    /// None means COM sees only that interface on it. The provider advises one helper per
    /// subscribed handler and sets one delegate field on it, leaving the rest null.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class __JeweledButton_SinkHelper : __JeweledButton
    {
        /// <summary>
        /// Handler for MouseOut, null unless add_MouseOut created this helper; the delegate fields
        /// below follow the same rule, one per event.
        /// </summary>
        public __JeweledButton_MouseOutEventHandler m_MouseOutDelegate;
        public __JeweledButton_MouseInEventHandler m_MouseInDelegate;
        public __JeweledButton_MouseUpEventHandler m_MouseUpDelegate;
        public __JeweledButton_MouseMoveEventHandler m_MouseMoveDelegate;
        public __JeweledButton_MouseDownEventHandler m_MouseDownDelegate;
        public __JeweledButton_KeyUpEventHandler m_KeyUpDelegate;
        public __JeweledButton_KeyPressEventHandler m_KeyPressDelegate;
        public __JeweledButton_KeyDownEventHandler m_KeyDownDelegate;
        /// <summary>
        /// Click handler; Click is the only event without arguments.
        /// </summary>
        public __JeweledButton_ClickEventHandler m_ClickDelegate;
        /// <summary>
        /// Cookie from IConnectionPoint.Advise for this helper; the provider passes it back to
        /// Unadvise to detach this sink alone. It stays 0 until Advise writes it through the out
        /// parameter.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// Called by the control for MouseOut; the null-conditional invoke turns the call into a
        /// no-op on helpers created for other events. Because shift is by ref, a value the handler
        /// assigns flows back to the caller.
        /// </summary>
        public void MouseOut(ref short shift) => 
            this.m_MouseOutDelegate?.Invoke(ref shift);

        /// <summary>
        /// Same forwarding for MouseIn; the control calls it on every advised helper and only those
        /// holding a MouseIn handler act.
        /// </summary>
        public void MouseIn(ref short shift) => 
            this.m_MouseInDelegate?.Invoke(ref shift);

        /// <summary>
        /// Passes button, shift state and both coordinates by reference, so the handler can read
        /// and overwrite all four before they return to the control.
        /// </summary>
        public void MouseUp(ref short button, ref short shift, ref float x, ref float y) => 
            this.m_MouseUpDelegate?.Invoke(ref button, ref shift, ref x, ref y);

        /// <summary>
        /// MouseMove has the same four-argument shape as MouseUp and MouseDown; the three delegate
        /// types are still distinct, so a handler stored for one cannot sit in another's field.
        /// </summary>
        public void MouseMove(ref short button, ref short shift, ref float x, ref float y) => 
            this.m_MouseMoveDelegate?.Invoke(ref button, ref shift, ref x, ref y);

        /// <summary>
        /// With no MouseDown handler on this helper nothing runs and the ref values go back
        /// unchanged.
        /// </summary>
        public void MouseDown(ref short button, ref short shift, ref float x, ref float y) => 
            this.m_MouseDownDelegate?.Invoke(ref button, ref shift, ref x, ref y);

        /// <summary>
        /// Key events pass the key code and shift state by reference, so a handler's changes reach
        /// the control through the ref arguments.
        /// </summary>
        public void KeyUp(ref short keyCode, ref short shift)
        {
            this.m_KeyUpDelegate?.Invoke(ref keyCode, ref shift);
        }

        /// <summary>
        /// KeyPress carries a single character code; an assignment to keyAscii inside the handler
        /// is written back like the other ref arguments.
        /// </summary>
        public void KeyPress(ref short keyAscii)
        {
            this.m_KeyPressDelegate?.Invoke(ref keyAscii);
        }

        /// <summary>
        /// Forwards KeyDown with the same by-ref pair as KeyUp.
        /// </summary>
        public void KeyDown(ref short keyCode, ref short shift)
        {
            this.m_KeyDownDelegate?.Invoke(ref keyCode, ref shift);
        }

        /// <summary>
        /// Nothing flows back from Click; the call is skipped when this helper holds no Click
        /// handler.
        /// </summary>
        public void Click()
        {
            this.m_ClickDelegate?.Invoke();
        }

        /// <summary>
        /// Internal, so helpers are created by code in this assembly such as the provider's add_
        /// methods. The provider advises the helper first and sets its delegate afterwards; an
        /// event arriving in between finds null and is ignored.
        /// </summary>
        internal __JeweledButton_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_MouseOutDelegate = null;
            this.m_MouseInDelegate = null;
            this.m_MouseUpDelegate = null;
            this.m_MouseMoveDelegate = null;
            this.m_MouseDownDelegate = null;
            this.m_KeyUpDelegate = null;
            this.m_KeyPressDelegate = null;
            this.m_KeyDownDelegate = null;
            this.m_ClickDelegate = null;
        }
    }
    
    /// <summary>
    /// Implements the add_ and remove_ methods of __JeweledButton_Event against the control's
    /// connection point for __JeweledButton. State sits in three fields: the container cast from
    /// the wrapper, the connection point looked up lazily by Init, and the list of advised sink
    /// helpers. Every add, remove and Dispose runs under lock(this), so lazy setup, list changes
    /// and teardown don't interleave. Init assigns the connection point and the list together, and
    /// every teardown path clears both together.
    /// </summary>
    internal sealed class __JeweledButton_EventProvider : __JeweledButton_Event, IDisposable
    {
        // Fields
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// One sink helper per successful add_, in subscription order and across all event kinds;
        /// null when nothing is subscribed. The remove_ methods scan it for the helper whose
        /// delegate matches.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Connection point for the __JeweledButton source interface; null before the first
        /// subscription and after teardown, which is the test add_ methods use to call Init.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint;
        
        // Methods
        private void Init()
        {
            // The GUID of __JeweledButton is the IID the container is asked for;
            // FindConnectionPoint takes it by ref, hence the local.
            Guid riid = typeof(__JeweledButton).GUID;
            // Writes the result straight into the field through the out parameter.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref riid, out this.m_ConnectionPoint);
            // A fresh list on each Init means helpers from before a teardown are never mixed with
            // new ones.
            this.m_aEventSinkHelpers = new ArrayList();
        }
        
        /// <summary>
        /// Subscribes d to MouseOut: under the lock it runs Init on first use, creates a helper,
        /// advises it to get a cookie, stores d on it and records it. Adding the same delegate
        /// twice advises two helpers, so the handler runs twice per event until it has been removed
        /// twice.
        /// </summary>
        public void add_MouseOut(__JeweledButton_MouseOutEventHandler d)
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                // A separate helper per handler gives each handler its own cookie, so one can be
                // unadvised without touching the others.
                __JeweledButton_SinkHelper item = new __JeweledButton_SinkHelper();
                // Advise registers the helper with the control and returns the cookie via out; if
                // it throws, the helper never reaches the list.
                this.m_ConnectionPoint.Advise(item, out item.m_dwCookie);
                item.m_MouseOutDelegate = d;
                // Recording the helper only after Advise returns keeps every listed helper tied to
                // a cookie it received.
                this.m_aEventSinkHelpers.Add(item);
            }
        }
        
        /// <summary>
        /// Unsubscribes d from MouseOut by finding the first helper whose MouseOut delegate equals
        /// d, removing it, unadvising its cookie and stopping, so one call detaches one
        /// registration. A delegate that was never added, or a call when nothing is subscribed,
        /// changes nothing.
        /// </summary>
        public void remove_MouseOut(__JeweledButton_MouseOutEventHandler d)
        {
            lock (this)
            {
                // count is taken before any removal and counts helpers of all events; a null list
                // gives 0 and skips the loop. Example: with one Click and one MouseOut helper
                // count is 2, so removing the MouseOut one keeps the connection point alive for
                // Click.
                int count = this.m_aEventSinkHelpers?.Count ?? 0;
                for (int i = 0; i < count; i++)
                {
                    __JeweledButton_SinkHelper helper = (__JeweledButton_SinkHelper) this.m_aEventSinkHelpers[i];
                    // Delegate equality compares target and method, so a newly built delegate for
                    // the same method on the same instance still matches; helpers for other events
                    // have null here and are passed over.
                    if ((helper.m_MouseOutDelegate != null) && helper.m_MouseOutDelegate.Equals(d))
                    {
                        // RemoveAt shifts later entries down one place, which is why the loop
                        // breaks right after handling this index.
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        // count still holds the size before RemoveAt, so count <= 1 means the list
                        // has just become empty; the connection point is then released and both
                        // fields cleared so the next add_ runs Init again.
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Subscribes a MouseIn handler with the same lazy Init, one-helper-per-handler and
        /// advise-then-assign sequence as add_MouseOut.
        /// </summary>
        public void add_MouseIn(__JeweledButton_MouseInEventHandler d)
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __JeweledButton_SinkHelper item = new __JeweledButton_SinkHelper();
                this.m_ConnectionPoint.Advise(item, out item.m_dwCookie);
                item.m_MouseInDelegate = d;
                this.m_aEventSinkHelpers.Add(item);
            }
        }
        
        /// <summary>
        /// Detaches one MouseIn registration; matching, unadvising and last-helper teardown work as
        /// in remove_MouseOut.
        /// </summary>
        public void remove_MouseIn(__JeweledButton_MouseInEventHandler d)
        {
            lock (this)
            {
                // Counts helpers of every event, not just MouseIn, because teardown must wait
                // until no subscription of any kind remains.
                int count = this.m_aEventSinkHelpers?.Count ?? 0;
                for (int i = 0; i < count; i++)
                {
                    __JeweledButton_SinkHelper helper = (__JeweledButton_SinkHelper) this.m_aEventSinkHelpers[i];
                    // Only the MouseIn field is compared; a delegate of another event type never
                    // equals d, so helpers for other events cannot match.
                    if ((helper.m_MouseInDelegate != null) && helper.m_MouseInDelegate.Equals(d))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Subscribes a MouseUp handler. Since all helpers are advised, the control also calls
        /// MouseUp on helpers holding only Click or key handlers, and those calls end at a null
        /// field.
        /// </summary>
        public void add_MouseUp(__JeweledButton_MouseUpEventHandler d)
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __JeweledButton_SinkHelper item = new __JeweledButton_SinkHelper();
                this.m_ConnectionPoint.Advise(item, out item.m_dwCookie);
                item.m_MouseUpDelegate = d;
                this.m_aEventSinkHelpers.Add(item);
            }
        }
        
        /// <summary>
        /// Removes one MouseUp registration; the scan runs from index 0, so of several equal
        /// registrations the earliest goes first.
        /// </summary>
        public void remove_MouseUp(__JeweledButton_MouseUpEventHandler d)
        {
            lock (this)
            {
                int count = this.m_aEventSinkHelpers?.Count ?? 0;
                for (int i = 0; i < count; i++)
                {
                    __JeweledButton_SinkHelper helper = (__JeweledButton_SinkHelper) this.m_aEventSinkHelpers[i];
                    if ((helper.m_MouseUpDelegate != null) && helper.m_MouseUpDelegate.Equals(d))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        // Unadvise takes the cookie saved on this helper, so only this sink stops
                        // receiving calls.
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// MouseMove subscription; the lock also keeps two threads from both seeing a null
        /// connection point and running Init twice.
        /// </summary>
        public void add_MouseMove(__JeweledButton_MouseMoveEventHandler d)
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __JeweledButton_SinkHelper item = new __JeweledButton_SinkHelper();
                this.m_ConnectionPoint.Advise(item, out item.m_dwCookie);
                item.m_MouseMoveDelegate = d;
                this.m_aEventSinkHelpers.Add(item);
            }
        }
        
        /// <summary>
        /// Removes one MouseMove registration; after teardown the list is null and a further call
        /// does nothing.
        /// </summary>
        public void remove_MouseMove(__JeweledButton_MouseMoveEventHandler d)
        {
            lock (this)
            {
                int count = this.m_aEventSinkHelpers?.Count ?? 0;
                for (int i = 0; i < count; i++)
                {
                    __JeweledButton_SinkHelper helper = (__JeweledButton_SinkHelper) this.m_aEventSinkHelpers[i];
                    if ((helper.m_MouseMoveDelegate != null) && helper.m_MouseMoveDelegate.Equals(d))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// MouseDown subscription following the shared add_ sequence.
        /// </summary>
        public void add_MouseDown(__JeweledButton_MouseDownEventHandler d)
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __JeweledButton_SinkHelper item = new __JeweledButton_SinkHelper();
                this.m_ConnectionPoint.Advise(item, out item.m_dwCookie);
                item.m_MouseDownDelegate = d;
                this.m_aEventSinkHelpers.Add(item);
            }
        }
        
        /// <summary>
        /// Removes one MouseDown registration.
        /// </summary>
        public void remove_MouseDown(__JeweledButton_MouseDownEventHandler d)
        {
            lock (this)
            {
                int count = this.m_aEventSinkHelpers?.Count ?? 0;
                for (int i = 0; i < count; i++)
                {
                    __JeweledButton_SinkHelper helper = (__JeweledButton_SinkHelper) this.m_aEventSinkHelpers[i];
                    if ((helper.m_MouseDownDelegate != null) && helper.m_MouseDownDelegate.Equals(d))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        // Example: with a single MouseDown helper and nothing else, count is 1, so
                        // after Unadvise the connection point is released and the next add_ of any
                        // event starts from Init.
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// KeyUp subscription; the handler gets key code and shift by reference through the helper.
        /// </summary>
        public void add_KeyUp(__JeweledButton_KeyUpEventHandler d)
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __JeweledButton_SinkHelper item = new __JeweledButton_SinkHelper();
                this.m_ConnectionPoint.Advise(item, out item.m_dwCookie);
                item.m_KeyUpDelegate = d;
                this.m_aEventSinkHelpers.Add(item);
            }
        }
        
        /// <summary>
        /// Removes one KeyUp registration; the scan holds the same lock as add_, so the list cannot
        /// change during the loop.
        /// </summary>
        public void remove_KeyUp(__JeweledButton_KeyUpEventHandler d)
        {
            lock (this)
            {
                int count = this.m_aEventSinkHelpers?.Count ?? 0;
                for (int i = 0; i < count; i++)
                {
                    __JeweledButton_SinkHelper helper = (__JeweledButton_SinkHelper) this.m_aEventSinkHelpers[i];
                    if ((helper.m_KeyUpDelegate != null) && helper.m_KeyUpDelegate.Equals(d))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// KeyPress subscription following the shared add_ sequence.
        /// </summary>
        public void add_KeyPress(__JeweledButton_KeyPressEventHandler d)
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __JeweledButton_SinkHelper item = new __JeweledButton_SinkHelper();
                this.m_ConnectionPoint.Advise(item, out item.m_dwCookie);
                item.m_KeyPressDelegate = d;
                this.m_aEventSinkHelpers.Add(item);
            }
        }
        
        /// <summary>
        /// Removes one KeyPress registration.
        /// </summary>
        public void remove_KeyPress(__JeweledButton_KeyPressEventHandler d)
        {
            lock (this)
            {
                int count = this.m_aEventSinkHelpers?.Count ?? 0;
                for (int i = 0; i < count; i++)
                {
                    __JeweledButton_SinkHelper helper = (__JeweledButton_SinkHelper) this.m_aEventSinkHelpers[i];
                    if ((helper.m_KeyPressDelegate != null) && helper.m_KeyPressDelegate.Equals(d))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// KeyDown subscription following the shared add_ sequence.
        /// </summary>
        public void add_KeyDown(__JeweledButton_KeyDownEventHandler d)
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __JeweledButton_SinkHelper item = new __JeweledButton_SinkHelper();
                this.m_ConnectionPoint.Advise(item, out item.m_dwCookie);
                item.m_KeyDownDelegate = d;
                this.m_aEventSinkHelpers.Add(item);
            }
        }
        
        /// <summary>
        /// Removes one KeyDown registration.
        /// </summary>
        public void remove_KeyDown(__JeweledButton_KeyDownEventHandler d)
        {
            lock (this)
            {
                int count = this.m_aEventSinkHelpers?.Count ?? 0;
                for (int i = 0; i < count; i++)
                {
                    __JeweledButton_SinkHelper helper = (__JeweledButton_SinkHelper) this.m_aEventSinkHelpers[i];
                    if ((helper.m_KeyDownDelegate != null) && helper.m_KeyDownDelegate.Equals(d))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Click subscription; the stored handler is invoked with no arguments.
        /// </summary>
        public void add_Click(__JeweledButton_ClickEventHandler d)
        {
            lock (this)
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                __JeweledButton_SinkHelper item = new __JeweledButton_SinkHelper();
                this.m_ConnectionPoint.Advise(item, out item.m_dwCookie);
                item.m_ClickDelegate = d;
                this.m_aEventSinkHelpers.Add(item);
            }
        }
        
        /// <summary>
        /// Removes one Click registration, tearing down the connection point if it was the last
        /// helper of any event.
        /// </summary>
        public void remove_Click(__JeweledButton_ClickEventHandler d)
        {
            lock (this)
            {
                int count = this.m_aEventSinkHelpers?.Count ?? 0;
                for (int i = 0; i < count; i++)
                {
                    __JeweledButton_SinkHelper helper = (__JeweledButton_SinkHelper) this.m_aEventSinkHelpers[i];
                    if ((helper.m_ClickDelegate != null) && helper.m_ClickDelegate.Equals(d))
                    {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count <= 1)
                        {
                            Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
        
        /// <summary>
        /// Keeps the passed object as the control's connection point container; the cast throws
        /// InvalidCastException if the object doesn't implement UCOMIConnectionPointContainer. No
        /// connection point is looked up here; that waits for the first add_.
        /// </summary>
        public __JeweledButton_EventProvider(object RCW)
        {
            this.m_ConnectionPointContainer = (UCOMIConnectionPointContainer) RCW;
        }
        
        /// <summary>
        /// Unadvises every remaining helper, releases the connection point and clears both fields,
        /// all under the lock. With no subscriptions the connection point is null and nothing
        /// happens. The container reference stays, so a later add_ can run Init and subscribe
        /// again.
        /// </summary>
        public void Dispose()
        {
            lock (this)
            {
                if (this.m_ConnectionPoint != null)
                {
                    // Each cookie is unadvised before the release, while the connection point is
                    // still held.
                    foreach (__JeweledButton_SinkHelper helper in this.m_aEventSinkHelpers)
                    {
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                    }
                    Marshal.ReleaseComObject(this.m_ConnectionPoint);
                    this.m_ConnectionPoint = null;
                    this.m_aEventSinkHelpers = null;
                }
            }
            GC.SuppressFinalize(this);
        }
    }
    
    /// <summary>
    /// Wrapper class for the control: ComImport with extern members means the runtime routes each
    /// call to the COM object instead of a .NET body. ComSourceInterfaces names __JeweledButton as
    /// the event source in a NUL-terminated list, and implementing __JeweledButton_Event lets .NET
    /// code attach handlers to the control's events.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FControl), Guid("FA8C7812-6E07-4068-9C0F-7BD7B67D7533"), ComSourceInterfaces("JwldButn2b.__JeweledButton\0\0")]
    public class JeweledButtonClass : _JeweledButton, JeweledButton, __JeweledButton_Event
    {
        /// <summary>
        /// Negative DispIds are reserved standard dispatch identifiers; About uses the same one on
        /// _JeweledButton, so both declarations reach the same member.
        /// </summary>
        [DispId(-552), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void About();
        /// <summary>
        /// The DispId here must match _JeweledButton, since dispatch calls are resolved by DispId
        /// rather than by name.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003001e)]
        public virtual extern void Refresh();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void _VtblGap7_482();
        /// <summary>
        /// Read-only: only a getter is declared.
        /// </summary>
        [DispId(1745027083)]
        public virtual extern int hwnd { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        /// <summary>
        /// Uses the MousePointerConstants enum from the VBRUN interop types for both get and set.
        /// </summary>
        [DispId(1745027082)]
        public virtual extern VBRUN.MousePointerConstants MousePointer { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(1745027081)]
        public virtual extern stdole.StdPicture MouseIcon { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        /// <summary>
        /// Caption, like Font below, uses a standard negative DispId.
        /// </summary>
        [DispId(-518)]
        public virtual extern string Caption { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(1745027080)]
        public virtual extern XBPicturePosition PicturePosition { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(1745027079)]
        public virtual extern stdole.StdPicture Picture { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(1745027078)]
        public virtual extern XBPictureSize PictureSize { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        /// <summary>
        /// Colors cross COM as unsigned 32-bit values; no conversion happens here, so callers pass
        /// and receive the raw number the control uses.
        /// </summary>
        [DispId(1745027077)]
        public virtual extern uint BorderColor_Outer { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(1745027076)]
        public virtual extern uint BorderColor_Hover { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(1745027075)]
        public virtual extern uint BorderColor_Inner { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(1745027074)]
        public virtual extern uint BackColor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(1745027073)]
        public virtual extern uint ForeColor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(1745027072)]
        public virtual extern bool Enabled { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(-512)]
        public virtual extern stdole.StdFont Font { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        /// <summary>
        /// The add_ and remove_ pairs implement __JeweledButton_Event; as runtime-implemented
        /// extern methods they are served by the runtime's COM event support, which uses the
        /// provider class paired with that interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void add_MouseOut(__JeweledButton_MouseOutEventHandler d);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void remove_MouseOut(__JeweledButton_MouseOutEventHandler d);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void add_MouseIn(__JeweledButton_MouseInEventHandler d);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void remove_MouseIn(__JeweledButton_MouseInEventHandler d);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void add_MouseUp(__JeweledButton_MouseUpEventHandler d);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void remove_MouseUp(__JeweledButton_MouseUpEventHandler d);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void add_MouseMove(__JeweledButton_MouseMoveEventHandler d);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void remove_MouseMove(__JeweledButton_MouseMoveEventHandler d);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void add_MouseDown(__JeweledButton_MouseDownEventHandler d);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void remove_MouseDown(__JeweledButton_MouseDownEventHandler d);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void add_KeyUp(__JeweledButton_KeyUpEventHandler d);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void remove_KeyUp(__JeweledButton_KeyUpEventHandler d);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void add_KeyPress(__JeweledButton_KeyPressEventHandler d);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void remove_KeyPress(__JeweledButton_KeyPressEventHandler d);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void add_KeyDown(__JeweledButton_KeyDownEventHandler d);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void remove_KeyDown(__JeweledButton_KeyDownEventHandler d);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void add_Click(__JeweledButton_ClickEventHandler d);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void remove_Click(__JeweledButton_ClickEventHandler d);
    }
    
    /// <summary>
    /// Plain int enum, so values cross COM as 0 for jbTop through 3 for jbBottom in declared order;
    /// reordering members would change what the control receives.
    /// </summary>
    [Guid("FC92B66F-25D1-4A20-9399-D8F84C939F3D")]
    public enum XBPicturePosition
    {
        jbTop,
        jbLeft,
        jbRight,
        jbBottom
    }
    
    /// <summary>
    /// Values 0 to 3 in declared order, with DefaultSize as 3; the names are kept as they stand.
    /// </summary>
    [Guid("0B87FFC0-9C0F-460B-8805-D7A126370C7B")]
    public enum XBPictureSize
    {
        a,
        b,
        c,
        DefaultSize
    }
    
    /// <summary>
    /// Dual interface for the control's properties and methods; FDual allows calls through either
    /// the vtable or IDispatch. Vtable slots follow declaration order, so members must not be
    /// reordered, inserted or removed.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("646EDE2D-D098-4084-B17B-EAE737CB8906")]
    public interface _JeweledButton
    {
        /// <summary>
        /// Declared first, it fixes where every later member falls in the vtable; removing it would
        /// shift all following slots.
        /// </summary>
        void _VtblGap7_482();
        [DispId(1745027083)]
        int hwnd { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; }
        [DispId(1745027082)]
        VBRUN.MousePointerConstants MousePointer { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(1745027081)]
        stdole.StdPicture MouseIcon { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(-518)]
        string Caption { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(1745027080)]
        XBPicturePosition PicturePosition { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(1745027079)]
        stdole.StdPicture Picture { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(1745027078)]
        XBPictureSize PictureSize { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(1745027077)]
        uint BorderColor_Outer { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(1745027076)]
        uint BorderColor_Hover { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(1745027075)]
        uint BorderColor_Inner { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(1745027074)]
        uint BackColor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(1745027073)]
        uint ForeColor { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(1745027072)]
        bool Enabled { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        [DispId(-512)]
        stdole.StdFont Font { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] get; [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)] set; }
        /// <summary>
        /// DispIds here must match JeweledButtonClass, since dispatch calls are resolved by DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6003001e)]
        void Refresh();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-552)]
        void About();
    }

    /// <summary>
    /// Shares the GUID of _JeweledButton and names JeweledButtonClass as its CoClass, so new
    /// JeweledButton() in C# creates that class and returns one interface offering both the
    /// properties and the events.
    /// </summary>
    [ComImport, Guid("646EDE2D-D098-4084-B17B-EAE737CB8906"), CoClass(typeof(JeweledButtonClass))]
    public interface JeweledButton : _JeweledButton, __JeweledButton_Event
    {
    }

    /// <summary>
    /// ComEventInterface pairs this interface with __JeweledButton as the source and
    /// __JeweledButton_EventProvider as the implementation of these add_ and remove_ methods.
    /// ComVisible(false) hides it from COM; only .NET subscribers use it.
    /// </summary>
    [ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden), ComEventInterface(typeof(__JeweledButton), typeof(__JeweledButton_EventProvider))]
    public interface __JeweledButton_Event
    {
        void add_MouseOut(__JeweledButton_MouseOutEventHandler d);
        void remove_MouseOut(__JeweledButton_MouseOutEventHandler d);
        void add_MouseIn(__JeweledButton_MouseInEventHandler d);
        void remove_MouseIn(__JeweledButton_MouseInEventHandler d);
        void add_MouseUp(__JeweledButton_MouseUpEventHandler d);
        void remove_MouseUp(__JeweledButton_MouseUpEventHandler d);
        void add_MouseMove(__JeweledButton_MouseMoveEventHandler d);
        void remove_MouseMove(__JeweledButton_MouseMoveEventHandler d);
        void add_MouseDown(__JeweledButton_MouseDownEventHandler d);
        void remove_MouseDown(__JeweledButton_MouseDownEventHandler d);
        void add_KeyUp(__JeweledButton_KeyUpEventHandler d);
        void remove_KeyUp(__JeweledButton_KeyUpEventHandler d);
        void add_KeyPress(__JeweledButton_KeyPressEventHandler d);
        void remove_KeyPress(__JeweledButton_KeyPressEventHandler d);
        void add_KeyDown(__JeweledButton_KeyDownEventHandler d);
        void remove_KeyDown(__JeweledButton_KeyDownEventHandler d);
        void add_Click(__JeweledButton_ClickEventHandler d);
        void remove_Click(__JeweledButton_ClickEventHandler d);
    }

    /// <summary>
    /// The control's outgoing event interface, dispatch-only: the control calls it through
    /// IDispatch by DispId 1 to 9, and __JeweledButton_SinkHelper implements it so each call lands
    /// on the matching method. Its GUID is also the IID that Init asks the container for.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("73986677-994F-44B3-BFDE-07B90FF388EE"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface __JeweledButton
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(1)]
        void Click();
        /// <summary>
        /// All arguments are [In, Out] by reference, so values changed by a handler go back to the
        /// control.
        /// </summary>
        [DispId(2), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void KeyDown([In, Out] ref short KeyCode, [In, Out] ref short Shift);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(3)]
        void KeyPress([In, Out] ref short KeyAscii);
        [DispId(4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void KeyUp([In, Out] ref short KeyCode, [In, Out] ref short Shift);
        [DispId(5), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void MouseDown([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
        [DispId(6), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void MouseMove([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
        [DispId(7), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void MouseUp([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
        [DispId(8), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void MouseIn([In, Out] ref short Shift);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(9)]
        void MouseOut([In, Out] ref short Shift);
    }

    /// <summary>
    /// The delegate types mirror the __JeweledButton methods one for one, so the sink helper
    /// forwards its arguments unchanged; ComVisible(false) keeps them out of COM.
    /// </summary>
    [ComVisible(false)]
    public delegate void __JeweledButton_ClickEventHandler();

    [ComVisible(false)]
    public delegate void __JeweledButton_KeyDownEventHandler([In, Out] ref short KeyCode, [In, Out] ref short Shift);

    [ComVisible(false)]
    public delegate void __JeweledButton_KeyPressEventHandler([In, Out] ref short KeyAscii);

    [ComVisible(false)]
    public delegate void __JeweledButton_KeyUpEventHandler([In, Out] ref short KeyCode, [In, Out] ref short Shift);

    /// <summary>
    /// MouseDown, MouseMove and MouseUp share this argument list but are separate delegate types,
    /// each stored in its own helper field.
    /// </summary>
    [ComVisible(false)]
    public delegate void __JeweledButton_MouseDownEventHandler([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);

    /// <summary>
    /// MouseIn and MouseOut pass only the shift state.
    /// </summary>
    [ComVisible(false)]
    public delegate void __JeweledButton_MouseInEventHandler([In, Out] ref short Shift);

    [ComVisible(false)]
    public delegate void __JeweledButton_MouseMoveEventHandler([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);

    [ComVisible(false)]
    public delegate void __JeweledButton_MouseOutEventHandler([In, Out] ref short Shift);

    [ComVisible(false)]
    public delegate void __JeweledButton_MouseUpEventHandler([In, Out] ref short Button, [In, Out] ref short Shift, [In, Out] ref float X, [In, Out] ref float Y);
}
