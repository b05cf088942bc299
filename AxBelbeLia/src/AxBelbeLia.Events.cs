// The event classes and multicasters of the knob and slide wrappers,
// written like AxDBooleanEventMulticaster.cs.
namespace AxBelbeLia
{
    using System;

    /// <summary>
    /// Carries the arguments of a link-open notification from the knob control as public fields.
    /// The constructor copies both values and checks neither.
    /// </summary>
    public class _DDKnobEvents_LinkOpenEvent
    {
        public short ptrIndex;
        public short cancel;
        public _DDKnobEvents_LinkOpenEvent(short ptrIndex, short cancel)
        {
            this.ptrIndex = ptrIndex;
            this.cancel = cancel;
        }
    }

    /// <summary>
    /// Holds the pointer index of a link-notify event. The knob multicaster creates a new instance
    /// on each call, so handlers never share one.
    /// </summary>
    public class _DDKnobEvents_LinkNotifyEvent
    {
        public short ptrIndex;
        public _DDKnobEvents_LinkNotifyEvent(short ptrIndex)
        {
            this.ptrIndex = ptrIndex;
        }
    }

    /// <summary>
    /// The link error code arrives as a short and is stored untouched, so its meaning is whatever
    /// the control assigns to it.
    /// </summary>
    public class _DDKnobEvents_LinkErrorEvent
    {
        public short ptrIndex;
        public short linkerr;
        public _DDKnobEvents_LinkErrorEvent(short ptrIndex, short linkerr)
        {
            this.ptrIndex = ptrIndex;
            this.linkerr = linkerr;
        }
    }

    public class _DDKnobEvents_LinkCloseEvent
    {
        public short ptrIndex;
        public _DDKnobEvents_LinkCloseEvent(short ptrIndex)
        {
            this.ptrIndex = ptrIndex;
        }
    }

    /// <summary>
    /// Pairs a pointer number with its new value. The value is an object passed on from COM as it
    /// came, so handlers must check its runtime type before they cast it.
    /// </summary>
    public class _DDKnobEvents_ChangeEvent
    {
        public short pointerNo;
        public object value;
        public _DDKnobEvents_ChangeEvent(short pointerNo, object value)
        {
            this.pointerNo = pointerNo;
            this.value = value;
        }
    }

    /// <summary>
    /// Button and shift are shorts and x and y are ints. They are copied from the control's event
    /// as given, with no conversion to WinForms types such as MouseButtons or Keys.
    /// </summary>
    public class _DDKnobEvents_MouseUpEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;
        public _DDKnobEvents_MouseUpEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class _DDKnobEvents_MouseMoveEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;
        public _DDKnobEvents_MouseMoveEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class _DDKnobEvents_MouseDownEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;
        public _DDKnobEvents_MouseDownEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    /// <summary>
    /// The fields are public and writable. For the key events the multicaster reads keyCode back
    /// after the handlers run, so a handler can replace the key code that the control gets back.
    /// </summary>
    public class _DDKnobEvents_KeyUpEvent
    {
        public short keyCode;
        public short shift;
        public _DDKnobEvents_KeyUpEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    /// <summary>
    /// keyAscii is read back in the same way once the handlers return. A handler that assigns it
    /// changes the character passed back to the control.
    /// </summary>
    public class _DDKnobEvents_KeyPressEvent
    {
        public short keyAscii;
        public _DDKnobEvents_KeyPressEvent(short keyAscii)
        {
            this.keyAscii = keyAscii;
        }
    }

    public class _DDKnobEvents_KeyDownEvent
    {
        public short keyCode;
        public short shift;
        public _DDKnobEvents_KeyDownEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    /// <summary>
    /// Receives the knob control's events through the _DDKnobEvents interface. Each event becomes a
    /// call on a raise helper of the parent wrapper, with the parent as sender. Every method
    /// dereferences parent without a check, so the multicaster must be built with a non-null
    /// parent.
    /// </summary>
    public class AxDKnobEventMulticaster : BelbeLia._DDKnobEvents
    {
        /// <summary>
        /// This is assigned only in the constructor, so every event this object receives is routed
        /// to that one wrapper.
        /// </summary>
        private AxDKnob parent;

        public AxDKnobEventMulticaster(AxDKnob parent)
        {
            this.parent = parent;
        }

        /// <summary>
        /// The pointer number and value are wrapped in a new event object. Nothing is returned to
        /// the control.
        /// </summary>
        public virtual void Change(short PointerNo, object Value)
        {
            parent.RaiseOnChange(parent, new _DDKnobEvents_ChangeEvent(PointerNo, Value));
        }

        /// <summary>
        /// Events that carry no data get a new EventArgs on each call.
        /// </summary>
        public virtual void Click()
        {
            parent.RaiseOnClickEvent(parent, new EventArgs());
        }

        public virtual void DblClick()
        {
            parent.RaiseOnDblClick(parent, new EventArgs());
        }

        /// <summary>
        /// KeyCode is a ref parameter. The event object is built from its current value, the
        /// handlers run, and then e.keyCode is written back. For example, if a handler sets
        /// e.keyCode to 0, the control sees 0 after the call. Shift is passed by value, so a change
        /// to e.shift is not returned.
        /// </summary>
        public virtual void KeyUp(ref short KeyCode, short Shift)
        {
            _DDKnobEvents_KeyUpEvent e = new _DDKnobEvents_KeyUpEvent(KeyCode, Shift);
            parent.RaiseOnKeyUpEvent(parent, e);
            KeyCode = e.keyCode;
        }

        /// <summary>
        /// This uses the same write-back as KeyUp: only the key code goes back to the control.
        /// </summary>
        public virtual void KeyDown(ref short KeyCode, short Shift)
        {
            _DDKnobEvents_KeyDownEvent e = new _DDKnobEvents_KeyDownEvent(KeyCode, Shift);
            parent.RaiseOnKeyDownEvent(parent, e);
            KeyCode = e.keyCode;
        }

        /// <summary>
        /// The character code makes a round trip through the event object, so handlers can alter it
        /// in place.
        /// </summary>
        public virtual void KeyPress(ref short KeyAscii)
        {
            _DDKnobEvents_KeyPressEvent e = new _DDKnobEvents_KeyPressEvent(KeyAscii);
            parent.RaiseOnKeyPressEvent(parent, e);
            KeyAscii = e.keyAscii;
        }

        /// <summary>
        /// Button state and coordinates are forwarded exactly as the control reports them.
        /// MouseMove and MouseUp below do the same.
        /// </summary>
        public virtual void MouseDown(short Button, short Shift, int x, int y)
        {
            parent.RaiseOnMouseDownEvent(parent, new _DDKnobEvents_MouseDownEvent(Button, Shift, x, y));
        }

        public virtual void MouseMove(short Button, short Shift, int x, int y)
        {
            parent.RaiseOnMouseMoveEvent(parent, new _DDKnobEvents_MouseMoveEvent(Button, Shift, x, y));
        }

        public virtual void MouseUp(short Button, short Shift, int x, int y)
        {
            parent.RaiseOnMouseUpEvent(parent, new _DDKnobEvents_MouseUpEvent(Button, Shift, x, y));
        }

        public virtual void ReadyStateChange()
        {
            parent.RaiseOnReadyStateChange(parent, new EventArgs());
        }

        /// <summary>
        /// The link events pass the pointer index inside a typed event object, and close and notify
        /// do this too.
        /// </summary>
        public virtual void LinkClose(short ptrIndex)
        {
            parent.RaiseOnLinkClose(parent, new _DDKnobEvents_LinkCloseEvent(ptrIndex));
        }

        public virtual void LinkNotify(short ptrIndex)
        {
            parent.RaiseOnLinkNotify(parent, new _DDKnobEvents_LinkNotifyEvent(ptrIndex));
        }

        /// <summary>
        /// The pointer index and cancel flag are copied into a new event object before the parent
        /// raises it.
        /// </summary>
        public virtual void LinkOpen(short ptrIndex, short Cancel)
        {
            parent.RaiseOnLinkOpen(parent, new _DDKnobEvents_LinkOpenEvent(ptrIndex, Cancel));
        }

        public virtual void LinkError(short ptrIndex, short linkerr)
        {
            parent.RaiseOnLinkError(parent, new _DDKnobEvents_LinkErrorEvent(ptrIndex, linkerr));
        }
    }

    /// <summary>
    /// The slide event classes mirror the knob ones field for field, but they are separate types.
    /// </summary>
    public class _DDSlideEvents_LinkOpenEvent
    {
        public short ptrIndex;
        public short cancel;
        public _DDSlideEvents_LinkOpenEvent(short ptrIndex, short cancel)
        {
            this.ptrIndex = ptrIndex;
            this.cancel = cancel;
        }
    }

    public class _DDSlideEvents_LinkNotifyEvent
    {
        public short ptrIndex;
        public _DDSlideEvents_LinkNotifyEvent(short ptrIndex)
        {
            this.ptrIndex = ptrIndex;
        }
    }

    public class _DDSlideEvents_LinkErrorEvent
    {
        public short ptrIndex;
        public short linkerr;
        public _DDSlideEvents_LinkErrorEvent(short ptrIndex, short linkerr)
        {
            this.ptrIndex = ptrIndex;
            this.linkerr = linkerr;
        }
    }

    public class _DDSlideEvents_LinkCloseEvent
    {
        public short ptrIndex;
        public _DDSlideEvents_LinkCloseEvent(short ptrIndex)
        {
            this.ptrIndex = ptrIndex;
        }
    }

    /// <summary>
    /// As with the knob version, the value is kept as an object and is not converted.
    /// </summary>
    public class _DDSlideEvents_ChangeEvent
    {
        public short pointerNo;
        public object value;
        public _DDSlideEvents_ChangeEvent(short pointerNo, object value)
        {
            this.pointerNo = pointerNo;
            this.value = value;
        }
    }

    public class _DDSlideEvents_MouseUpEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;
        public _DDSlideEvents_MouseUpEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class _DDSlideEvents_MouseMoveEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;
        public _DDSlideEvents_MouseMoveEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class _DDSlideEvents_MouseDownEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;
        public _DDSlideEvents_MouseDownEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class _DDSlideEvents_KeyUpEvent
    {
        public short keyCode;
        public short shift;
        public _DDSlideEvents_KeyUpEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    public class _DDSlideEvents_KeyPressEvent
    {
        public short keyAscii;
        public _DDSlideEvents_KeyPressEvent(short keyAscii)
        {
            this.keyAscii = keyAscii;
        }
    }

    public class _DDSlideEvents_KeyDownEvent
    {
        public short keyCode;
        public short shift;
        public _DDSlideEvents_KeyDownEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    /// <summary>
    /// Does for the slide wrapper what the knob multicaster does for the knob. Each _DDSlideEvents
    /// method it implements builds an event object or EventArgs and forwards it to a raise helper
    /// on AxDSlide, with that wrapper as sender.
    /// </summary>
    public class AxDSlideEventMulticaster : BelbeLia._DDSlideEvents
    {
        /// <summary>
        /// This is set only in the constructor and is dereferenced without a null check by every
        /// method that forwards an event.
        /// </summary>
        private AxDSlide parent;

        public AxDSlideEventMulticaster(AxDSlide parent)
        {
            this.parent = parent;
        }

        /// <summary>
        /// The pointer number and its object value are forwarded unchanged.
        /// </summary>
        public virtual void Change(short PointerNo, object Value)
        {
            parent.RaiseOnChange(parent, new _DDSlideEvents_ChangeEvent(PointerNo, Value));
        }

        public virtual void Click()
        {
            parent.RaiseOnClickEvent(parent, new EventArgs());
        }

        public virtual void DblClick()
        {
        }

        /// <summary>
        /// KeyCode is written back from e.keyCode after the handlers run, as in the knob version.
        /// Changes to shift are not returned.
        /// </summary>
        public virtual void KeyUp(ref short KeyCode, short Shift)
        {
            _DDSlideEvents_KeyUpEvent e = new _DDSlideEvents_KeyUpEvent(KeyCode, Shift);
            parent.RaiseOnKeyUpEvent(parent, e);
            KeyCode = e.keyCode;
        }

        /// <summary>
        /// KeyDown follows the same pattern: only the key code goes back to the control.
        /// </summary>
        public virtual void KeyDown(ref short KeyCode, short Shift)
        {
            _DDSlideEvents_KeyDownEvent e = new _DDSlideEvents_KeyDownEvent(KeyCode, Shift);
            parent.RaiseOnKeyDownEvent(parent, e);
            KeyCode = e.keyCode;
        }

        /// <summary>
        /// KeyAscii is replaced with whatever value the handlers leave in e.keyAscii.
        /// </summary>
        public virtual void KeyPress(ref short KeyAscii)
        {
            _DDSlideEvents_KeyPressEvent e = new _DDSlideEvents_KeyPressEvent(KeyAscii);
            parent.RaiseOnKeyPressEvent(parent, e);
            KeyAscii = e.keyAscii;
        }

        /// <summary>
        /// The coordinates and button state are passed on untouched.
        /// </summary>
        public virtual void MouseDown(short Button, short Shift, int x, int y)
        {
            parent.RaiseOnMouseDownEvent(parent, new _DDSlideEvents_MouseDownEvent(Button, Shift, x, y));
        }

        public virtual void MouseMove(short Button, short Shift, int x, int y)
        {
            parent.RaiseOnMouseMoveEvent(parent, new _DDSlideEvents_MouseMoveEvent(Button, Shift, x, y));
        }

        public virtual void MouseUp(short Button, short Shift, int x, int y)
        {
            parent.RaiseOnMouseUpEvent(parent, new _DDSlideEvents_MouseUpEvent(Button, Shift, x, y));
        }

        /// <summary>
        /// ReadyStateChange carries no data, so a new EventArgs is used.
        /// </summary>
        public virtual void ReadyStateChange()
        {
            parent.RaiseOnReadyStateChange(parent, new EventArgs());
        }

        public virtual void LinkClose(short ptrIndex)
        {
            parent.RaiseOnLinkClose(parent, new _DDSlideEvents_LinkCloseEvent(ptrIndex));
        }

        public virtual void LinkNotify(short ptrIndex)
        {
            parent.RaiseOnLinkNotify(parent, new _DDSlideEvents_LinkNotifyEvent(ptrIndex));
        }

        /// <summary>
        /// The pointer index and cancel flag are copied into a new event object for the parent to
        /// raise.
        /// </summary>
        public virtual void LinkOpen(short ptrIndex, short Cancel)
        {
            parent.RaiseOnLinkOpen(parent, new _DDSlideEvents_LinkOpenEvent(ptrIndex, Cancel));
        }

        /// <summary>
        /// The link error code is forwarded as a short, together with the pointer index, for the
        /// parent to raise.
        /// </summary>
        public virtual void LinkError(short ptrIndex, short linkerr)
        {
            parent.RaiseOnLinkError(parent, new _DDSlideEvents_LinkErrorEvent(ptrIndex, linkerr));
        }
    }
}
