/*
 * Wraps graph ActiveX controls for Windows Forms. Small argument classes carry the values of each
 * mouse and key callback, an event sink turns the XY control's callbacks into .NET events on its
 * wrapper, and AxDIntenGraph subclasses AxHost to expose its control's properties and methods.
 * AxHost creates the COM object and calls AttachInterfaces, which caches the control's interface
 * in ocx; CreateSink, also called by AxHost, uses ocx to connect a sink to the control's event
 * connection point. A callback builds a new argument object and calls an internal RaiseOn method,
 * which invokes the public event's subscribers; for key events the XY sink then copies the
 * handler's key value back to the control.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using System.ComponentModel;
using Microsoft.Win32;
using System.Drawing;
using System.Windows.Forms;
using DBGRAPHLib;

namespace AxDBGRAPHLib
{
    /// <summary>
    /// Carries one mouse-up callback's values to .NET subscribers. The fields are public and
    /// writable, but the multicaster reads nothing back from mouse events, so a handler's changes
    /// are seen only by later handlers.
    /// </summary>
    public class _DDXYGraphEvents_MouseUpEvent
    {
        public short button;
        public short shift;
        /// <summary>
        /// x and y hold exactly what the control reported; no conversion to form or pixel
        /// coordinates is done here.
        /// </summary>
        public int x;
        public int y;
        public _DDXYGraphEvents_MouseUpEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    /// <summary>
    /// Same shape as the mouse-up arguments; the multicaster builds a new instance for every move
    /// callback.
    /// </summary>
    public class _DDXYGraphEvents_MouseMoveEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;
        public _DDXYGraphEvents_MouseMoveEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class _DDXYGraphEvents_MouseDownEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;
        public _DDXYGraphEvents_MouseDownEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    /// <summary>
    /// Unlike the mouse classes, keyCode is read back by the multicaster after handlers run, so a
    /// handler that assigns a new keyCode changes the value returned to the control; shift is not
    /// read back.
    /// </summary>
    public class _DDXYGraphEvents_KeyUpEvent
    {
        public short keyCode;
        public short shift;
        public _DDXYGraphEvents_KeyUpEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    /// <summary>
    /// keyAscii is likewise copied back into the control's ref parameter after handlers run; for
    /// example, a handler that sets keyAscii to 0 makes the control's variable 0 when the callback
    /// returns.
    /// </summary>
    public class _DDXYGraphEvents_KeyPressEvent
    {
        public short keyAscii;
        public _DDXYGraphEvents_KeyPressEvent(short keyAscii)
        {
            this.keyAscii = keyAscii;
        }
    }

    public class _DDXYGraphEvents_KeyDownEvent
    {
        public short keyCode;
        public short shift;
        public _DDXYGraphEvents_KeyDownEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    /// <summary>
    /// Acts as the sink for the control's event interface: each callback wraps its arguments in a
    /// fresh object and calls the matching RaiseOn method on the parent, passing the parent as
    /// sender so subscribers see the wrapper control rather than this sink.
    /// </summary>
    public class AxDXYGraphEventMulticaster : _DDXYGraphEvents
    {
        /// <summary>
        /// Set once by the constructor and never changed; a null parent makes every callback throw
        /// NullReferenceException inside the COM call.
        /// </summary>
        private AxDXYGraph parent;

        public AxDXYGraphEventMulticaster(AxDXYGraph parent)
        {
            this.parent = parent;
        }

        virtual public void ReadyStateChange()
        {
            EventArgs e = new EventArgs();
            parent.RaiseOnReadyStateChange(parent, e);
        }

        virtual public void MouseUp(short button, short shift, int x, int y)
        {
            _DDXYGraphEvents_MouseUpEvent e = new _DDXYGraphEvents_MouseUpEvent(button, shift, x, y);
            parent.RaiseOnMouseUpEvent(parent, e);
        }

        virtual public void MouseMove(short button, short shift, int x, int y)
        {
            _DDXYGraphEvents_MouseMoveEvent e = new _DDXYGraphEvents_MouseMoveEvent(button, shift, x, y);
            parent.RaiseOnMouseMoveEvent(parent, e);
        }

        virtual public void MouseDown(short button, short shift, int x, int y)
        {
            _DDXYGraphEvents_MouseDownEvent e = new _DDXYGraphEvents_MouseDownEvent(button, shift, x, y);
            parent.RaiseOnMouseDownEvent(parent, e);
        }

        /// <summary>
        /// The ref value is copied into the argument object, handlers run synchronously inside
        /// RaiseOnKeyUpEvent, and only then is e.keyCode written back, so the write-back must stay
        /// after the raise call.
        /// </summary>
        virtual public void KeyUp(ref short keyCode, short shift)
        {
            _DDXYGraphEvents_KeyUpEvent e = new _DDXYGraphEvents_KeyUpEvent(keyCode, shift);
            parent.RaiseOnKeyUpEvent(parent, e);
            keyCode = e.keyCode;
        }

        virtual public void KeyPress(ref short keyAscii)
        {
            _DDXYGraphEvents_KeyPressEvent e = new _DDXYGraphEvents_KeyPressEvent(keyAscii);
            parent.RaiseOnKeyPressEvent(parent, e);
            // Written back even when no handler touched it, in which case the control gets its own
            // value back.
            keyAscii = e.keyAscii;
        }

        virtual public void KeyDown(ref short keyCode, short shift)
        {
            _DDXYGraphEvents_KeyDownEvent e = new _DDXYGraphEvents_KeyDownEvent(keyCode, shift);
            parent.RaiseOnKeyDownEvent(parent, e);
            keyCode = e.keyCode;
        }

        virtual public void DblClick()
        {
            EventArgs e = new EventArgs();
            parent.RaiseOnDblClick(parent, e);
        }

        virtual public void Click()
        {
            EventArgs e = new EventArgs();
            parent.RaiseOnClickEvent(parent, e);
        }
    }

    /// <summary>
    /// Hosts the COM control with this CLSID inside an AxHost and forwards each property and method
    /// to the interface cached in ocx; the attribute's CLSID must match the string passed to the
    /// base constructor.
    /// </summary>
    [AxHost.ClsidAttribute("{1083e7ac-799f-11d5-9e88-0080ad894b72}")]
    [DesignTimeVisible(true)]
    public class AxDIntenGraph : AxHost
    {
        /// <summary>
        /// Null until AttachInterfaces succeeds. BackColor and Font fall back to the base Control
        /// values while it is null; every other member throws InvalidActiveXStateException instead.
        /// </summary>
        private _DDIntenGraph ocx = null;
        private AxDIntenGraphEventMulticaster eventMulticaster;
        /// <summary>
        /// Assigned in CreateSink and disconnected in DetachSink; it is not assigned if the
        /// connection attempt throws.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;
        /// <summary>
        /// These events are raised only through the internal RaiseOn methods below; with no
        /// subscriber each raise does nothing.
        /// </summary>
        public event EventHandler ReadyStateChange;
        public event _DDIntenGraphEvents_MouseUpEventHandler MouseUpEvent;
        public event _DDIntenGraphEvents_MouseMoveEventHandler MouseMoveEvent;
        public event _DDIntenGraphEvents_MouseDownEventHandler MouseDownEvent;
        public event _DDIntenGraphEvents_KeyUpEventHandler KeyUpEvent;
        public event _DDIntenGraphEvents_KeyPressEventHandler KeyPressEvent;
        public event _DDIntenGraphEvents_KeyDownEventHandler KeyDownEvent;
        public event EventHandler DblClick;
        public event EventHandler ClickEvent;
        /// <summary>
        /// SetAboutBoxDelegate hooks AboutBox into AxHost's about-box command, which therefore also
        /// needs a live ocx or throws.
        /// </summary>
        public AxDIntenGraph()
            : base("1083e7ac-799f-11d5-9e88-0080ad894b72")
        {
            SetAboutBoxDelegate(new AboutBoxDelegate(AboutBox));
        }

        /// <summary>
        /// The getter returns the control's colour only when ocx exists and PropsValid() is true,
        /// otherwise the base value. The setter always updates the base first, so a colour set
        /// before attachment is still what the getter returns. Conversion uses the OLE BGR form,
        /// e.g. Color.Red becomes 0x000000FF.
        /// </summary>
        [DispId(-501)]
        [ComAliasName("System.UInt32")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(true)]
        override public Color BackColor
        {
            get
            {
                if (ocx != null && PropsValid())
                    return GetColorFromOleColor(ocx.BackColor);
                else
                    return base.BackColor;
            }
            set
            {
                base.BackColor = value;
                if (ocx != null)
                    ocx.BackColor = GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// Unlike BackColor and Font this has no fallback: a get or set before ocx is attached
        /// throws InvalidActiveXStateException naming the property and the kind of access. The
        /// remaining members follow the same rule.
        /// </summary>
        [DispId(-518)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string Caption
        {
            get
            {
                if (ocx == null) throw new InvalidActiveXStateException("Caption", ActiveXInvokeKind.PropertyGet);
                return ocx.Caption;
            }
            set
            {
                if (ocx == null) throw new InvalidActiveXStateException("Caption", ActiveXInvokeKind.PropertySet);
                ocx.Caption = value;
            }
        }

        /// <summary>
        /// Mirrors BackColor: the setter stores the font on the base control and, when attached,
        /// converts it to an OLE font and casts it to stdole.StdFont; the getter converts back only
        /// while PropsValid() holds.
        /// </summary>
        [DispId(-512)]
        [Browsable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("stdole.StdFont")]
        override public Font Font
        {
            get
            {
                if ((ocx != null) && this.PropsValid())
                    return GetFontFromIFont(ocx.Font);
                else
                    return base.Font;
            }
            set
            {
                base.Font = value;
                if (ocx != null)
                    ocx.Font = (stdole.StdFont)GetIFontFromFont(value);
            }
        }

        /// <summary>
        /// Uses the same OLE colour conversion as BackColor in both directions, but throws rather
        /// than falling back when ocx is null.
        /// </summary>
        [DispId(1)]
        [ComAliasName("System.UInt32")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual Color CaptionColor
        {
            get
            {
                if (ocx == null) throw new InvalidActiveXStateException("CaptionColor", ActiveXInvokeKind.PropertyGet);
                return GetColorFromOleColor(ocx.CaptionColor);
            }
            set
            {
                if (ocx == null) throw new InvalidActiveXStateException("CaptionColor", ActiveXInvokeKind.PropertySet);
                ocx.CaptionColor = GetOleColorFromColor(value);
            }
        }

        [DispId(2)]
        [ComAliasName("System.UInt32")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual Color PlotAreaColor
        {
            get
            {
                if (ocx == null) throw new InvalidActiveXStateException("PlotAreaColor", ActiveXInvokeKind.PropertyGet);
                return GetColorFromOleColor(ocx.PlotAreaColor);
            }
            set
            {
                if (ocx == null) throw new InvalidActiveXStateException("PlotAreaColor", ActiveXInvokeKind.PropertySet);
                ocx.PlotAreaColor = GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// Passed through as a plain int; no range check is done on this side.
        /// </summary>
        [DispId(3)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int ZInterpolation
        {
            get
            {
                if (ocx == null) throw new InvalidActiveXStateException("ZInterpolation", ActiveXInvokeKind.PropertyGet);
                return ocx.ZInterpolation;
            }
            set
            {
                if (ocx == null) throw new InvalidActiveXStateException("ZInterpolation", ActiveXInvokeKind.PropertySet);
                ocx.ZInterpolation = value;
            }
        }

        /// <summary>
        /// Typed int rather than bool, unlike Border; the value reaches the control unchanged.
        /// </summary>
        [DispId(4)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int ZVisible
        {
            get
            {
                if (ocx == null) throw new InvalidActiveXStateException("ZVisible", ActiveXInvokeKind.PropertyGet);
                return ocx.ZVisible;
            }
            set
            {
                if (ocx == null) throw new InvalidActiveXStateException("ZVisible", ActiveXInvokeKind.PropertySet);
                ocx.ZVisible = value;
            }
        }

        /// <summary>
        /// Returns the control's axis object directly. Browsable(false) hides it from the property
        /// grid and Hidden keeps the designer from writing it into generated code. Its type DSAxis
        /// differs from the DAxis used by YAxis and ZAxis.
        /// </summary>
        [DispId(5)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual DSAxis XAxis
        {
            get
            {
                if (ocx == null) throw new InvalidActiveXStateException("XAxis", ActiveXInvokeKind.PropertyGet);
                return ocx.XAxis;
            }
            set
            {
                if (ocx == null) throw new InvalidActiveXStateException("XAxis", ActiveXInvokeKind.PropertySet);
                ocx.XAxis = value;
            }
        }

        [DispId(6)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual DAxis YAxis
        {
            get
            {
                if (ocx == null) throw new InvalidActiveXStateException("YAxis", ActiveXInvokeKind.PropertyGet);
                return ocx.YAxis;
            }
            set
            {
                if (ocx == null) throw new InvalidActiveXStateException("YAxis", ActiveXInvokeKind.PropertySet);
                ocx.YAxis = value;
            }
        }

        [DispId(7)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual DAxis ZAxis
        {
            get
            {
                if (ocx == null) throw new InvalidActiveXStateException("ZAxis", ActiveXInvokeKind.PropertyGet);
                return ocx.ZAxis;
            }
            set
            {
                if (ocx == null) throw new InvalidActiveXStateException("ZAxis", ActiveXInvokeKind.PropertySet);
                ocx.ZAxis = value;
            }
        }

        /// <summary>
        /// Hands over the object the control returns without adding any wrapper; the setter passes
        /// the caller's object straight to the control.
        /// </summary>
        [DispId(8)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual DColorMap ColorMap
        {
            get
            {
                if (ocx == null) throw new InvalidActiveXStateException("ColorMap", ActiveXInvokeKind.PropertyGet);
                return ocx.ColorMap;
            }
            set
            {
                if (ocx == null) throw new InvalidActiveXStateException("ColorMap", ActiveXInvokeKind.PropertySet);
                ocx.ColorMap = value;
            }
        }

        [DispId(27)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool Border
        {
            get
            {
                if (ocx == null) throw new InvalidActiveXStateException("Border", ActiveXInvokeKind.PropertyGet);
                return ocx.Border;
            }
            set
            {
                if (ocx == null) throw new InvalidActiveXStateException("Border", ActiveXInvokeKind.PropertySet);
                ocx.Border = value;
            }
        }

        /// <summary>
        /// Also reached through the about-box delegate registered in the constructor.
        /// </summary>
        public virtual void AboutBox()
        {
            if (ocx == null) throw new InvalidActiveXStateException("AboutBox", ActiveXInvokeKind.MethodInvoke);
            ocx.AboutBox();
        }

        /// <summary>
        /// fenveVia is forwarded to the control as given.
        /// </summary>
        public virtual void InternalTest(int fenveVia)
        {
            if (ocx == null) throw new InvalidActiveXStateException("InternalTest", ActiveXInvokeKind.MethodInvoke);
            ocx.InternalTest(fenveVia);
        }

        /// <summary>
        /// SexYAxisAutoscale and SetXAxisAutoscale each take an int rather than a bool and pass it
        /// through unchanged.
        /// </summary>
        public virtual void SexYAxisAutoscale(int isAutoscale)
        {
            if (ocx == null) throw new InvalidActiveXStateException("SexYAxisAutoscale", ActiveXInvokeKind.MethodInvoke);
            ocx.SexYAxisAutoscale(isAutoscale);
        }

        public virtual void SetXAxisAutoscale(int isAutoscale)
        {
            if (ocx == null) throw new InvalidActiveXStateException("SetXAxisAutoscale", ActiveXInvokeKind.MethodInvoke);
            ocx.SetXAxisAutoscale(isAutoscale);
        }

        public virtual void DeleteZAxisColor(short colorIndex)
        {
            if (ocx == null) throw new InvalidActiveXStateException("DeleteZAxisColor", ActiveXInvokeKind.MethodInvoke);
            ocx.DeleteZAxisColor(colorIndex);
        }

        /// <summary>
        /// color is a raw uint sent without conversion, unlike CaptionColor; to match Color.Red
        /// pass the OLE value 0x000000FF, the value GetOleColorFromColor would produce for it.
        /// </summary>
        public virtual void SetZAxisColor(short index, uint color)
        {
            if (ocx == null) throw new InvalidActiveXStateException("SetZAxisColor", ActiveXInvokeKind.MethodInvoke);
            ocx.SetZAxisColor(index, color);
        }

        public virtual void SetYAxisGrid(int majorGrid, int minorGrid)
        {
            if (ocx == null) throw new InvalidActiveXStateException("SetYAxisGrid", ActiveXInvokeKind.MethodInvoke);
            ocx.SetYAxisGrid(majorGrid, minorGrid);
        }

        /// <summary>
        /// The format string is not validated here; null or any text goes to the control as is.
        /// </summary>
        public virtual void SetYAxisLabelFormat(string formatString)
        {
            if (ocx == null) throw new InvalidActiveXStateException("SetYAxisLabelFormat", ActiveXInvokeKind.MethodInvoke);
            ocx.SetYAxisLabelFormat(formatString);
        }

        public virtual void SetXAxisLabelFormat(string formatString)
        {
            if (ocx == null) throw new InvalidActiveXStateException("SetXAxisLabelFormat", ActiveXInvokeKind.MethodInvoke);
            ocx.SetXAxisLabelFormat(formatString);
        }

        public virtual void SetXAxisGrid(int majorGrid, int minorGrid)
        {
            if (ocx == null) throw new InvalidActiveXStateException("SetXAxisGrid", ActiveXInvokeKind.MethodInvoke);
            ocx.SetXAxisGrid(majorGrid, minorGrid);
        }

        public virtual void SetYAxisTickLabel(int leftLabel, int rightLabel)
        {
            if (ocx == null) throw new InvalidActiveXStateException("SetYAxisTickLabel", ActiveXInvokeKind.MethodInvoke);
            ocx.SetYAxisTickLabel(leftLabel, rightLabel);
        }

        public virtual void SetXAxisTickLabel(int topLabel, int bottomLabel)
        {
            if (ocx == null) throw new InvalidActiveXStateException("SetXAxisTickLabel", ActiveXInvokeKind.MethodInvoke);
            ocx.SetXAxisTickLabel(topLabel, bottomLabel);
        }

        public virtual void SetYAxisTickMark(int leftTick, int rightTick, int majorTick, int minorTick)
        {
            if (ocx == null) throw new InvalidActiveXStateException("SetYAxisTickMark", ActiveXInvokeKind.MethodInvoke);
            ocx.SetYAxisTickMark(leftTick, rightTick, majorTick, minorTick);
        }

        public virtual void SetXAxisTickMark(int topTick, int bottomTick, int majorTick, int minorTick)
        {
            if (ocx == null) throw new InvalidActiveXStateException("SetXAxisTickMark", ActiveXInvokeKind.MethodInvoke);
            ocx.SetXAxisTickMark(topTick, bottomTick, majorTick, minorTick);
        }

        /// <summary>
        /// All four values go to the control in this order; SetXAxisTickSpacing below takes the
        /// same parameter list.
        /// </summary>
        public virtual void SetYAxisTickSpacing(short tickMode, double majorNumber, double minorNumber, double baseNumber)
        {
            if (ocx == null) throw new InvalidActiveXStateException("SetYAxisTickSpacing", ActiveXInvokeKind.MethodInvoke);
            ocx.SetYAxisTickSpacing(tickMode, majorNumber, minorNumber, baseNumber);
        }

        public virtual void SetXAxisTickSpacing(short tickMode, double majorNumber, double minorNumber, double baseNumber)
        {
            if (ocx == null) throw new InvalidActiveXStateException("SetXAxisTickSpacing", ActiveXInvokeKind.MethodInvoke);
            ocx.SetXAxisTickSpacing(tickMode, majorNumber, minorNumber, baseNumber);
        }

        public virtual void SetYAxisViewNumber(int viewNumber)
        {
            if (ocx == null) throw new InvalidActiveXStateException("SetYAxisViewNumber", ActiveXInvokeKind.MethodInvoke);
            ocx.SetYAxisViewNumber(viewNumber);
        }

        public virtual void SetXAxisViewNumber(int viewNumber)
        {
            if (ocx == null) throw new InvalidActiveXStateException("SetXAxisViewNumber", ActiveXInvokeKind.MethodInvoke);
            ocx.SetXAxisViewNumber(viewNumber);
        }

        public virtual void ClearPlot()
        {
            if (ocx == null) throw new InvalidActiveXStateException("ClearPlot", ActiveXInvokeKind.MethodInvoke);
            ocx.ClearPlot();
        }

        /// <summary>
        /// xyData travels by ref as an object, so whatever the control leaves in it after the call
        /// replaces the caller's variable; the short result is returned unchanged.
        /// </summary>
        public virtual short PlotPlane(ref object xyData)
        {
            if (ocx == null) throw new InvalidActiveXStateException("PlotPlane", ActiveXInvokeKind.MethodInvoke);
            return ocx.PlotPlane(ref xyData);
        }

        /// <summary>
        /// Calls the control's own Refresh method; this is separate from Control.Refresh, which the
        /// wrapper inherits through AxHost and does not override.
        /// </summary>
        public virtual void CtlRefresh()
        {
            if (ocx == null) throw new InvalidActiveXStateException("CtlRefresh", ActiveXInvokeKind.MethodInvoke);
            ocx.Refresh();
        }

        /// <summary>
        /// Builds a multicaster bound to this wrapper and connects it to the _DDIntenGraphEvents
        /// connection point of ocx, so ocx must already be set by AttachInterfaces. Any exception
        /// is caught; then cookie is not assigned and no control callbacks reach the wrapper's
        /// events.
        /// </summary>
        override protected void CreateSink()
        {
            try
            {
                eventMulticaster = new AxDIntenGraphEventMulticaster(this);
                cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(_DDIntenGraphEvents));
            }
            catch (Exception)
            {
            }

        }

        /// <summary>
        /// Undoes the connection made in CreateSink. If that attempt failed and cookie is null, the
        /// resulting exception is caught like any other, so this method does not throw.
        /// </summary>
        override protected void DetachSink()
        {
            try
            {
                cookie.Disconnect();
            }
            catch (Exception)
            {
            }

        }

        /// <summary>
        /// GetOcx returns the hosted COM object and the cast selects its _DDIntenGraph interface. A
        /// failure is swallowed and leaves ocx null, after which BackColor and Font use base values
        /// and the other members throw InvalidActiveXStateException.
        /// </summary>
        override protected void AttachInterfaces()
        {
            try
            {
                ocx = (_DDIntenGraph)GetOcx();
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// Each RaiseOn method is internal, so only code in this assembly, such as an event sink,
        /// can fire the public events; sender and argument object reach subscribers unchanged.
        /// </summary>
        internal void RaiseOnReadyStateChange(object sender, EventArgs e)
        {
            if (ReadyStateChange != null) ReadyStateChange(sender, e);
        }

        internal void RaiseOnMouseUpEvent(object sender, _DDIntenGraphEvents_MouseUpEvent e)
        {
            if (MouseUpEvent != null) MouseUpEvent(sender, e);
        }

        internal void RaiseOnMouseMoveEvent(object sender, _DDIntenGraphEvents_MouseMoveEvent e)
        {
            if (MouseMoveEvent != null) MouseMoveEvent(sender, e);
        }

        internal void RaiseOnMouseDownEvent(object sender, _DDIntenGraphEvents_MouseDownEvent e)
        {
            if (MouseDownEvent != null) MouseDownEvent(sender, e);
        }

        /// <summary>
        /// The same argument object goes to every subscriber in turn, so a keyCode change made by
        /// one handler is seen by later ones and by the caller after this returns.
        /// </summary>
        internal void RaiseOnKeyUpEvent(object sender, _DDIntenGraphEvents_KeyUpEvent e)
        {
            if (KeyUpEvent != null) KeyUpEvent(sender, e);
        }

        internal void RaiseOnKeyPressEvent(object sender, _DDIntenGraphEvents_KeyPressEvent e)
        {
            if (KeyPressEvent != null) KeyPressEvent(sender, e);
        }

        internal void RaiseOnKeyDownEvent(object sender, _DDIntenGraphEvents_KeyDownEvent e)
        {
            if (KeyDownEvent != null) KeyDownEvent(sender, e);
        }

        /// <summary>
        /// Backs the DblClick event.
        /// </summary>
        internal void RaiseOnDblClick(object sender, EventArgs e)
        {
            if (DblClick != null) DblClick(sender, e);
        }

        /// <summary>
        /// Raises ClickEvent only; the inherited Control.Click is not raised from here.
        /// </summary>
        internal void RaiseOnClickEvent(object sender, EventArgs e)
        {
            if (ClickEvent != null) ClickEvent(sender, e);
        }

    }

    /// <summary>
    /// Same fields and constructor as _DDXYGraphEvents_MouseUpEvent, but a separate type with no
    /// shared base, so the two are not interchangeable.
    /// </summary>
    public class _DDIntenGraphEvents_MouseUpEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;
        public _DDIntenGraphEvents_MouseUpEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class _DDIntenGraphEvents_MouseMoveEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;
        public _DDIntenGraphEvents_MouseMoveEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class _DDIntenGraphEvents_MouseDownEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;
        public _DDIntenGraphEvents_MouseDownEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    /// <summary>
    /// keyCode is writable, and RaiseOnKeyUpEvent hands this one instance to every subscriber, so
    /// the last assignment wins.
    /// </summary>
    public class _DDIntenGraphEvents_KeyUpEvent
    {
        public short keyCode;
        public short shift;
        public _DDIntenGraphEvents_KeyUpEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    /// <summary>
    /// Holds one key character code; like keyCode above it can be changed by handlers.
    /// </summary>
    public class _DDIntenGraphEvents_KeyPressEvent
    {
        public short keyAscii;
        public _DDIntenGraphEvents_KeyPressEvent(short keyAscii)
        {
            this.keyAscii = keyAscii;
        }
    }

    /// <summary>
    /// Same layout as the KeyUp arguments; only the handler type it is raised through differs.
    /// </summary>
    public class _DDIntenGraphEvents_KeyDownEvent
    {
        public short keyCode;
        public short shift;
        public _DDIntenGraphEvents_KeyDownEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

}
