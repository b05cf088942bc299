// The properties and types that the wrappers (AxDBGRAPHLib) use of the graph controls and the type library lacks.
namespace DBGRAPHLib
{
    /// <summary>
    /// Each of these five interfaces has no members and adds only a type name; DChart and DXYGraph
    /// below list two of them beside a control interface, which shapes the type relationships but
    /// adds no events or methods.
    /// </summary>
    public interface _DDChartEvents_Event { }
    public interface _DDXYGraphEvents_Event { }
    public interface _DDGraphEvents_Event { }
    public interface _DDIntenChartEvents_Event { }
    public interface _DDIntenGraphEvents_Event { }
    /// <summary>
    /// DChart and DXYGraph inherit every member of _DDChart or _DDXYGraph and nothing from the
    /// empty event interfaces, so code holding a DChart can reach only _DDChart members.
    /// </summary>
    public interface DChart : _DDChart, _DDChartEvents_Event { }
    public interface DXYGraph : _DDXYGraph, _DDXYGraphEvents_Event { }
    /// <summary>
    /// DColorMap adds nothing over IDColorMap and serves as the type of the ColorMap property
    /// below.
    /// </summary>
    public interface DColorMap : IDColorMap { }
    /// <summary>
    /// DAxis and DSAxis declare the same two double properties but are unrelated types, so a DSAxis
    /// cannot be assigned where a DAxis is expected; compare XAxis on _DDGraph with XAxis on
    /// _DDXYGraph.
    /// </summary>
    public interface DAxis { double Maximum { get; set; } double Minimum { get; set; } }
    public interface DSAxis { double Maximum { get; set; } double Minimum { get; set; } }
    /// <summary>
    /// A DPlot has no members, so Plot1 to Plot8 can only be stored or passed back, not inspected
    /// through this type.
    /// </summary>
    public interface DPlot { }
    /// <summary>
    /// ClassInterfaceType.None stops a class interface from being generated, so COM sees this sink
    /// only through the _DDGraphEvents interface it implements.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _DDGraphEvents_SinkHelper : _DDGraphEvents
    {
        /// <summary>
        /// Each delegate field may be null, and its event method checks it first, so an event that
        /// arrives with no handler assigned is ignored; assigning a field with = replaces the
        /// handler stored there.
        /// </summary>
        public _DDGraphEvents_ClickEventHandler m_ClickDelegate;
        public _DDGraphEvents_DblClickEventHandler m_DblClickDelegate;
        public _DDGraphEvents_KeyDownEventHandler m_KeyDownDelegate;
        public _DDGraphEvents_KeyPressEventHandler m_KeyPressDelegate;
        public _DDGraphEvents_KeyUpEventHandler m_KeyUpDelegate;
        public _DDGraphEvents_MouseDownEventHandler m_MouseDownDelegate;
        public _DDGraphEvents_MouseMoveEventHandler m_MouseMoveDelegate;
        public _DDGraphEvents_MouseUpEventHandler m_MouseUpDelegate;
        public _DDGraphEvents_ReadyStateChangeEventHandler m_ReadyStateChangeDelegate;
        public int m_dwCookie;
        /// <summary>
        /// For example, while m_ClickDelegate is null, Click returns at once; once the field is
        /// set, every Click call invokes it with no arguments.
        /// </summary>
        public void Click() { if (m_ClickDelegate != null) m_ClickDelegate(); }
        public void DblClick() { if (m_DblClickDelegate != null) m_DblClickDelegate(); }
        /// <summary>
        /// KeyCode is passed by ref into the delegate, so a handler's new value goes back to
        /// whoever called KeyDown.
        /// </summary>
        public void KeyDown(ref short KeyCode, short Shift) { if (m_KeyDownDelegate != null) m_KeyDownDelegate(ref KeyCode, Shift); }
        public void KeyPress(ref short KeyAscii) { if (m_KeyPressDelegate != null) m_KeyPressDelegate(ref KeyAscii); }
        public void KeyUp(ref short KeyCode, short Shift) { if (m_KeyUpDelegate != null) m_KeyUpDelegate(ref KeyCode, Shift); }
        /// <summary>
        /// The mouse coordinates and flags are forwarded unchanged; this class does no scaling or
        /// translation.
        /// </summary>
        public void MouseDown(short Button, short Shift, int x, int y) { if (m_MouseDownDelegate != null) m_MouseDownDelegate(Button, Shift, x, y); }
        public void MouseMove(short Button, short Shift, int x, int y) { if (m_MouseMoveDelegate != null) m_MouseMoveDelegate(Button, Shift, x, y); }
        public void MouseUp(short Button, short Shift, int x, int y) { if (m_MouseUpDelegate != null) m_MouseUpDelegate(Button, Shift, x, y); }
        public void ReadyStateChange() { if (m_ReadyStateChangeDelegate != null) m_ReadyStateChangeDelegate(); }
    }
    public partial interface _DDGraph
    {
        /// <summary>
        /// Colors are uint here, the same unsigned 32-bit form the slide interface uses for
        /// OLE_COLOR.
        /// </summary>
        uint BackColor { get; set; }
        string Caption { get; set; }
        stdole.StdFont Font { get; set; }
        uint CaptionColor { get; set; }
        uint PlotAreaColor { get; set; }
        enumPlotMode PlotMode { get; set; }
        /// <summary>
        /// PlotNum is a short, while the plots are eight separate fixed properties, Plot1 to Plot8,
        /// rather than an indexed collection.
        /// </summary>
        short PlotNum { get; set; }
        DPlot Plot1 { get; set; }
        DPlot Plot2 { get; set; }
        DPlot Plot3 { get; set; }
        DPlot Plot4 { get; set; }
        DPlot Plot5 { get; set; }
        DPlot Plot6 { get; set; }
        DPlot Plot7 { get; set; }
        DPlot Plot8 { get; set; }
        /// <summary>
        /// On this graph XAxis is a DSAxis and YAxis a DAxis, while the XY graph uses DAxis for
        /// both axes.
        /// </summary>
        DSAxis XAxis { get; set; }
        DAxis YAxis { get; set; }
        bool Border { get; set; }
        short PlotResolution { get; set; }
    }
    public partial interface _DDXYGraph
    {
        uint BackColor { get; set; }
        string Caption { get; set; }
        stdole.StdFont Font { get; set; }
        uint CaptionColor { get; set; }
        uint PlotAreaColor { get; set; }
        short PlotNum { get; set; }
        DAxis XAxis { get; set; }
        DAxis YAxis { get; set; }
        DPlot Plot1 { get; set; }
        DPlot Plot2 { get; set; }
        DPlot Plot3 { get; set; }
        DPlot Plot4 { get; set; }
        DPlot Plot5 { get; set; }
        DPlot Plot6 { get; set; }
        DPlot Plot7 { get; set; }
        DPlot Plot8 { get; set; }
        bool Border { get; set; }
        /// <summary>
        /// SlideNo exists only on the XY graph, and it is an int rather than a short like PlotNum.
        /// </summary>
        int SlideNo { get; set; }
    }
    public partial interface _DDIntenGraph
    {
        uint BackColor { get; set; }
        string Caption { get; set; }
        stdole.StdFont Font { get; set; }
        uint CaptionColor { get; set; }
        uint PlotAreaColor { get; set; }
        /// <summary>
        /// ZInterpolation and ZVisible are ints while Border is a bool, so assigning true or false
        /// to the Z properties does not compile without a conversion.
        /// </summary>
        int ZInterpolation { get; set; }
        int ZVisible { get; set; }
        DSAxis XAxis { get; set; }
        DAxis YAxis { get; set; }
        DAxis ZAxis { get; set; }
        DColorMap ColorMap { get; set; }
        bool Border { get; set; }
    }
    public partial class DGraphClass
    {
        /// <summary>
        /// Each property is virtual and extern, so it has no C# body; the list matches _DDGraph
        /// property for property, in both names and types, and a change to one must be mirrored in
        /// the other.
        /// </summary>
        public virtual extern uint BackColor { get; set; }
        public virtual extern string Caption { get; set; }
        public virtual extern stdole.StdFont Font { get; set; }
        public virtual extern uint CaptionColor { get; set; }
        public virtual extern uint PlotAreaColor { get; set; }
        public virtual extern enumPlotMode PlotMode { get; set; }
        public virtual extern short PlotNum { get; set; }
        public virtual extern DPlot Plot1 { get; set; }
        public virtual extern DPlot Plot2 { get; set; }
        public virtual extern DPlot Plot3 { get; set; }
        public virtual extern DPlot Plot4 { get; set; }
        public virtual extern DPlot Plot5 { get; set; }
        public virtual extern DPlot Plot6 { get; set; }
        public virtual extern DPlot Plot7 { get; set; }
        public virtual extern DPlot Plot8 { get; set; }
        public virtual extern DSAxis XAxis { get; set; }
        public virtual extern DAxis YAxis { get; set; }
        public virtual extern bool Border { get; set; }
        public virtual extern short PlotResolution { get; set; }
    }
    public partial class DXYGraphClass
    {
        /// <summary>
        /// These properties match _DDXYGraph one for one in the same way, including SlideNo and
        /// DAxis for both axes.
        /// </summary>
        public virtual extern uint BackColor { get; set; }
        public virtual extern string Caption { get; set; }
        public virtual extern stdole.StdFont Font { get; set; }
        public virtual extern uint CaptionColor { get; set; }
        public virtual extern uint PlotAreaColor { get; set; }
        public virtual extern short PlotNum { get; set; }
        public virtual extern DAxis XAxis { get; set; }
        public virtual extern DAxis YAxis { get; set; }
        public virtual extern DPlot Plot1 { get; set; }
        public virtual extern DPlot Plot2 { get; set; }
        public virtual extern DPlot Plot3 { get; set; }
        public virtual extern DPlot Plot4 { get; set; }
        public virtual extern DPlot Plot5 { get; set; }
        public virtual extern DPlot Plot6 { get; set; }
        public virtual extern DPlot Plot7 { get; set; }
        public virtual extern DPlot Plot8 { get; set; }
        public virtual extern bool Border { get; set; }
        public virtual extern int SlideNo { get; set; }
    }
    public partial class DIntenGraphClass
    {
        /// <summary>
        /// These match _DDIntenGraph property for property, including the int Z members, ZAxis and
        /// ColorMap.
        /// </summary>
        public virtual extern uint BackColor { get; set; }
        public virtual extern string Caption { get; set; }
        public virtual extern stdole.StdFont Font { get; set; }
        public virtual extern uint CaptionColor { get; set; }
        public virtual extern uint PlotAreaColor { get; set; }
        public virtual extern int ZInterpolation { get; set; }
        public virtual extern int ZVisible { get; set; }
        public virtual extern DSAxis XAxis { get; set; }
        public virtual extern DAxis YAxis { get; set; }
        public virtual extern DAxis ZAxis { get; set; }
        public virtual extern DColorMap ColorMap { get; set; }
        public virtual extern bool Border { get; set; }
    }
    public partial interface _DDChart
    {
        /// <summary>
        /// Only YAxis, typed DAxis, is declared on _DDChart here.
        /// </summary>
        DAxis YAxis { get; set; }
    }
    public partial class DChartClass
    {
        /// <summary>
        /// DChartClass declares the same single YAxis property, with the same DAxis type as
        /// _DDChart.
        /// </summary>
        public virtual extern DAxis YAxis { get; set; }
    }
}
