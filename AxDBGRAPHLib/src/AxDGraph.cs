/*
 * Hosts the ActiveX graph control named by the class ID in the attributes as a Windows Forms
 * control. Each graph property and method is forwarded to the COM interface held in ocx, and the
 * COM control's events are turned into .NET events. AxHost creates the COM instance from the class
 * ID passed to the base constructor, then calls AttachInterfaces, which fills ocx, and CreateSink,
 * which connects an event sink through a connection point cookie. Members that need the COM object
 * throw InvalidActiveXStateException while ocx is null; only BackColor and Font fall back to the
 * values stored in the base control.
 */
namespace AxDBGRAPHLib
{
    using System;
    using System.Runtime.InteropServices;
    using System.ComponentModel;
    using System.Drawing;
    using System.Windows.Forms;
    using DBGRAPHLib;

    /// <summary>
    /// This class wraps the ActiveX control DBGRAPHLib.DGraph and
    /// exposes it as a .NET control.
    /// </summary>
    [DesignTimeVisible(true)]
    [AxHost.Clsid("{1083e7a3-799f-11d5-9e88-0080ad894b72}")]
    public class AxDGraph : AxHost
    {
        /// <summary>
        /// Typed COM interface of the hosted control. It is null until AttachInterfaces succeeds,
        /// and it is the value each forwarding member tests before touching the control.
        /// </summary>
        private DBGRAPHLib._DDGraph ocx = null;

        /// <summary>
        /// Sink that receives the COM control's _DDGraphEvents calls. CreateSink creates it and
        /// hands it a reference to this control.
        /// </summary>
        private AxDGraphEventMulticaster eventMulticaster = null;
        /// <summary>
        /// Connection that CreateSink returns after advising the sink on ocx; DetachSink
        /// disconnects it. It stays null if CreateSink fails before assigning it.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;

        /// <summary>
        /// The class ID string passed to AxHost must match the Clsid attribute above, because
        /// AxHost creates the COM instance from it. Registering AboutBox lets AxHost show the
        /// control's own about dialog whenever one is requested, for example from the designer.
        /// </summary>
        public AxDGraph() : base("1083e7a3-799f-11d5-9e88-0080ad894b72")
        {
            SetAboutBoxDelegate(new AboutBoxDelegate(AboutBox));
        }

        /// <summary>
        /// Overrides Control.BackColor so the color is kept both in the base control and in the COM
        /// control. The attributes tie the property to the COM dispatch member and keep the
        /// designer from serializing it.
        /// </summary>
        [Browsable(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        [DispId(-501)]
        public override System.Drawing.Color BackColor
        {
            get
            {
                // The COM value is read only once the control is attached and AxHost reports its
                // properties usable; before that, for example during construction, the base
                // control's color is returned. The OLE color is a BGR value, so 0x000000FF
                // converts to pure red.
                if (ocx != null && PropsValid())
                    return GetColorFromOleColor(ocx.BackColor);
                return base.BackColor;
            }
            set
            {
                // The base value is stored first so the color survives while ocx is null. Once
                // attached, the same color is also pushed to the COM control; the OLE value has no
                // alpha channel, so Color.FromArgb(255, 0, 0) goes across as 0x000000FF.
                base.BackColor = value;
                if (ocx != null)
                    ocx.BackColor = GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// Pure pass-through: unlike BackColor, nothing is kept on the .NET side. Reading or
        /// writing before attachment throws InvalidActiveXStateException, which names the property
        /// and whether it was a get or a set.
        /// </summary>
        [DispId(-518)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        virtual public string Caption
        {
            get
            {
                if (ocx == null)
                    throw new AxHost.InvalidActiveXStateException("Caption", AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.Caption;
            }
            set
            {
                if (ocx == null)
                    throw new AxHost.InvalidActiveXStateException("Caption", AxHost.ActiveXInvokeKind.PropertySet);
                ocx.Caption = value;
            }
        }

        /// <summary>
        /// Uses the same dual storage as BackColor: the getter prefers the COM control's font when
        /// it is attached and its properties are valid, and otherwise returns the base font.
        /// </summary>
        [ DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(true)]
        [ComAliasName("stdole.StdFont")]
        [DispId(-512)]
        override public System.Drawing.Font Font
        {
            get
            {
                if (ocx != null && PropsValid())
                    return GetFontFromIFont(ocx.Font);
                return base.Font;
            }

            set
            {
                // The value is stored in the base first. The converted font is cast to
                // stdole.StdFont because the COM property takes that type, while GetIFontFromFont
                // returns a plain object.
                base.Font = value;
                if (ocx != null)
                    ocx.Font = (stdole.StdFont)GetIFontFromFont(value);
            }
        }

        /// <summary>
        /// Converts between Color and the control's unsigned OLE color in both directions, as
        /// BackColor does. There is no base fallback, so both get and set need an attached control.
        /// </summary>
        [DispId(1)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        virtual public System.Drawing.Color CaptionColor
        {
            get
            {
                if (ocx == null)
                    throw new AxHost.InvalidActiveXStateException("CaptionColor", AxHost.ActiveXInvokeKind.PropertyGet);
                return GetColorFromOleColor(ocx.CaptionColor);
            }
            set
            {
                if (ocx == null)
                    throw new AxHost.InvalidActiveXStateException("CaptionColor", AxHost.ActiveXInvokeKind.PropertySet);
                ocx.CaptionColor = GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// Follows the same conversion and attachment rule as CaptionColor, applied to the plot
        /// area.
        /// </summary>
        [DispId(2)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        virtual public System.Drawing.Color PlotAreaColor
        {
            get
            {
                if (ocx == null)
                    throw new AxHost.InvalidActiveXStateException("PlotAreaColor", AxHost.ActiveXInvokeKind.PropertyGet);
                return GetColorFromOleColor(ocx.PlotAreaColor);
            }
            set
            {
                if (ocx == null)
                    throw new AxHost.InvalidActiveXStateException("PlotAreaColor", AxHost.ActiveXInvokeKind.PropertySet);
                ocx.PlotAreaColor = GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// Passes the COM enumeration value through unchanged; no check is made on it here.
        /// </summary>
        [DispId(3)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        virtual public DBGRAPHLib.enumPlotMode PlotMode
        {
            get
            {
                if (ocx == null)
                    throw new AxHost.InvalidActiveXStateException("PlotMode", AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.PlotMode;
            }
            set
            {
                if (ocx == null)
                    throw new AxHost.InvalidActiveXStateException("PlotMode", AxHost.ActiveXInvokeKind.PropertySet);
                ocx.PlotMode = value;
            }
        }

        /// <summary>
        /// A short handed straight to the COM control; nothing in this class checks it against the
        /// Plot1 to Plot8 properties.
        /// </summary>
        [DispId(4)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        virtual public short PlotNum
        {
            get
            {
                if (ocx == null)
                    throw new AxHost.InvalidActiveXStateException("PlotNum", AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.PlotNum;
            }
            set
            {
                if (ocx == null)
                    throw new AxHost.InvalidActiveXStateException("PlotNum", AxHost.ActiveXInvokeKind.PropertySet);
                ocx.PlotNum = value;
            }
        }

        /// <summary>
        /// Plot1 to Plot8 each expose one DPlot object of the COM control. Browsable(false) hides
        /// them from the property grid, and Hidden keeps the designer from writing them into
        /// generated code, so they are reached only from code.
        /// </summary>
        [DispId(5)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        virtual public DBGRAPHLib.DPlot Plot1
        {
            get
            {
                if (ocx == null)
                    throw new AxHost.InvalidActiveXStateException("Plot1", AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.Plot1;
            }
            set
            {
                if (ocx == null)
                    throw new AxHost.InvalidActiveXStateException("Plot1", AxHost.ActiveXInvokeKind.PropertySet);
                ocx.Plot1 = value;
            }
        }

        [DispId(6)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        virtual public DBGRAPHLib.DPlot Plot2
        {
            get
            {
                if (ocx == null)
                    throw new AxHost.InvalidActiveXStateException("Plot2", AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.Plot2;
            }
            set
            {
                if (ocx == null)
                    throw new AxHost.InvalidActiveXStateException("Plot2", AxHost.ActiveXInvokeKind.PropertySet);
                ocx.Plot2 = value;
            }
        }

        [DispId(7)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        virtual public DBGRAPHLib.DPlot Plot3
        {
            get
            {
                if (ocx == null)
                    throw new AxHost.InvalidActiveXStateException("Plot3", AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.Plot3;
            }
            set
            {
                if (ocx == null)
                    throw new AxHost.InvalidActiveXStateException("Plot3", AxHost.ActiveXInvokeKind.PropertySet);
                ocx.Plot3 = value;
            }
        }

        [DispId(8)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        virtual public DBGRAPHLib.DPlot Plot4
        {
            get
            {
                if (ocx == null)
                    throw new AxHost.InvalidActiveXStateException("Plot4", AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.Plot4;
            }
            set
            {
                if (ocx == null)
                    throw new AxHost.InvalidActiveXStateException("Plot4", AxHost.ActiveXInvokeKind.PropertySet);
                ocx.Plot4 = value;
            }
        }

        [DispId(9)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        virtual public DBGRAPHLib.DPlot Plot5
        {
            get
            {
                if (ocx == null)
                    throw new AxHost.InvalidActiveXStateException("Plot5", AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.Plot5;
            }
            set
            {
                if (ocx == null)
                    throw new AxHost.InvalidActiveXStateException("Plot5", AxHost.ActiveXInvokeKind.PropertySet);
                ocx.Plot5 = value;
            }
        }

        [DispId(10)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        virtual public DBGRAPHLib.DPlot Plot6
        {
            get
            {
                if (ocx == null)
                    throw new AxHost.InvalidActiveXStateException("Plot6", AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.Plot6;
            }
            set
            {
                if (ocx == null)
                    throw new AxHost.InvalidActiveXStateException("Plot6", AxHost.ActiveXInvokeKind.PropertySet);
                ocx.Plot6 = value;
            }
        }

        [DispId(11)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        virtual public DBGRAPHLib.DPlot Plot7
        {
            get
            {
                if (ocx == null)
                    throw new AxHost.InvalidActiveXStateException("Plot7", AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.Plot7;
            }
            set
            {
                if (ocx == null)
                    throw new AxHost.InvalidActiveXStateException("Plot7", AxHost.ActiveXInvokeKind.PropertySet);
                ocx.Plot7 = value;
            }
        }

        [DispId(12)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        virtual public DBGRAPHLib.DPlot Plot8
        {
            get
            {
                if (ocx == null)
                    throw new AxHost.InvalidActiveXStateException("Plot8", AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.Plot8;
            }
            set
            {
                if (ocx == null)
                    throw new AxHost.InvalidActiveXStateException("Plot8", AxHost.ActiveXInvokeKind.PropertySet);
                ocx.Plot8 = value;
            }
        }

        /// <summary>
        /// The two axes use different COM types: XAxis is a DSAxis, while YAxis below is a DAxis.
        /// </summary>
        [DispId(13)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        virtual public DBGRAPHLib.DSAxis XAxis
        {
            get
            {
                if (ocx == null)
                    throw new AxHost.InvalidActiveXStateException("XAxis", AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.XAxis;
            }
            set
            {
                if (ocx == null)
                    throw new AxHost.InvalidActiveXStateException("XAxis", AxHost.ActiveXInvokeKind.PropertySet);
                ocx.XAxis = value;
            }
        }

        [DispId(14)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        virtual public DBGRAPHLib.DAxis YAxis
        {
            get
            {
                if (ocx == null)
                    throw new AxHost.InvalidActiveXStateException("YAxis", AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.YAxis;
            }
            set
            {
                if (ocx == null)
                    throw new AxHost.InvalidActiveXStateException("YAxis", AxHost.ActiveXInvokeKind.PropertySet);
                ocx.YAxis = value;
            }
        }

        /// <summary>
        /// Boolean pass-through that throws like the other members when no COM control is attached.
        /// </summary>
        [DispId(38)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        virtual public bool Border
        {
            get
            {
                if (ocx == null)
                    throw new AxHost.InvalidActiveXStateException("Border", AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.Border;
            }
            set
            {
                if (ocx == null)
                    throw new AxHost.InvalidActiveXStateException("Border", AxHost.ActiveXInvokeKind.PropertySet);
                ocx.Border = value;
            }
        }

        /// <summary>
        /// Short value handed to the COM control unchanged; this wrapper imposes no range on it.
        /// </summary>
        [DispId(39)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        virtual public short PlotResolution
        {
            get
            {
                if (ocx == null)
                    throw new AxHost.InvalidActiveXStateException("PlotResolution", AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.PlotResolution;
            }
            set
            {
                if (ocx == null)
                    throw new AxHost.InvalidActiveXStateException("PlotResolution", AxHost.ActiveXInvokeKind.PropertySet);
                ocx.PlotResolution = value;
            }
        }

        /// <summary>
        /// Each event below can be fired only from inside this class, and only by its matching
        /// Raise method at the end of the file.
        /// </summary>
        public event System.EventHandler ReadyStateChange;

        /// <summary>
        /// The Event suffix keeps these events apart from the MouseUp, MouseMove, MouseDown, KeyUp,
        /// KeyPress and KeyDown events inherited from Control. Handlers attached to the inherited
        /// events are not called by the Raise methods below.
        /// </summary>
        public event _DDGraphEvents_MouseUpEventHandler MouseUpEvent;

        public event _DDGraphEvents_MouseMoveEventHandler MouseMoveEvent;

        public event _DDGraphEvents_MouseDownEventHandler MouseDownEvent;

        public event _DDGraphEvents_KeyUpEventHandler KeyUpEvent;

        public event _DDGraphEvents_KeyPressEventHandler KeyPressEvent;

        public event _DDGraphEvents_KeyDownEventHandler KeyDownEvent;

        /// <summary>
        /// Control declares DoubleClick rather than DblClick, so this name needs no suffix. The
        /// click event is called ClickEvent because Control already declares Click.
        /// </summary>
        public event System.EventHandler DblClick;

        public event System.EventHandler ClickEvent;

        /// <summary>
        /// This method is also the delegate registered in the constructor, so an about request from
        /// the designer ends up here and throws if the COM control is not attached.
        /// </summary>
        public virtual void AboutBox() 
        {
            if (ocx == null)
                throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);
            ocx.AboutBox();
        }

        /// <summary>
        /// Forwards its argument unchanged; this wrapper attaches no meaning to it.
        /// </summary>
        public virtual void InternalTest(int fenveVia) 
        {
            if (ocx == null)
                throw new AxHost.InvalidActiveXStateException("InternalTest", AxHost.ActiveXInvokeKind.MethodInvoke);
            ocx.InternalTest(fenveVia);
        }

        /// <summary>
        /// Returns the COM control's int result as it is. This class neither interprets it nor
        /// throws on any particular value.
        /// </summary>
        public virtual int PrintScreenGraph() 
        {
            if (ocx == null)
                throw new AxHost.InvalidActiveXStateException("PrintScreenGraph", AxHost.ActiveXInvokeKind.MethodInvoke);
            return ocx.PrintScreenGraph();
        }

        /// <summary>
        /// caption and gridArrangement are passed through unchanged, and the int result is returned
        /// without interpretation.
        /// </summary>
        public virtual int PrintEntireGraph(string caption, short gridArrangement) 
        {
            if (ocx == null)
                throw new AxHost.InvalidActiveXStateException("PrintEntireGraph", AxHost.ActiveXInvokeKind.MethodInvoke);
            return ocx.PrintEntireGraph(caption, gridArrangement);
        }

        /// <summary>
        /// The format string goes to the COM control as given; it is not checked against .NET
        /// format syntax. SetXAxisLabelFormat does the same for the X axis.
        /// </summary>
        public virtual void SetYAxisLabelFormat(string formatString) 
        {
            if (ocx == null)
                throw new AxHost.InvalidActiveXStateException("SetYAxisLabelFormat", AxHost.ActiveXInvokeKind.MethodInvoke);
            ocx.SetYAxisLabelFormat(formatString);
        }

        public virtual void SetXAxisLabelFormat(string formatString) 
        {
            if (ocx == null)
                throw new AxHost.InvalidActiveXStateException("SetXAxisLabelFormat", AxHost.ActiveXInvokeKind.MethodInvoke);
            ocx.SetXAxisLabelFormat(formatString);
        }

        /// <summary>
        /// The flag is an int, matching the COM method's parameter, so callers pass a number rather
        /// than a bool. The same holds for isMapping and isLog below.
        /// </summary>
        public virtual void SetYAxisAutoscale(int isAutoscale) 
        {
            if (ocx == null)
                throw new AxHost.InvalidActiveXStateException("SetYAxisAutoscale", AxHost.ActiveXInvokeKind.MethodInvoke);
            ocx.SetYAxisAutoscale(isAutoscale);
        }

        public virtual void SetXAxisAutoscale(int isAutoscale) 
        {
            if (ocx == null)
                throw new AxHost.InvalidActiveXStateException("SetXAxisAutoscale", AxHost.ActiveXInvokeKind.MethodInvoke);
            ocx.SetXAxisAutoscale(isAutoscale);
        }

        /// <summary>
        /// Unlike CaptionColor, these colors are raw OLE values and are not converted here. A
        /// caller holding a Color must convert it first; for example,
        /// ColorTranslator.ToOle(Color.Red) gives 255, which is passed as 255u.
        /// </summary>
        public virtual void SetPlotColor(short plotNumber, uint lineColor, uint pointColor, uint fillColor) 
        {
            if (ocx == null)
                throw new AxHost.InvalidActiveXStateException("SetPlotColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            ocx.SetPlotColor(plotNumber, lineColor, pointColor, fillColor);
        }

        /// <summary>
        /// All six shorts reach the COM method in the order shown; nothing here validates them.
        /// </summary>
        public virtual void SetPlotParam(short plotNumber, short lineStyle, short lineWidth, short pointStyle, short interpolation, short fillBase) 
        {
            if (ocx == null)
                throw new AxHost.InvalidActiveXStateException("SetPlotParam", AxHost.ActiveXInvokeKind.MethodInvoke);
            ocx.SetPlotParam(plotNumber, lineStyle, lineWidth, pointStyle, interpolation, fillBase);
        }

        /// <summary>
        /// The major and minor grid values are forwarded as ints in that order; SetXAxisGrid below
        /// does the same for the X axis.
        /// </summary>
        public virtual void SetYAxisGrid(int majorGrid, int minorGrid) 
        {
            if (ocx == null)
                throw new AxHost.InvalidActiveXStateException("SetYAxisGrid", AxHost.ActiveXInvokeKind.MethodInvoke);
            ocx.SetYAxisGrid(majorGrid, minorGrid);
        }

        public virtual void SetXAxisGrid(int majorGrid, int minorGrid) 
        {
            if (ocx == null)
                throw new AxHost.InvalidActiveXStateException("SetXAxisGrid", AxHost.ActiveXInvokeKind.MethodInvoke);
            ocx.SetXAxisGrid(majorGrid, minorGrid);
        }

        public virtual void SetYAxisTickLabel(int leftLabel, int rightLabel) 
        {
            if (ocx == null)
                throw new AxHost.InvalidActiveXStateException("SetYAxisTickLabel", AxHost.ActiveXInvokeKind.MethodInvoke);
            ocx.SetYAxisTickLabel(leftLabel, rightLabel);
        }

        public virtual void SetXAxisTickLabel(int topLabel, int bottomLabel) 
        {
            if (ocx == null)
                throw new AxHost.InvalidActiveXStateException("SetXAxisTickLabel", AxHost.ActiveXInvokeKind.MethodInvoke);
            ocx.SetXAxisTickLabel(topLabel, bottomLabel);
        }

        /// <summary>
        /// The four ints are forwarded positionally, so swapping arguments at the call site changes
        /// which setting the COM control receives.
        /// </summary>
        public virtual void SetYAxisTickMark(int leftTick, int rightTick, int majorTick, int minorTick) 
        {
            if (ocx == null)
                throw new AxHost.InvalidActiveXStateException("SetYAxisTickMark", AxHost.ActiveXInvokeKind.MethodInvoke);
            ocx.SetYAxisTickMark(leftTick, rightTick, majorTick, minorTick);
        }

        public virtual void SetXAxisTickMark(int topTick, int bottomTick, int majorTick, int minorTick) 
        {
            if (ocx == null)
                throw new AxHost.InvalidActiveXStateException("SetXAxisTickMark", AxHost.ActiveXInvokeKind.MethodInvoke);
            ocx.SetXAxisTickMark(topTick, bottomTick, majorTick, minorTick);
        }

        /// <summary>
        /// tickMode and the three doubles are forwarded in this order; the X-axis version below
        /// takes its values in the same order.
        /// </summary>
        public virtual void SetYAxisTickSpacing(short tickMode, double majorNumber, double minorNumber, double baseNumber) 
        {
            if (ocx == null)
                throw new AxHost.InvalidActiveXStateException("SetYAxisTickSpacing", AxHost.ActiveXInvokeKind.MethodInvoke);
            ocx.SetYAxisTickSpacing(tickMode, majorNumber, minorNumber, baseNumber);
        }

        public virtual void SetXAxisTickSpacing(short tickMode, double majorNumer, double minorNumber, double baseNember) 
        {
            if (ocx == null)
                throw new AxHost.InvalidActiveXStateException("SetXAxisTickSpacing", AxHost.ActiveXInvokeKind.MethodInvoke);
            ocx.SetXAxisTickSpacing(tickMode, majorNumer, minorNumber, baseNember);
        }

        /// <summary>
        /// The mapping range is sent as given; a mappingMin larger than mappingMax is not rejected
        /// here.
        /// </summary>
        public virtual void SetYAxisMapping(int isMapping, double mappingMin, double mappingMax) 
        {
            if (ocx == null)
                throw new AxHost.InvalidActiveXStateException("SetYAxisMapping", AxHost.ActiveXInvokeKind.MethodInvoke);
            ocx.SetYAxisMapping(isMapping, mappingMin, mappingMax);
        }

        public virtual void SetYAxisLog(int isLog) 
        {
            if (ocx == null)
                throw new AxHost.InvalidActiveXStateException("SetYAxisLog", AxHost.ActiveXInvokeKind.MethodInvoke);
            ocx.SetYAxisLog(isLog);
        }

        /// <summary>
        /// min and max are neither compared nor swapped here; for example, 10 and 0 reach the COM
        /// control as 10 and 0.
        /// </summary>
        public virtual void SetYAxisMinMax(double min, double max) 
        {
            if (ocx == null)
                throw new AxHost.InvalidActiveXStateException("SetYAxisMinMax", AxHost.ActiveXInvokeKind.MethodInvoke);
            ocx.SetYAxisMinMax(min, max);
        }

        public virtual void SetXAxisViewNumber(int viewNumber) 
        {
            if (ocx == null)
                throw new AxHost.InvalidActiveXStateException("SetXAxisViewNumber", AxHost.ActiveXInvokeKind.MethodInvoke);
            ocx.SetXAxisViewNumber(viewNumber);
        }

        /// <summary>
        /// data is passed by reference because the COM method declares it that way, so the COM side
        /// can replace the caller's object. bInvertedOrder is optional and is forwarded as
        /// received.
        /// </summary>
        public virtual short PlotGraphs(ref object data, short plotNum, [Optional] object bInvertedOrder) 
        {
            if (ocx == null)
                throw new AxHost.InvalidActiveXStateException("PlotGraphs", AxHost.ActiveXInvokeKind.MethodInvoke);
            return ocx.PlotGraphs(ref data, plotNum, bInvertedOrder);
        }

        public virtual void ClearPlots() 
        {
            if (ocx == null)
                throw new AxHost.InvalidActiveXStateException("ClearPlots", AxHost.ActiveXInvokeKind.MethodInvoke);
            ocx.ClearPlots();
        }

        /// <summary>
        /// Like PlotGraphs, this passes data by reference; it takes plotNo but no order argument.
        /// </summary>
        public virtual short PlotGraph(ref object data, short plotNo) 
        {
            if (ocx == null)
                throw new AxHost.InvalidActiveXStateException("PlotGraph", AxHost.ActiveXInvokeKind.MethodInvoke);
            return ocx.PlotGraph(ref data, plotNo);
        }

        /// <summary>
        /// Named CtlRefresh because Refresh on this class is the inherited Control.Refresh, which
        /// repaints the host window. This method instead invokes the COM control's own Refresh.
        /// </summary>
        public virtual void CtlRefresh() 
        {
            if (ocx == null)
                throw new AxHost.InvalidActiveXStateException("CtlRefresh", AxHost.ActiveXInvokeKind.MethodInvoke);
            ocx.Refresh();
        }

        /// Create a sink to listen for events on the COM object
        protected override void CreateSink()
        {
            // Builds the sink and advises it on ocx for the _DDGraphEvents interface; both steps
            // depend on ocx having been filled by AttachInterfaces. Any failure is swallowed,
            // which leaves the control usable but with none of its COM events forwarded, and
            // cookie may remain null.
            try 
            {
                eventMulticaster = new AxDGraphEventMulticaster(this);
                cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(DBGRAPHLib._DDGraphEvents));
            }
            catch (System.Exception) 
            {
            }
        }

        /// Detach sinks
        protected override void DetachSink()
        {
            try 
            {
                // If CreateSink failed and cookie is null, the resulting exception is swallowed as
                // well, so detaching never throws.
                cookie.Disconnect();
            }
            catch (System.Exception) 
            {
            }
        }

        /// Get called when the native COM object gets attached to the aximp wrapper
        protected override void AttachInterfaces()
        {
            try 
            {
                // GetOcx returns the native object, and the cast fails if that object lacks
                // _DDGraph. The catch then leaves ocx null, so every forwarding member throws
                // InvalidActiveXStateException while BackColor and Font fall back to their base
                // values.
                ocx = (DBGRAPHLib._DDGraph) GetOcx();
            }
            catch (System.Exception) 
            {
            }
        }

        //////////////////////////////////////////////////////////////////////
        // Interface: _DDGraphEvents
        //////////////////////////////////////////////////////////////////////

        internal void RaiseOnReadyStateChange(object sender, System.EventArgs e)
        {
            // Each Raise method checks for subscribers before invoking, so a notification with no
            // handlers is dropped. Sender and arguments are forwarded unchanged. The methods are
            // internal, so code outside this assembly cannot fire the events.
            if (ReadyStateChange != null)
                ReadyStateChange(sender, e);
        }

        /// <summary>
        /// The mouse and key argument objects are passed on to handlers exactly as received.
        /// </summary>
        internal void RaiseOnMouseUpEvent(object sender, _DDGraphEvents_MouseUpEvent e)
        {
            if (MouseUpEvent != null)
                MouseUpEvent(sender, e);
        }

        internal void RaiseOnMouseMoveEvent(object sender, _DDGraphEvents_MouseMoveEvent e)
        {
            if (MouseMoveEvent != null)
                MouseMoveEvent(sender, e);
        }

        internal void RaiseOnMouseDownEvent(object sender, _DDGraphEvents_MouseDownEvent e)
        {
            if (MouseDownEvent != null)
                MouseDownEvent(sender, e);
        }

        internal void RaiseOnKeyUpEvent(object sender, _DDGraphEvents_KeyUpEvent e)
        {
            if (KeyUpEvent != null)
                KeyUpEvent(sender, e);
        }

        internal void RaiseOnKeyPressEvent(object sender, _DDGraphEvents_KeyPressEvent e)
        {
            if (KeyPressEvent != null)
                KeyPressEvent(sender, e);
        }

        internal void RaiseOnKeyDownEvent(object sender, _DDGraphEvents_KeyDownEvent e)
        {
            if (KeyDownEvent != null)
                KeyDownEvent(sender, e);
        }

        internal void RaiseOnDblClick(object sender, System.EventArgs e)
        {
            if (DblClick != null)
                DblClick(sender, e);
        }

        /// <summary>
        /// Raises ClickEvent rather than the inherited Click, so handlers attached to Control.Click
        /// do not see these notifications.
        /// </summary>
        internal void RaiseOnClickEvent(object sender, System.EventArgs e)
        {
            if (ClickEvent != null)
                ClickEvent(sender, e);
        }
    }
}
