/*
 * Forwards events raised by a COM object to .NET delegates. The provider is built from that
 * object, cast to a connection point container, and looks up the events connection point only when
 * the first handler is subscribed. Each added handler gets its own new sink helper, which is
 * advised on that connection point and kept in a list together with its cookie. When the object
 * raises an event through the events interface, every advised helper receives the call and passes
 * it to the one delegate field it holds; its other fields stay null. Removing a handler unadvises
 * and drops the first helper holding an equal delegate, and removing the last one releases the
 * connection point so that the next add looks it up again.
 */
using System;
using System.Runtime.InteropServices;

namespace BelbeLia
{
    #region _DDBooleanEvents Proxy
    /// <summary>
    /// With no class interface generated, COM callers see only the implemented events interface on
    /// this sink, so calls arrive only through those interface methods.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _DDBooleanEvents_SinkHelper : _DDBooleanEvents
    {
        /// <summary>
        /// One field per event. A helper created by the provider sets exactly one of them, so for
        /// any event it did not subscribe to, the null check in the forwarding method makes the
        /// incoming call a no-op.
        /// </summary>
        public _DDBooleanEvents_LinkErrorEventHandler m_LinkErrorDelegate;
        public _DDBooleanEvents_LinkOpenEventHandler m_LinkOpenDelegate;
        public _DDBooleanEvents_LinkNotifyEventHandler m_LinkNotifyDelegate;
        public _DDBooleanEvents_LinkCloseEventHandler m_LinkCloseDelegate;
        public _DDBooleanEvents_ReadyStateChangeEventHandler m_ReadyStateChangeDelegate;
        public _DDBooleanEvents_MouseUpEventHandler m_MouseUpDelegate;
        public _DDBooleanEvents_MouseMoveEventHandler m_MouseMoveDelegate;
        public _DDBooleanEvents_MouseDownEventHandler m_MouseDownDelegate;
        public _DDBooleanEvents_KeyUpEventHandler m_KeyUpDelegate;
        public _DDBooleanEvents_KeyPressEventHandler m_KeyPressDelegate;
        public _DDBooleanEvents_KeyDownEventHandler m_KeyDownDelegate;
        public _DDBooleanEvents_DblClickEventHandler m_DblClickDelegate;
        public _DDBooleanEvents_ClickEventHandler m_ClickDelegate;
        public _DDBooleanEvents_ButtonClickEventHandler m_ButtonClickDelegate;
        /// <summary>
        /// Cookie returned by Advise when this helper was connected; the provider passes it back to
        /// Unadvise to disconnect exactly this sink.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Called by the COM source; the linkerr value is passed through unchanged to the
        /// subscribed delegate, if there is one.
        /// </summary>
        public void LinkError(System.Int16 linkerr)
        {
            if (m_LinkErrorDelegate != null) m_LinkErrorDelegate(linkerr);
        }

        /// <summary>
        /// Cancel is passed by value here, so a handler that changes it has no effect on the value
        /// seen by the caller of this method.
        /// </summary>
        public void LinkOpen(System.Int16 Cancel)
        {
            if (m_LinkOpenDelegate != null) m_LinkOpenDelegate(Cancel);
        }

        /// <summary>
        /// Each parameterless event below follows the same pattern: with no delegate assigned the
        /// call returns at once, otherwise the delegate runs synchronously on the thread that
        /// delivered the COM call.
        /// </summary>
        public void LinkNotify()
        {
            if (m_LinkNotifyDelegate != null) m_LinkNotifyDelegate();
        }

        public void LinkClose()
        {
            if (m_LinkCloseDelegate != null) m_LinkCloseDelegate();
        }

        public void ReadyStateChange()
        {
            if (m_ReadyStateChangeDelegate != null) m_ReadyStateChangeDelegate();
        }

        /// <summary>
        /// Button, Shift and the Int32 coordinates are handed over as received, with no conversion
        /// or scaling.
        /// </summary>
        public void MouseUp(System.Int16 Button, System.Int16 Shift, System.Int32 x, System.Int32 y)
        {
            if (m_MouseUpDelegate != null) m_MouseUpDelegate(Button, Shift, x, y);
        }

        public void MouseMove(System.Int16 Button, System.Int16 Shift, System.Int32 x, System.Int32 y)
        {
            if (m_MouseMoveDelegate != null) m_MouseMoveDelegate(Button, Shift, x, y);
        }

        public void MouseDown(System.Int16 Button, System.Int16 Shift, System.Int32 x, System.Int32 y)
        {
            if (m_MouseDownDelegate != null) m_MouseDownDelegate(Button, Shift, x, y);
        }

        /// <summary>
        /// KeyCode is passed by ref, so any change the handler makes to it is written back into this
        /// method's parameter.
        /// </summary>
        public void KeyUp(ref System.Int16 KeyCode, System.Int16 Shift)
        {
            if (m_KeyUpDelegate != null) m_KeyUpDelegate(ref KeyCode, Shift);
        }

        /// <summary>
        /// Any change the handler makes to KeyAscii is written back through the ref parameter.
        /// </summary>
        public void KeyPress(ref System.Int16 KeyAscii)
        {
            if (m_KeyPressDelegate != null) m_KeyPressDelegate(ref KeyAscii);
        }

        /// <summary>
        /// As with KeyUp, KeyCode is passed by ref, so a handler that changes it writes the new
        /// value back into this method's parameter, and Shift is passed by value.
        /// </summary>
        public void KeyDown(ref System.Int16 KeyCode, System.Int16 Shift)
        {
            if (m_KeyDownDelegate != null) m_KeyDownDelegate(ref KeyCode, Shift);
        }

        public void DblClick()
        {
            if (m_DblClickDelegate != null) m_DblClickDelegate();
        }

        public void Click()
        {
            if (m_ClickDelegate != null) m_ClickDelegate();
        }

        /// <summary>
        /// Both the button number and the state are forwarded unchanged; the helper does no range
        /// checking on either.
        /// </summary>
        public void ButtonClick(System.Int16 ButtonNo, System.Int16 state)
        {
            if (m_ButtonClickDelegate != null) m_ButtonClickDelegate(ButtonNo, state);
        }
        /// <summary>
        /// Internal, so code outside this assembly cannot create sinks; the provider's add methods
        /// create one per subscription.
        /// </summary>
        internal _DDBooleanEvents_SinkHelper()
        {
            // The cookie stays 0 until the provider copies the real value from Advise into it.
            m_dwCookie = 0;
m_LinkErrorDelegate = null;
m_LinkOpenDelegate = null;
m_LinkNotifyDelegate = null;
m_LinkCloseDelegate = null;
m_ReadyStateChangeDelegate = null;
m_MouseUpDelegate = null;
m_MouseMoveDelegate = null;
m_MouseDownDelegate = null;
m_KeyUpDelegate = null;
m_KeyPressDelegate = null;
m_KeyDownDelegate = null;
m_DblClickDelegate = null;
m_ClickDelegate = null;
m_ButtonClickDelegate = null;
        }
    }


    /// <summary>
    /// Manages subscriptions on a single connection point. All add and remove methods lock on this
    /// instance, so the lazy lookup, the helper list and the release of the connection point change
    /// only under that lock.
    /// </summary>
    internal sealed class _DDBooleanEvents_EventProvider : _DDBooleanEvents_Event, IDisposable
    {
        /// <summary>
        /// Set once by the constructor and used only in Init, to find the connection point.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds one helper per successful add, in subscription order; null before the first add
        /// and again after the last helper is removed.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null means not connected yet, or released after the last removal; each add method checks
        /// it and calls Init when it is null.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        /// <summary>
        /// Looks up the connection point for the events interface identified by the GUID below and
        /// starts an empty helper list. Callers hold the lock, and the list is reset only here, so
        /// after the connection point is released nothing from an old subscription survives into
        /// the next.
        /// </summary>
        void Init()
        {
            Guid eventsGuid = new System.Guid(new byte[]{0x13, 0x50, 0x2E, 0x11, 0xCE, 0x79, 0xD5, 0x11, 0xBB, 0x68, 0x00, 0x60, 0x97, 0x6F, 0xED, 0x15});
            // If the container does not support this interface, the call fails before the list is
            // created, and the add that called Init stops there.
            m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out m_ConnectionPoint);
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Each add connects a new sink even when the same handler was added before, so adding a
        /// handler twice leads to two calls per event and needs two removes.
        /// </summary>
        public void add_LinkError(_DDBooleanEvents_LinkErrorEventHandler handler)
        {
            lock(this)
            {
                if (m_ConnectionPoint == null)
                {
                    // Runs on the first add and again after the connection point has been
                    // released.
                    Init();
                }
_DDBooleanEvents_SinkHelper helper = new _DDBooleanEvents_SinkHelper();
int cookie = 0;
// Advise happens before the helper is stored; if it throws, the helper never reaches the list, so
// remove cannot find it.
m_ConnectionPoint.Advise(helper, out cookie);
helper.m_dwCookie = cookie;
// Combining null with the handler yields the handler itself, so the field holds exactly this
// handler; that is why the Equals test in remove can match it.
helper.m_LinkErrorDelegate = (_DDBooleanEvents_LinkErrorEventHandler) System.Delegate.Combine(helper.m_LinkErrorDelegate, handler);
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Removes at most one helper per call, the first match in list order. With no list,
        /// numListeners is 0 and the loop does not run; a handler that was never added is ignored.
        /// </summary>
        public void remove_LinkError(_DDBooleanEvents_LinkErrorEventHandler handler)
        {
            lock(this)
            {
                // Taken before any removal; the break below ensures the loop never reads an index
                // that RemoveAt has moved out of range.
                int numListeners = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < numListeners; i++)
                {
_DDBooleanEvents_SinkHelper helper = (_DDBooleanEvents_SinkHelper )m_aEventSinkHelpers[i];
// Delegate equality compares target and method, so a new delegate created from the same method on
// the same object still matches. Helpers for other events have this field null and are skipped.
if (null != helper.m_LinkErrorDelegate && helper.m_LinkErrorDelegate.Equals(handler))
{
    // Example: with three helpers and a match at i = 1, the entry is removed, its cookie is
    // unadvised, numListeners is 3 so the connection stays, and the break ends the loop.
    m_aEventSinkHelpers.RemoveAt(i);
    m_ConnectionPoint.Unadvise(helper.m_dwCookie);
// The count was taken before RemoveAt, so 1 means the list is now empty. The connection point is
// released and both fields are set to null, which makes the next add call Init again.
if (numListeners == 1)
{
        System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
        m_ConnectionPoint = null;
        m_aEventSinkHelpers = null;
}                    break;
                }
                }
            }
        }

        /// <summary>
        /// Same add pattern as for LinkError; the helper's LinkOpen field receives the handler.
        /// </summary>
        public void add_LinkOpen(_DDBooleanEvents_LinkOpenEventHandler handler)
        {
            lock(this)
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
_DDBooleanEvents_SinkHelper helper = new _DDBooleanEvents_SinkHelper();
int cookie = 0;
m_ConnectionPoint.Advise(helper, out cookie);
helper.m_dwCookie = cookie;
helper.m_LinkOpenDelegate = (_DDBooleanEvents_LinkOpenEventHandler) System.Delegate.Combine(helper.m_LinkOpenDelegate, handler);
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Same search as for LinkError, checking only the LinkOpen field of each helper.
        /// </summary>
        public void remove_LinkOpen(_DDBooleanEvents_LinkOpenEventHandler handler)
        {
            lock(this)
            {
                int numListeners = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < numListeners; i++)
                {
_DDBooleanEvents_SinkHelper helper = (_DDBooleanEvents_SinkHelper )m_aEventSinkHelpers[i];
if (null != helper.m_LinkOpenDelegate && helper.m_LinkOpenDelegate.Equals(handler))
{
    m_aEventSinkHelpers.RemoveAt(i);
    m_ConnectionPoint.Unadvise(helper.m_dwCookie);
if (numListeners == 1)
{
        System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
        m_ConnectionPoint = null;
        m_aEventSinkHelpers = null;
}                    break;
                }
                }
            }
        }

        /// <summary>
        /// Adds a LinkNotify handler; the shared connection point and list are created here if this
        /// is the first subscription of any kind.
        /// </summary>
        public void add_LinkNotify(_DDBooleanEvents_LinkNotifyEventHandler handler)
        {
            lock(this)
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
_DDBooleanEvents_SinkHelper helper = new _DDBooleanEvents_SinkHelper();
int cookie = 0;
m_ConnectionPoint.Advise(helper, out cookie);
helper.m_dwCookie = cookie;
helper.m_LinkNotifyDelegate = (_DDBooleanEvents_LinkNotifyEventHandler) System.Delegate.Combine(helper.m_LinkNotifyDelegate, handler);
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// The list is shared by all event kinds, so this loop also passes over helpers for other
        /// events until it finds a LinkNotify match.
        /// </summary>
        public void remove_LinkNotify(_DDBooleanEvents_LinkNotifyEventHandler handler)
        {
            lock(this)
            {
                int numListeners = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < numListeners; i++)
                {
_DDBooleanEvents_SinkHelper helper = (_DDBooleanEvents_SinkHelper )m_aEventSinkHelpers[i];
if (null != helper.m_LinkNotifyDelegate && helper.m_LinkNotifyDelegate.Equals(handler))
{
    m_aEventSinkHelpers.RemoveAt(i);
    m_ConnectionPoint.Unadvise(helper.m_dwCookie);
if (numListeners == 1)
{
        System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
        m_ConnectionPoint = null;
        m_aEventSinkHelpers = null;
}                    break;
                }
                }
            }
        }

        /// <summary>
        /// Each LinkClose subscription advises its own sink, so the source calls every sink in the
        /// list, and only those holding a LinkClose delegate act on this event.
        /// </summary>
        public void add_LinkClose(_DDBooleanEvents_LinkCloseEventHandler handler)
        {
            lock(this)
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
_DDBooleanEvents_SinkHelper helper = new _DDBooleanEvents_SinkHelper();
int cookie = 0;
m_ConnectionPoint.Advise(helper, out cookie);
helper.m_dwCookie = cookie;
helper.m_LinkCloseDelegate = (_DDBooleanEvents_LinkCloseEventHandler) System.Delegate.Combine(helper.m_LinkCloseDelegate, handler);
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// The connection is released only when this removal empties the whole list, not when the
        /// last LinkClose handler goes.
        /// </summary>
        public void remove_LinkClose(_DDBooleanEvents_LinkCloseEventHandler handler)
        {
            lock(this)
            {
                int numListeners = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < numListeners; i++)
                {
_DDBooleanEvents_SinkHelper helper = (_DDBooleanEvents_SinkHelper )m_aEventSinkHelpers[i];
if (null != helper.m_LinkCloseDelegate && helper.m_LinkCloseDelegate.Equals(handler))
{
    m_aEventSinkHelpers.RemoveAt(i);
    m_ConnectionPoint.Unadvise(helper.m_dwCookie);
if (numListeners == 1)
{
        System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
        m_ConnectionPoint = null;
        m_aEventSinkHelpers = null;
}                    break;
                }
                }
            }
        }

        /// <summary>
        /// Adds a ReadyStateChange handler with the same lazy Init, Advise and store sequence.
        /// </summary>
        public void add_ReadyStateChange(_DDBooleanEvents_ReadyStateChangeEventHandler handler)
        {
            lock(this)
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
_DDBooleanEvents_SinkHelper helper = new _DDBooleanEvents_SinkHelper();
int cookie = 0;
m_ConnectionPoint.Advise(helper, out cookie);
helper.m_dwCookie = cookie;
helper.m_ReadyStateChangeDelegate = (_DDBooleanEvents_ReadyStateChangeEventHandler) System.Delegate.Combine(helper.m_ReadyStateChangeDelegate, handler);
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Removes the first helper whose ReadyStateChange delegate equals the handler.
        /// </summary>
        public void remove_ReadyStateChange(_DDBooleanEvents_ReadyStateChangeEventHandler handler)
        {
            lock(this)
            {
                int numListeners = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < numListeners; i++)
                {
_DDBooleanEvents_SinkHelper helper = (_DDBooleanEvents_SinkHelper )m_aEventSinkHelpers[i];
if (null != helper.m_ReadyStateChangeDelegate && helper.m_ReadyStateChangeDelegate.Equals(handler))
{
    m_aEventSinkHelpers.RemoveAt(i);
    m_ConnectionPoint.Unadvise(helper.m_dwCookie);
if (numListeners == 1)
{
        System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
        m_ConnectionPoint = null;
        m_aEventSinkHelpers = null;
}                    break;
                }
                }
            }
        }

        /// <summary>
        /// Subscribes a MouseUp handler through a new, separately advised sink.
        /// </summary>
        public void add_MouseUp(_DDBooleanEvents_MouseUpEventHandler handler)
        {
            lock(this)
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
_DDBooleanEvents_SinkHelper helper = new _DDBooleanEvents_SinkHelper();
int cookie = 0;
m_ConnectionPoint.Advise(helper, out cookie);
helper.m_dwCookie = cookie;
helper.m_MouseUpDelegate = (_DDBooleanEvents_MouseUpEventHandler) System.Delegate.Combine(helper.m_MouseUpDelegate, handler);
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Stops after the first matching MouseUp helper, so duplicates remain subscribed until
        /// removed one call at a time.
        /// </summary>
        public void remove_MouseUp(_DDBooleanEvents_MouseUpEventHandler handler)
        {
            lock(this)
            {
                int numListeners = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < numListeners; i++)
                {
_DDBooleanEvents_SinkHelper helper = (_DDBooleanEvents_SinkHelper )m_aEventSinkHelpers[i];
if (null != helper.m_MouseUpDelegate && helper.m_MouseUpDelegate.Equals(handler))
{
    m_aEventSinkHelpers.RemoveAt(i);
    m_ConnectionPoint.Unadvise(helper.m_dwCookie);
if (numListeners == 1)
{
        System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
        m_ConnectionPoint = null;
        m_aEventSinkHelpers = null;
}                    break;
                }
                }
            }
        }

        /// <summary>
        /// MouseMove subscriptions follow the same per-handler sink pattern as the other events.
        /// </summary>
        public void add_MouseMove(_DDBooleanEvents_MouseMoveEventHandler handler)
        {
            lock(this)
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
_DDBooleanEvents_SinkHelper helper = new _DDBooleanEvents_SinkHelper();
int cookie = 0;
m_ConnectionPoint.Advise(helper, out cookie);
helper.m_dwCookie = cookie;
helper.m_MouseMoveDelegate = (_DDBooleanEvents_MouseMoveEventHandler) System.Delegate.Combine(helper.m_MouseMoveDelegate, handler);
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Matching is by delegate equality on the MouseMove field only.
        /// </summary>
        public void remove_MouseMove(_DDBooleanEvents_MouseMoveEventHandler handler)
        {
            lock(this)
            {
                int numListeners = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < numListeners; i++)
                {
_DDBooleanEvents_SinkHelper helper = (_DDBooleanEvents_SinkHelper )m_aEventSinkHelpers[i];
if (null != helper.m_MouseMoveDelegate && helper.m_MouseMoveDelegate.Equals(handler))
{
    m_aEventSinkHelpers.RemoveAt(i);
    m_ConnectionPoint.Unadvise(helper.m_dwCookie);
if (numListeners == 1)
{
        System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
        m_ConnectionPoint = null;
        m_aEventSinkHelpers = null;
}                    break;
                }
                }
            }
        }

        /// <summary>
        /// Adds a MouseDown handler under the lock, connecting the point first if needed.
        /// </summary>
        public void add_MouseDown(_DDBooleanEvents_MouseDownEventHandler handler)
        {
            lock(this)
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
_DDBooleanEvents_SinkHelper helper = new _DDBooleanEvents_SinkHelper();
int cookie = 0;
m_ConnectionPoint.Advise(helper, out cookie);
helper.m_dwCookie = cookie;
helper.m_MouseDownDelegate = (_DDBooleanEvents_MouseDownEventHandler) System.Delegate.Combine(helper.m_MouseDownDelegate, handler);
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// With an empty or released list, this returns without touching the connection point.
        /// </summary>
        public void remove_MouseDown(_DDBooleanEvents_MouseDownEventHandler handler)
        {
            lock(this)
            {
                int numListeners = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < numListeners; i++)
                {
_DDBooleanEvents_SinkHelper helper = (_DDBooleanEvents_SinkHelper )m_aEventSinkHelpers[i];
if (null != helper.m_MouseDownDelegate && helper.m_MouseDownDelegate.Equals(handler))
{
    m_aEventSinkHelpers.RemoveAt(i);
    m_ConnectionPoint.Unadvise(helper.m_dwCookie);
if (numListeners == 1)
{
        System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
        m_ConnectionPoint = null;
        m_aEventSinkHelpers = null;
}                    break;
                }
                }
            }
        }

        /// <summary>
        /// The KeyUp handler is stored as is; its ref KeyCode parameter is handled by the sink
        /// helper's forwarding method.
        /// </summary>
        public void add_KeyUp(_DDBooleanEvents_KeyUpEventHandler handler)
        {
            lock(this)
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
_DDBooleanEvents_SinkHelper helper = new _DDBooleanEvents_SinkHelper();
int cookie = 0;
m_ConnectionPoint.Advise(helper, out cookie);
helper.m_dwCookie = cookie;
helper.m_KeyUpDelegate = (_DDBooleanEvents_KeyUpEventHandler) System.Delegate.Combine(helper.m_KeyUpDelegate, handler);
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Unadvises the cookie of the first helper holding an equal KeyUp delegate.
        /// </summary>
        public void remove_KeyUp(_DDBooleanEvents_KeyUpEventHandler handler)
        {
            lock(this)
            {
                int numListeners = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < numListeners; i++)
                {
_DDBooleanEvents_SinkHelper helper = (_DDBooleanEvents_SinkHelper )m_aEventSinkHelpers[i];
if (null != helper.m_KeyUpDelegate && helper.m_KeyUpDelegate.Equals(handler))
{
    m_aEventSinkHelpers.RemoveAt(i);
    m_ConnectionPoint.Unadvise(helper.m_dwCookie);
if (numListeners == 1)
{
        System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
        m_ConnectionPoint = null;
        m_aEventSinkHelpers = null;
}                    break;
                }
                }
            }
        }

        /// <summary>
        /// Adds a KeyPress handler; each call creates a new sink and cookie.
        /// </summary>
        public void add_KeyPress(_DDBooleanEvents_KeyPressEventHandler handler)
        {
            lock(this)
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
_DDBooleanEvents_SinkHelper helper = new _DDBooleanEvents_SinkHelper();
int cookie = 0;
m_ConnectionPoint.Advise(helper, out cookie);
helper.m_dwCookie = cookie;
helper.m_KeyPressDelegate = (_DDBooleanEvents_KeyPressEventHandler) System.Delegate.Combine(helper.m_KeyPressDelegate, handler);
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Removes one KeyPress subscription and releases the connection when the list becomes
        /// empty.
        /// </summary>
        public void remove_KeyPress(_DDBooleanEvents_KeyPressEventHandler handler)
        {
            lock(this)
            {
                int numListeners = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < numListeners; i++)
                {
_DDBooleanEvents_SinkHelper helper = (_DDBooleanEvents_SinkHelper )m_aEventSinkHelpers[i];
if (null != helper.m_KeyPressDelegate && helper.m_KeyPressDelegate.Equals(handler))
{
    m_aEventSinkHelpers.RemoveAt(i);
    m_ConnectionPoint.Unadvise(helper.m_dwCookie);
if (numListeners == 1)
{
        System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
        m_ConnectionPoint = null;
        m_aEventSinkHelpers = null;
}                    break;
                }
                }
            }
        }

        /// <summary>
        /// Adds a KeyDown handler in the same way as the other key events.
        /// </summary>
        public void add_KeyDown(_DDBooleanEvents_KeyDownEventHandler handler)
        {
            lock(this)
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
_DDBooleanEvents_SinkHelper helper = new _DDBooleanEvents_SinkHelper();
int cookie = 0;
m_ConnectionPoint.Advise(helper, out cookie);
helper.m_dwCookie = cookie;
helper.m_KeyDownDelegate = (_DDBooleanEvents_KeyDownEventHandler) System.Delegate.Combine(helper.m_KeyDownDelegate, handler);
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Finds and drops the first KeyDown helper matching the handler.
        /// </summary>
        public void remove_KeyDown(_DDBooleanEvents_KeyDownEventHandler handler)
        {
            lock(this)
            {
                int numListeners = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < numListeners; i++)
                {
_DDBooleanEvents_SinkHelper helper = (_DDBooleanEvents_SinkHelper )m_aEventSinkHelpers[i];
if (null != helper.m_KeyDownDelegate && helper.m_KeyDownDelegate.Equals(handler))
{
    m_aEventSinkHelpers.RemoveAt(i);
    m_ConnectionPoint.Unadvise(helper.m_dwCookie);
if (numListeners == 1)
{
        System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
        m_ConnectionPoint = null;
        m_aEventSinkHelpers = null;
}                    break;
                }
                }
            }
        }

        /// <summary>
        /// Adds a DblClick handler through its own advised sink.
        /// </summary>
        public void add_DblClick(_DDBooleanEvents_DblClickEventHandler handler)
        {
            lock(this)
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
_DDBooleanEvents_SinkHelper helper = new _DDBooleanEvents_SinkHelper();
int cookie = 0;
m_ConnectionPoint.Advise(helper, out cookie);
helper.m_dwCookie = cookie;
helper.m_DblClickDelegate = (_DDBooleanEvents_DblClickEventHandler) System.Delegate.Combine(helper.m_DblClickDelegate, handler);
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Removes one matching DblClick helper.
        /// </summary>
        public void remove_DblClick(_DDBooleanEvents_DblClickEventHandler handler)
        {
            lock(this)
            {
                int numListeners = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < numListeners; i++)
                {
_DDBooleanEvents_SinkHelper helper = (_DDBooleanEvents_SinkHelper )m_aEventSinkHelpers[i];
if (null != helper.m_DblClickDelegate && helper.m_DblClickDelegate.Equals(handler))
{
    m_aEventSinkHelpers.RemoveAt(i);
    m_ConnectionPoint.Unadvise(helper.m_dwCookie);
if (numListeners == 1)
{
        System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
        m_ConnectionPoint = null;
        m_aEventSinkHelpers = null;
}                    break;
                }
                }
            }
        }

        /// <summary>
        /// Adds a Click handler; separate from DblClick, so each needs its own subscription.
        /// </summary>
        public void add_Click(_DDBooleanEvents_ClickEventHandler handler)
        {
            lock(this)
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
_DDBooleanEvents_SinkHelper helper = new _DDBooleanEvents_SinkHelper();
int cookie = 0;
m_ConnectionPoint.Advise(helper, out cookie);
helper.m_dwCookie = cookie;
helper.m_ClickDelegate = (_DDBooleanEvents_ClickEventHandler) System.Delegate.Combine(helper.m_ClickDelegate, handler);
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Removes the first helper whose Click delegate equals the handler.
        /// </summary>
        public void remove_Click(_DDBooleanEvents_ClickEventHandler handler)
        {
            lock(this)
            {
                int numListeners = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < numListeners; i++)
                {
_DDBooleanEvents_SinkHelper helper = (_DDBooleanEvents_SinkHelper )m_aEventSinkHelpers[i];
if (null != helper.m_ClickDelegate && helper.m_ClickDelegate.Equals(handler))
{
    m_aEventSinkHelpers.RemoveAt(i);
    m_ConnectionPoint.Unadvise(helper.m_dwCookie);
if (numListeners == 1)
{
        System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
        m_ConnectionPoint = null;
        m_aEventSinkHelpers = null;
}                    break;
                }
                }
            }
        }

        /// <summary>
        /// Adds a ButtonClick handler; the sink forwards the button number and state unchanged.
        /// </summary>
        public void add_ButtonClick(_DDBooleanEvents_ButtonClickEventHandler handler)
        {
            lock(this)
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
_DDBooleanEvents_SinkHelper helper = new _DDBooleanEvents_SinkHelper();
int cookie = 0;
m_ConnectionPoint.Advise(helper, out cookie);
helper.m_dwCookie = cookie;
helper.m_ButtonClickDelegate = (_DDBooleanEvents_ButtonClickEventHandler) System.Delegate.Combine(helper.m_ButtonClickDelegate, handler);
                m_aEventSinkHelpers.Add(helper);
            }
        }

        /// <summary>
        /// Last remove method; the same release-on-empty rule applies here as in all the others.
        /// </summary>
        public void remove_ButtonClick(_DDBooleanEvents_ButtonClickEventHandler handler)
        {
            lock(this)
            {
                int numListeners = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < numListeners; i++)
                {
_DDBooleanEvents_SinkHelper helper = (_DDBooleanEvents_SinkHelper )m_aEventSinkHelpers[i];
if (null != helper.m_ButtonClickDelegate && helper.m_ButtonClickDelegate.Equals(handler))
{
    m_aEventSinkHelpers.RemoveAt(i);
    m_ConnectionPoint.Unadvise(helper.m_dwCookie);
if (numListeners == 1)
{
        System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
        m_ConnectionPoint = null;
        m_aEventSinkHelpers = null;
}                    break;
                }
                }
            }
        }

        /// <summary>
        /// Only casts and stores the container; no connection is made until the first add. The cast
        /// throws if the object does not implement the container interface.
        /// </summary>
        public _DDBooleanEvents_EventProvider(System.Object container)
        {
            m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer) container;
        }

        #region IDisposable Members

        /// <summary>
        /// Does not unadvise or release anything itself; it runs Finalize through reflection and
        /// then turns off later finalization.
        /// </summary>
        public void Dispose()
        {
            // The MethodInfo comes from object but is invoked on this instance, so the call is
            // dispatched to the Finalize override this object has, if any.
            typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
            // Keeps the runtime from calling the finalizer again after Dispose.
            GC.SuppressFinalize(this);
        }
        #endregion
    }
    #endregion

    #region _DDLEDMeterEvents Proxy
    /// <summary>
    /// Sink for the LED meter events interface, covering only its four link events and built in the
    /// same way as the boolean sink above.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _DDLEDMeterEvents_SinkHelper : _DDLEDMeterEvents
    {
        /// <summary>
        /// As in the boolean sink, each field is null unless a subscription sets it, and a null
        /// field turns the matching incoming call into a no-op.
        /// </summary>
        public _DDLEDMeterEvents_LinkOpenEventHandler m_LinkOpenDelegate;
        public _DDLEDMeterEvents_LinkNotifyEventHandler m_LinkNotifyDelegate;
        public _DDLEDMeterEvents_LinkErrorEventHandler m_LinkErrorDelegate;
        public _DDLEDMeterEvents_LinkCloseEventHandler m_LinkCloseDelegate;
        /// <summary>
        /// Holds the Advise cookie for this sink once a caller assigns it.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Cancel is passed by value, so changes made by the handler are not returned to the
        /// caller.
        /// </summary>
        public void LinkOpen(System.Int16 Cancel)
        {
            if (m_LinkOpenDelegate != null) m_LinkOpenDelegate(Cancel);
        }

        public void LinkNotify()
        {
            if (m_LinkNotifyDelegate != null) m_LinkNotifyDelegate();
        }

        /// <summary>
        /// The link error code is forwarded unchanged to the subscribed delegate, if there is one.
        /// </summary>
        public void LinkError(System.Int16 linkerr)
        {
            if (m_LinkErrorDelegate != null) m_LinkErrorDelegate(linkerr);
        }

        public void LinkClose()
        {
            if (m_LinkCloseDelegate != null) m_LinkCloseDelegate();
        }
        /// <summary>
        /// Internal, so only code in this assembly can create these sinks.
        /// </summary>
        internal _DDLEDMeterEvents_SinkHelper()
        {
            // The cookie stays 0 until the real value from Advise is stored.
            m_dwCookie = 0;
m_LinkOpenDelegate = null;
m_LinkNotifyDelegate = null;
m_LinkErrorDelegate = null;
m_LinkCloseDelegate = null;
        }
    }
    #endregion
}
