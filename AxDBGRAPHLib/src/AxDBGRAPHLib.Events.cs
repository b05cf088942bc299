// The .NET-side event delegates, event classes and multicasters that the graph wrappers use,
// written like AxDXYGraphEventMulticaster and the XYGraph event classes.
namespace AxDBGRAPHLib
{
    using System;

    /// <summary>
    /// Each delegate pairs the sender with one mutable args object. AxDGraph declares its
    /// MouseUpEvent, KeyDownEvent and similar events with these _DDGraphEvents types, and the same
    /// six shapes repeat for the XY and Inten graphs below.
    /// </summary>
    public delegate void _DDGraphEvents_MouseUpEventHandler(object sender, _DDGraphEvents_MouseUpEvent e);
    public delegate void _DDGraphEvents_MouseMoveEventHandler(object sender, _DDGraphEvents_MouseMoveEvent e);
    public delegate void _DDGraphEvents_MouseDownEventHandler(object sender, _DDGraphEvents_MouseDownEvent e);
    public delegate void _DDGraphEvents_KeyUpEventHandler(object sender, _DDGraphEvents_KeyUpEvent e);
    public delegate void _DDGraphEvents_KeyPressEventHandler(object sender, _DDGraphEvents_KeyPressEvent e);
    public delegate void _DDGraphEvents_KeyDownEventHandler(object sender, _DDGraphEvents_KeyDownEvent e);
    public delegate void _DDXYGraphEvents_MouseUpEventHandler(object sender, _DDXYGraphEvents_MouseUpEvent e);
    public delegate void _DDXYGraphEvents_MouseMoveEventHandler(object sender, _DDXYGraphEvents_MouseMoveEvent e);
    public delegate void _DDXYGraphEvents_MouseDownEventHandler(object sender, _DDXYGraphEvents_MouseDownEvent e);
    public delegate void _DDXYGraphEvents_KeyUpEventHandler(object sender, _DDXYGraphEvents_KeyUpEvent e);
    public delegate void _DDXYGraphEvents_KeyPressEventHandler(object sender, _DDXYGraphEvents_KeyPressEvent e);
    public delegate void _DDXYGraphEvents_KeyDownEventHandler(object sender, _DDXYGraphEvents_KeyDownEvent e);
    public delegate void _DDIntenGraphEvents_MouseUpEventHandler(object sender, _DDIntenGraphEvents_MouseUpEvent e);
    public delegate void _DDIntenGraphEvents_MouseMoveEventHandler(object sender, _DDIntenGraphEvents_MouseMoveEvent e);
    public delegate void _DDIntenGraphEvents_MouseDownEventHandler(object sender, _DDIntenGraphEvents_MouseDownEvent e);
    public delegate void _DDIntenGraphEvents_KeyUpEventHandler(object sender, _DDIntenGraphEvents_KeyUpEvent e);
    public delegate void _DDIntenGraphEvents_KeyPressEventHandler(object sender, _DDIntenGraphEvents_KeyPressEvent e);
    public delegate void _DDIntenGraphEvents_KeyDownEventHandler(object sender, _DDIntenGraphEvents_KeyDownEvent e);

    /// <summary>
    /// A plain class with public fields, not an EventArgs subclass, and the constructor copies the
    /// four COM arguments as given. Mouse events are one-way, because the multicaster never reads
    /// these fields after raising. A handler that changes x or y therefore has no effect on the
    /// control.
    /// </summary>
    public class _DDGraphEvents_MouseUpEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;
        public _DDGraphEvents_MouseUpEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    /// <summary>
    /// Same fields and one-way flow as the mouse-up class, built anew for every MouseMove callback.
    /// </summary>
    public class _DDGraphEvents_MouseMoveEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;
        public _DDGraphEvents_MouseMoveEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class _DDGraphEvents_MouseDownEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;
        public _DDGraphEvents_MouseDownEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    /// <summary>
    /// keyCode is read back after the handlers run, so a handler can replace the key the control
    /// receives. shift is passed to handlers but never copied back.
    /// </summary>
    public class _DDGraphEvents_KeyUpEvent
    {
        public short keyCode;
        public short shift;
        public _DDGraphEvents_KeyUpEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    public class _DDGraphEvents_KeyDownEvent
    {
        public short keyCode;
        public short shift;
        public _DDGraphEvents_KeyDownEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    /// <summary>
    /// keyAscii is the only field and is copied back the same way. If a handler changes it from 65
    /// to 97, the control's ref argument ends as 97.
    /// </summary>
    public class _DDGraphEvents_KeyPressEvent
    {
        public short keyAscii;
        public _DDGraphEvents_KeyPressEvent(short keyAscii)
        {
            this.keyAscii = keyAscii;
        }
    }

    /// <summary>
    /// Receives the control's _DDGraphEvents callbacks as the COM sink. AxDGraph.CreateSink builds
    /// it with the wrapper as parent and connects it through a ConnectionPointCookie. Each callback
    /// then builds an args object and calls the matching internal RaiseOn method, so handlers
    /// always get the wrapper as sender, never the native object.
    /// </summary>
    public class AxDGraphEventMulticaster : DBGRAPHLib._DDGraphEvents
    {
        /// <summary>
        /// Set once by the constructor and used by every callback. It is the only state the class
        /// holds.
        /// </summary>
        private AxDGraph parent;

        public AxDGraphEventMulticaster(AxDGraph parent)
        {
            this.parent = parent;
        }

        public virtual void ReadyStateChange()
        {
            parent.RaiseOnReadyStateChange(parent, new EventArgs());
        }

        public virtual void MouseUp(short button, short shift, int x, int y)
        {
            parent.RaiseOnMouseUpEvent(parent, new _DDGraphEvents_MouseUpEvent(button, shift, x, y));
        }

        public virtual void MouseMove(short button, short shift, int x, int y)
        {
            parent.RaiseOnMouseMoveEvent(parent, new _DDGraphEvents_MouseMoveEvent(button, shift, x, y));
        }

        public virtual void MouseDown(short button, short shift, int x, int y)
        {
            parent.RaiseOnMouseDownEvent(parent, new _DDGraphEvents_MouseDownEvent(button, shift, x, y));
        }

        /// <summary>
        /// The order matters: build the args, raise, then copy keyCode back into the ref parameter.
        /// Without the last step a handler's change would be lost. With no handler attached,
        /// RaiseOn does nothing and the same value is written back.
        /// </summary>
        public virtual void KeyUp(ref short keyCode, short shift)
        {
            _DDGraphEvents_KeyUpEvent e = new _DDGraphEvents_KeyUpEvent(keyCode, shift);
            parent.RaiseOnKeyUpEvent(parent, e);
            keyCode = e.keyCode;
        }

        public virtual void KeyDown(ref short keyCode, short shift)
        {
            _DDGraphEvents_KeyDownEvent e = new _DDGraphEvents_KeyDownEvent(keyCode, shift);
            parent.RaiseOnKeyDownEvent(parent, e);
            keyCode = e.keyCode;
        }

        public virtual void KeyPress(ref short keyAscii)
        {
            _DDGraphEvents_KeyPressEvent e = new _DDGraphEvents_KeyPressEvent(keyAscii);
            parent.RaiseOnKeyPressEvent(parent, e);
            keyAscii = e.keyAscii;
        }

        public virtual void DblClick()
        {
            parent.RaiseOnDblClick(parent, new EventArgs());
        }

        /// <summary>
        /// Raises the wrapper's ClickEvent, not Control.Click, while DblClick maps to the event
        /// named DblClick.
        /// </summary>
        public virtual void Click()
        {
            parent.RaiseOnClickEvent(parent, new EventArgs());
        }
    }

    /// <summary>
    /// Same forwarding shape as AxDGraphEventMulticaster, but it implements _DDIntenGraphEvents,
    /// holds an AxDIntenGraph parent and builds the _DDIntenGraphEvents args classes. The RaiseOn
    /// method names it calls match those on AxDGraph.
    /// </summary>
    public class AxDIntenGraphEventMulticaster : DBGRAPHLib._DDIntenGraphEvents
    {
        private AxDIntenGraph parent;

        public AxDIntenGraphEventMulticaster(AxDIntenGraph parent)
        {
            this.parent = parent;
        }

        public virtual void ReadyStateChange()
        {
            parent.RaiseOnReadyStateChange(parent, new EventArgs());
        }

        public virtual void MouseUp(short button, short shift, int x, int y)
        {
            parent.RaiseOnMouseUpEvent(parent, new _DDIntenGraphEvents_MouseUpEvent(button, shift, x, y));
        }

        public virtual void MouseMove(short button, short shift, int x, int y)
        {
            parent.RaiseOnMouseMoveEvent(parent, new _DDIntenGraphEvents_MouseMoveEvent(button, shift, x, y));
        }

        public virtual void MouseDown(short button, short shift, int x, int y)
        {
            parent.RaiseOnMouseDownEvent(parent, new _DDIntenGraphEvents_MouseDownEvent(button, shift, x, y));
        }

        /// <summary>
        /// keyCode gets the same raise-then-copy-back step as in the DGraph multicaster, so
        /// handlers on the Inten wrapper can change the key too.
        /// </summary>
        public virtual void KeyUp(ref short keyCode, short shift)
        {
            _DDIntenGraphEvents_KeyUpEvent e = new _DDIntenGraphEvents_KeyUpEvent(keyCode, shift);
            parent.RaiseOnKeyUpEvent(parent, e);
            keyCode = e.keyCode;
        }

        public virtual void KeyDown(ref short keyCode, short shift)
        {
            _DDIntenGraphEvents_KeyDownEvent e = new _DDIntenGraphEvents_KeyDownEvent(keyCode, shift);
            parent.RaiseOnKeyDownEvent(parent, e);
            keyCode = e.keyCode;
        }

        /// <summary>
        /// keyAscii is written back after raising, just like keyCode in KeyUp and KeyDown.
        /// </summary>
        public virtual void KeyPress(ref short keyAscii)
        {
            _DDIntenGraphEvents_KeyPressEvent e = new _DDIntenGraphEvents_KeyPressEvent(keyAscii);
            parent.RaiseOnKeyPressEvent(parent, e);
            keyAscii = e.keyAscii;
        }

        public virtual void DblClick()
        {
            parent.RaiseOnDblClick(parent, new EventArgs());
        }

        public virtual void Click()
        {
            parent.RaiseOnClickEvent(parent, new EventArgs());
        }
    }
}
