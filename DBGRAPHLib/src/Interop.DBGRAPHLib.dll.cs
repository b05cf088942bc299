/*
 * Declares the managed COM interop surface for three ActiveX controls: a graph, an intensity chart
 * and an intensity graph. Each control has an interface marked with CoClassAttribute that carries
 * its class's GUID, so C# code can write new DGraph() and get a DGraphClass object. Callers
 * normally work through these interfaces. The classes are ComImport with extern InternalCall
 * methods and no managed bodies, so the runtime forwards every call to the native control
 * registered under the GuidAttribute CLSID. Creating one throws a COMException if that class is
 * not registered. Data arrays reach the controls as VARIANTs through PlotGraph, PlotGraphs,
 * AddPlane and PlotPlane, and events surface through the _Event interfaces named in
 * ComSourceInterfacesAttribute, whose string lists source interfaces ended by a double null.
 */
namespace DBGRAPHLib {
    
    
    /// <summary>
    ///The CoClass DGraphClass.
    ///</summary>
    [System.Runtime.InteropServices.CoClassAttribute(typeof(DGraphClass))]
    [System.Runtime.InteropServices.GuidAttribute("1083E7A3-799F-11D5-9E88-0080AD894B72")]
    public interface DGraph : _DDGraph, _DDGraphEvents_Event {
    }

    /// <summary>
    ///The CoClass DIntenChartClass.
    ///</summary>
    [System.Runtime.InteropServices.CoClassAttribute(typeof(DIntenChartClass))]
    [System.Runtime.InteropServices.GuidAttribute("1083E7AF-799F-11D5-9E88-0080AD894B72")]
    public interface DIntenChart : _DDIntenChart, _DDIntenChartEvents_Event {
    }
    


    /// <summary>
    ///The CoClass DIntenGraphClass.
    ///</summary>
    [System.Runtime.InteropServices.CoClassAttribute(typeof(DIntenGraphClass))]
    [System.Runtime.InteropServices.GuidAttribute("1083E7AC-799F-11D5-9E88-0080AD894B72")]
    public interface DIntenGraph : _DDIntenGraph, _DDIntenGraphEvents_Event {
    }

    /// <summary>
    ///The graph control class.
    ///</summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.GuidAttribute("1083E7A3-799F-11D5-9E88-0080AD894B72")]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("DBGRAPHLib._DDGraphEvents\0\0")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate | System.Runtime.InteropServices.TypeLibTypeFlags.FControl)]
    public partial class DGraphClass : _DDGraph, DGraph, _DDGraphEvents_Event {
        /// <summary>
        /// Refresh and AboutBox use negative DispIds, the reserved stock ids of OLE Automation,
        /// while the other members use positive ids. The positive ids are tied to each class, so
        /// the same method name can carry a different id in another class.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-550)]
        public virtual extern void Refresh();
        /// <summary>
        /// Data is marshalled as a VARIANT because of UnmanagedType.Struct, so a managed array
        /// reaches the control as a SAFEARRAY inside a VARIANT. It is passed by ref, so the control
        /// may write back into the caller's variable. PlotNo picks which plot of the graph receives
        /// the data. The short return comes straight from the control, and this class does not
        /// interpret it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(15)]
        public virtual extern short PlotGraph([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object Data, short PlotNo);
        /// <summary>
        /// This removes the data of every plot at once. Per-plot settings made through SetPlotParam
        /// or SetPlotColor are separate calls, and this class does not say whether clearing
        /// keeps them.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(16)]
        public virtual extern void ClearPlots();
        /// <summary>
        /// Data goes out as a by-ref VARIANT, as in PlotGraph. bInvertedOrder is an optional object
        /// that is also sent as a VARIANT. When a C# caller leaves it out, Type.Missing is passed,
        /// so the control gets a missing-parameter VARIANT rather than false. Passing true or false
        /// boxes a bool. The short result is returned unread.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(17)]
        public virtual extern short PlotGraphs([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object Data, short PlotNum, [System.Runtime.InteropServices.Optional] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object bInvertedOrder);
        /// <summary>
        /// ViewNumber is an int passed unchanged, and this class sets no range for it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(18)]
        public virtual extern void SetXAxisViewNumber(int ViewNumber);
        /// <summary>
        /// Min and Max are doubles passed as given. This class does not check that Min is below
        /// Max, so callers should keep that order.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(19)]
        public virtual extern void SetYAxisMinMax(double Min, double Max);
        /// <summary>
        /// IsLog is an int rather than a bool, so any integer the caller passes reaches the control
        /// as is; the wrapper does not reduce it to 0 or 1.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(20)]
        public virtual extern void SetYAxisLog(int IsLog);
        /// <summary>
        /// Both bounds travel as doubles even when IsMapping is zero, because the wrapper always
        /// sends all three arguments, and it does not compare MappingMin with MappingMax.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(21)]
        public virtual extern void SetYAxisMapping(int IsMapping, double MappingMin, double MappingMax);
        /// <summary>
        /// Same layout as SetYAxisTickSpacing (a short mode, then three doubles) but with DispId 22
        /// instead of 23. The last parameter is spelled BaseNember here, so callers that use named
        /// arguments must use that exact spelling.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(22)]
        public virtual extern void SetXAxisTickSpacing(short TickMode, double MajorNumer, double MinorNumber, double BaseNember);
        /// <summary>
        /// TickMode is a short and selects how the following three numbers are read. This class
        /// attaches no meaning to particular mode values.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        public virtual extern void SetYAxisTickSpacing(short TickMode, double MajorNumber, double MinorNumber, double BaseNumber);
        /// <summary>
        /// Four int switches in the order top, bottom, major, minor. Because all four share one
        /// type, swapped arguments still compile, and named arguments keep them straight.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(24)]
        public virtual extern void SetXAxisTickMark(int TopTick, int BottomTick, int MajorTick, int MinorTick);
        /// <summary>
        /// Mirrors SetXAxisTickMark, with left and right in place of top and bottom, and carries
        /// the same risk of silently swapping four ints.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(25)]
        public virtual extern void SetYAxisTickMark(int LeftTick, int RightTick, int MajorTick, int MinorTick);
        /// <summary>
        /// Two ints, top first and then bottom, passed unchanged.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(26)]
        public virtual extern void SetXAxisTickLabel(int TopLabel, int BottomLabel);
        /// <summary>
        /// Left comes before right, the same order SetYAxisTickMark uses for its first two
        /// arguments.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(27)]
        public virtual extern void SetYAxisTickLabel(int LeftLabel, int RightLabel);
        /// <summary>
        /// MajorGrid precedes MinorGrid, the same major-then-minor order the tick-mark setters use.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(28)]
        public virtual extern void SetXAxisGrid(int MajorGrid, int MinorGrid);
        /// <summary>
        /// Y-axis counterpart of SetXAxisGrid with the same major-then-minor order and DispId 29.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(29)]
        public virtual extern void SetYAxisGrid(int MajorGrid, int MinorGrid);
        /// <summary>
        /// PlotNumber comes first, as in SetPlotColor, and this class gives no meaning to the five
        /// style codes that follow. A short holds -32768 to 32767, so an int cast such as
        /// (short)40000 wraps to -25536 before the value reaches the control.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(30)]
        public virtual extern void SetPlotParam(short PlotNumber, short LineStyle, short LineWidth, short PointStyle, short Interpolation, short FillBase);
        /// <summary>
        /// Each color is an OLE_COLOR carried as a uint. For plain RGB colors the low byte is red,
        /// the next is green, then blue, with a zero high byte, so pure red is 0x000000FF and pure
        /// blue is 0x00FF0000. System.Drawing.ColorTranslator.ToOle produces this layout as an int,
        /// which must be cast to uint.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(31)]
        public virtual extern void SetPlotColor(short PlotNumber, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] uint LineColor, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] uint PointColor, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] uint FillColor);
        /// <summary>
        /// IsAutoscale is an int, not a bool, so any integer passes through unchanged instead of
        /// being reduced to 0 or 1.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(32)]
        public virtual extern void SetXAxisAutoscale(int IsAutoscale);
        /// <summary>
        /// Same int flag handling as SetXAxisAutoscale, under DispId 33.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(33)]
        public virtual extern void SetYAxisAutoscale(int IsAutoscale);
        /// <summary>
        /// FormatString is marshalled as a BSTR, and a null string arrives as a null BSTR. The
        /// control, not this class, reads the format syntax.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(34)]
        public virtual extern void SetXAxisLabelFormat([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FormatString);
        /// <summary>
        /// Same BSTR marshalling as the X-axis format setter, under DispId 35.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(35)]
        public virtual extern void SetYAxisLabelFormat([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FormatString);
        /// <summary>
        /// Caption travels as a BSTR and GridArrangement as a short. The int result comes back from
        /// the control unchanged, and this class gives its values no meaning.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(36)]
        public virtual extern int PrintEntireGraph([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Caption, short GridArrangement);
        /// <summary>
        /// Takes no arguments and, like PrintEntireGraph, hands back the control's int result
        /// without reading it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(37)]
        public virtual extern int PrintScreenGraph();
        /// <summary>
        /// FENVEVIA is passed through as an int. This class gives no meaning for it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(40)]
        public virtual extern void InternalTest(int FENVEVIA);
        /// <summary>
        /// Takes no arguments and returns nothing. Its DispId is the same stock value used by
        /// AboutBox in the other two classes.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        public virtual extern void AboutBox();
    }

    /// <summary>
    ///The intensity chart control class.
    ///</summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("1083E7AF-799F-11D5-9E88-0080AD894B72")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate | System.Runtime.InteropServices.TypeLibTypeFlags.FControl)]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("DBGRAPHLib._DDIntenChartEvents\0\0")]
    public class DIntenChartClass : _DDIntenChart, DIntenChart, _DDIntenChartEvents_Event {
        /// <summary>
        /// xyData is sent as a by-ref VARIANT, so a managed array arrives as a SAFEARRAY and the
        /// control may write back into the caller's variable. Because the parameter is ref object,
        /// the caller must first store the array in a variable typed object. The short result is
        /// returned unread.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        public virtual extern short AddPlane([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object xyData);
        /// <summary>
        /// Takes no arguments. Its DispId 13 belongs to this class and differs from the intensity
        /// graph's ClearPlot, which uses 10.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(13)]
        public virtual extern void ClearPlot();
        /// <summary>
        /// ViewNumber is an int passed unchanged, under DispId 14 in this class.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(14)]
        public virtual extern void SetXAxisViewNumber(int ViewNumber);
        /// <summary>
        /// Y-axis partner of SetXAxisViewNumber, with the same unchecked int argument.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(15)]
        public virtual extern void SetYAxisViewNumber(int ViewNumber);
        /// <summary>
        /// TickMode picks how the three doubles are read. This class gives the mode values no
        /// meaning, and its DispId 16 differs from the graph's 22 for the same name.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(16)]
        public virtual extern void SetXAxisTickSpacing(short TickMode, double MajorNumber, double MinorNumber, double BaseNumber);
        /// <summary>
        /// Same short-plus-three-doubles layout as the X-axis version. A TickMode outside the short
        /// range needs a wrapping cast, so (short)32768 becomes -32768.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(17)]
        public virtual extern void SetYAxisTickSpacing(short TickMode, double MajorNumber, double MinorNumber, double BaseNumber);
        /// <summary>
        /// Top, bottom, major, minor, all ints, so argument order is checked only by the caller.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(18)]
        public virtual extern void SetXAxisTickMark(int TopTick, int BottomTick, int MajorTick, int MinorTick);
        /// <summary>
        /// Left, right, major, minor, in the same order as the graph control's version but under
        /// DispId 19.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(19)]
        public virtual extern void SetYAxisTickMark(int LeftTick, int RightTick, int MajorTick, int MinorTick);
        /// <summary>
        /// Top label switch first, then bottom, both passed unchanged.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(20)]
        public virtual extern void SetXAxisTickLabel(int TopLabel, int BottomLabel);
        /// <summary>
        /// Left label switch first, then right.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(21)]
        public virtual extern void SetYAxisTickLabel(int LeftLabel, int RightLabel);
        /// <summary>
        /// Major grid first, then minor, both ints passed unchanged.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(22)]
        public virtual extern void SetXAxisGrid(int MajorGrid, int MinorGrid);
        /// <summary>
        /// FormatString goes out as a BSTR, and the control interprets its contents.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        public virtual extern void SetXAxisLabelFormat([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FormatString);
        /// <summary>
        /// Same BSTR marshalling as SetXAxisLabelFormat, under DispId 24.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(24)]
        public virtual extern void SetYAxisLabelFormat([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FormatString);
        /// <summary>
        /// index is passed as given, and this class keeps no record of which indexes have colors.
        /// Color is an OLE_COLOR uint with the same byte layout described for SetPlotColor, so
        /// green is 0x0000FF00.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(25)]
        public virtual extern void SetZAxisColor(short index, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] uint Color);
        /// <summary>
        /// Y-axis grid switches, major before minor. In this class the DispId 26 comes after
        /// SetZAxisColor rather than next to the X-axis grid setter.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(26)]
        public virtual extern void SetYAxisGrid(int MajorGrid, int MinorGrid);
        /// <summary>
        /// ColorIndex is passed unchanged. Because this class tracks no colors, deleting an index
        /// that was never set is left to the control to handle.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(27)]
        public virtual extern void DeleteZAxisColor(short ColorIndex);
        /// <summary>
        /// FENVEVIA is an int passed unchanged. The same method name uses DispId 29 here, 40 in the
        /// graph class and 28 in the intensity graph class.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(29)]
        public virtual extern void InternalTest(int FENVEVIA);
        /// <summary>
        /// No arguments and no result; it uses the same stock DispId as the other classes.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        public virtual extern void AboutBox();
    }

    /// <summary>
    ///The intensity graph control class.
    ///</summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate | System.Runtime.InteropServices.TypeLibTypeFlags.FControl)]
    [System.Runtime.InteropServices.GuidAttribute("1083E7AC-799F-11D5-9E88-0080AD894B72")]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("DBGRAPHLib._DDIntenGraphEvents\0\0")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public partial class DIntenGraphClass : _DDIntenGraph, DIntenGraph, _DDIntenGraphEvents_Event {
        /// <summary>
        /// Stock Refresh with no arguments, under the same negative DispId as the graph class.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-550)]
        public virtual extern void Refresh();
        /// <summary>
        /// Works like AddPlane in the chart class: xyData is a by-ref VARIANT held in an
        /// object-typed variable, the control may write back into it, and the short result is
        /// returned unread. Here the DispId is 9.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        public virtual extern short PlotPlane([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref object xyData);
        /// <summary>
        /// Takes no arguments, under DispId 10, which differs from the chart class's 13.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        public virtual extern void ClearPlot();
        /// <summary>
        /// ViewNumber is an int passed unchanged, and this class sets no range for it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        public virtual extern void SetXAxisViewNumber(int ViewNumber);
        /// <summary>
        /// Y-axis partner of SetXAxisViewNumber, under DispId 12.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        public virtual extern void SetYAxisViewNumber(int ViewNumber);
        /// <summary>
        /// A short mode followed by major, minor and base doubles, passed through without checks.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(13)]
        public virtual extern void SetXAxisTickSpacing(short TickMode, double MajorNumber, double MinorNumber, double BaseNumber);
        /// <summary>
        /// Same layout as the X-axis tick spacing setter, under DispId 14.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(14)]
        public virtual extern void SetYAxisTickSpacing(short TickMode, double MajorNumber, double MinorNumber, double BaseNumber);
        /// <summary>
        /// Four ints in the order top, bottom, major, minor; swapped arguments still compile.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(15)]
        public virtual extern void SetXAxisTickMark(int TopTick, int BottomTick, int MajorTick, int MinorTick);
        /// <summary>
        /// Four ints in the order left, right, major, minor.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(16)]
        public virtual extern void SetYAxisTickMark(int LeftTick, int RightTick, int MajorTick, int MinorTick);
        /// <summary>
        /// Top, then bottom, passed unchanged.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(17)]
        public virtual extern void SetXAxisTickLabel(int TopLabel, int BottomLabel);
        /// <summary>
        /// Left, then right, passed unchanged.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(18)]
        public virtual extern void SetYAxisTickLabel(int LeftLabel, int RightLabel);
        /// <summary>
        /// Major grid switch first, then minor.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(19)]
        public virtual extern void SetXAxisGrid(int MajorGrid, int MinorGrid);
        /// <summary>
        /// FormatString is marshalled as a BSTR, and a null string arrives as a null BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(20)]
        public virtual extern void SetXAxisLabelFormat([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FormatString);
        /// <summary>
        /// Same BSTR marshalling as the X-axis format setter, under DispId 21.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(21)]
        public virtual extern void SetYAxisLabelFormat([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FormatString);
        /// <summary>
        /// Major, then minor, under DispId 22.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(22)]
        public virtual extern void SetYAxisGrid(int MajorGrid, int MinorGrid);
        /// <summary>
        /// index is passed as given, and Color is an OLE_COLOR uint laid out low byte red, then
        /// green, then blue.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        public virtual extern void SetZAxisColor(short index, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] uint Color);
        /// <summary>
        /// ColorIndex is passed unchanged, and this class keeps no color list to check it against.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(24)]
        public virtual extern void DeleteZAxisColor(short ColorIndex);
        /// <summary>
        /// IsAutoscale is an int handed over unchanged, not narrowed to 0 or 1.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(25)]
        public virtual extern void SetXAxisAutoscale(int IsAutoscale);
        /// <summary>
        /// The X and Y autoscale setters here do not share a name prefix, so callers, including
        /// late-bound ones, must use each name exactly as declared. IsAutoscale is an int passed
        /// unchanged.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(26)]
        public virtual extern void SexYAxisAutoscale(int IsAutoscale);
        /// <summary>
        /// FENVEVIA is an int passed unchanged, under DispId 28 in this class.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(28)]
        public virtual extern void InternalTest(int FENVEVIA);
        /// <summary>
        /// No arguments and no result, under the same stock DispId as AboutBox in the other
        /// classes.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        public virtual extern void AboutBox();
    }
}
