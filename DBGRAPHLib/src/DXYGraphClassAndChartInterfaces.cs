/*
 * Declares managed bindings to an ActiveX graphing control. DXYGraphClass is a creatable XY-graph
 * coclass. _DDChart and _DDChartEvents are the dispatch method and event interfaces of a chart
 * control. IDColorMap exposes one indexed property, and the delegates mirror the chart events for
 * .NET handlers. No member has a managed body: each call goes to the COM object by its DispId, so
 * range checks, defaults and return codes all come from the control.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DBGRAPHLib
{
  [ComImport]
  [ClassInterface(ClassInterfaceType.None)]
  [ComSourceInterfaces("DBGRAPHLib._DDXYGraphEvents\0\0")]
  [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
  [Guid("1083E7A9-799F-11D5-9E88-0080AD894B72")]
  public partial class DXYGraphClass : _DDXYGraph, DXYGraph, _DDXYGraphEvents_Event
  {
    /// <summary>
    /// DispId -550 is the stock OLE Refresh member. Like every method of DXYGraphClass it is
    /// virtual extern with InternalCall, so the runtime forwards the call to the COM object instead
    /// of running managed code.
    /// </summary>
    [DispId(-550)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern void Refresh();

    /// <summary>
    /// The data is marshalled as a VARIANT passed by reference ([In, Out]), so the control may hand
    /// a changed VARIANT back in xyData. PlotNo selects the plot, and the short result is returned
    /// unchanged from the control.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(14)]
    public virtual extern short PlotXY([MarshalAs(UnmanagedType.Struct), In, Out] ref object xyData, short PlotNo);

    /// <summary>
    /// Takes X and Y as two separate by-reference VARIANTs and, unlike PlotXY and AppendXY, has no
    /// plot number.
    /// </summary>
    [DispId(15)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern short PlotXYs([MarshalAs(UnmanagedType.Struct), In, Out] ref object xData, [MarshalAs(UnmanagedType.Struct), In, Out] ref object yData);

    /// <summary>
    /// These DispIds belong to the XY graph and differ from _DDChart for same-named members. For
    /// example, ClearPlots is 16 here and 19 there, so an id must not be copied from one
    /// declaration to the other.
    /// </summary>
    [DispId(16)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern void ClearPlots();

    /// <summary>
    /// Min and Max go to the control as doubles with no managed check of their order. The Y-axis
    /// twin uses DispId 18.
    /// </summary>
    [DispId(17)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern void SetXAxisMinMax(double Min, double Max);

    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(18)]
    public virtual extern void SetYAxisMinMax(double Min, double Max);

    /// <summary>
    /// The log, autoscale and mapping switches take an int rather than a bool, so the value travels
    /// to the control as a 32-bit integer.
    /// </summary>
    [DispId(19)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern void SetXAxisLog(int IsLog);

    [DispId(20)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern void SetYAxisLog(int IsLog);

    [DispId(21)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern void SetXAxisAutoscale(int IsAutoscale);

    [DispId(22)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern void SetYAxisAutoscale(int IsAutoscale);

    /// <summary>
    /// The switch comes first and the mapped range second. MappingMin and MappingMax are always
    /// sent, whatever IsMapping holds.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(23)]
    public virtual extern void SetXAxisMapping(int IsMapping, double MappingMin, double MappingMax);

    [DispId(24)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern void SetYAxisMapping(int IsMapping, double MappingMin, double MappingMax);

    /// <summary>
    /// TickMode is a short the control interprets. The doubles follow in the order major, minor,
    /// base, and the Y-axis version keeps that order.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(25)]
    public virtual extern void SetXAxisTickSpacing(short TickMode, double MajorNumber, double MinorNumber, double BaseNumber);

    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(26)]
    public virtual extern void SetYAxisTickSpacing(short TickMode, double MajorNumber, double MinorNumber, double BaseNumber);

    /// <summary>
    /// The four ints bind by position, so callers must keep the order: the two edge values first,
    /// then major and minor.
    /// </summary>
    [DispId(27)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern void SetXAxisTickMark(int TopTick, int BottomTick, int MajorTick, int MinorTick);

    [DispId(28)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern void SetYAxisTickMark(int LeftTick, int RightTick, int MajorTick, int MinorTick);

    [DispId(29)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern void SetXAxisTickLabel(int TopLabel, int BottomLabel);

    [DispId(30)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern void SetYAxisTickLabel(int LeftLabel, int RightLabel);

    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(31)]
    public virtual extern void SetXAxisGrid(int MajorGrid, int MinorGrid);

    [DispId(32)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern void SetPlotParam(short PlotNumber, short LineStyle, short LineWidth, short PointStyle, short Interpolation, short FillBase);

    /// <summary>
    /// Colors are OLE_COLOR values carried as uint. Line, point and fill colors are sent separately
    /// for the plot chosen by PlotNumber.
    /// </summary>
    [DispId(33)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern void SetPlotColor(short PlotNumber, [ComAliasName("stdole.OLE_COLOR")] uint LineColor, [ComAliasName("stdole.OLE_COLOR")] uint PointColor, [ComAliasName("stdole.OLE_COLOR")] uint FillColor);

    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(34)]
    public virtual extern void SetYAxisGrid(int MajorGrid, int MinorGrid);

    /// <summary>
    /// FormatString is marshalled as a BSTR and is input only.
    /// </summary>
    [DispId(35)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern void SetXAxisLabelFormat([MarshalAs(UnmanagedType.BStr), In] string FormatString);

    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(36)]
    public virtual extern void SetYAxisLabelFormat([MarshalAs(UnmanagedType.BStr), In] string FormatString);

    /// <summary>
    /// Takes no arguments; the bool result comes straight from the control.
    /// </summary>
    [DispId(38)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern bool PrintXYGraph();

    /// <summary>
    /// Uses the same by-reference VARIANT pair as PlotXYs, plus PlotNo to select the plot. The
    /// short result is the control's own value.
    /// </summary>
    [DispId(39)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern short AppendXY([MarshalAs(UnmanagedType.Struct), In, Out] ref object xData, [MarshalAs(UnmanagedType.Struct), In, Out] ref object yData, short PlotNo);

    /// <summary>
    /// Takes a single int under the parameter name FENVEVIA. It has DispId 40 here and 47 on
    /// _DDChart.
    /// </summary>
    [DispId(40)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern void InternalTest(int FENVEVIA);

    /// <summary>
    /// The file name is marshalled as a BSTR. The int result is whatever the control returns, and
    /// no managed check of the path happens first.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(41)]
    public virtual extern int SaveImageToFile([MarshalAs(UnmanagedType.BStr), In] string Filename);

    /// <summary>
    /// index is sent as an int without a range check, and the control returns a double.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(42)]
    public virtual extern double GetSlideValue(int index);

    /// <summary>
    /// DispId -552 is the stock OLE AboutBox member.
    /// </summary>
    [DispId(-552)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    public virtual extern void AboutBox();
  }

  [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
  [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
  [Guid("1083E7A4-799F-11D5-9E88-0080AD894B72")]
  [ComImport]
  public partial interface _DDChart
  {
    /// <summary>
    /// _DDChart is an IDispatch-only interface flagged hidden in the type library. Every call
    /// therefore goes through IDispatch.Invoke with the DispId below rather than a vtable slot.
    /// Refresh keeps the stock -550 id.
    /// </summary>
    [DispId(-550)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    void Refresh();

    /// <summary>
    /// Data is a by-reference VARIANT, so the control may write it back. The short result is
    /// returned untouched.
    /// </summary>
    [DispId(18)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    short PlotChart([MarshalAs(UnmanagedType.Struct), In, Out] ref object Data);

    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(19)]
    void ClearPlots();

    /// <summary>
    /// bInvertedOrder is an optional VARIANT that C# callers may leave out. Data is by reference,
    /// as in PlotChart.
    /// </summary>
    [DispId(20)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    short PlotCharts([MarshalAs(UnmanagedType.Struct), In, Out] ref object Data, short PlotNum, [MarshalAs(UnmanagedType.Struct), In, Optional] object bInvertedOrder);

    /// <summary>
    /// ViewNumber is sent as an int. On the X side this interface has no min/max, log or mapping
    /// call, only this one.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(21)]
    void SetXAxisViewNumber(int ViewNumber);

    [DispId(22)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    void SetYAxisMinMax(double Min, double Max);

    [DispId(23)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    void SetYAxisLog(int IsLog);

    [DispId(24)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    void SetYAxisMapping(int IsMapping, double MappingMin, double MappingMax);

    /// <summary>
    /// The names MajorNumer and BaseNember differ from the Y-axis version. That matters only to
    /// callers using named arguments; position and types match.
    /// </summary>
    [DispId(25)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    void SetXAxisTickSpacing(short TickMode, double MajorNumer, double MinorNumber, double BaseNember);

    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(26)]
    void SetYAxisTickSpacing(short TickMode, double MajorNumber, double MinorNumber, double BaseNumber);

    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(27)]
    void SetXAxisTickMark(int TopTick, int BottomTick, int MajorTick, int MinorTick);

    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(28)]
    void SetYAxisTickMark(int LeftTick, int RightTick, int MajorTick, int MinorTick);

    [DispId(29)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    void SetXAxisTickLabel(int TopLabel, int BottomLabel);

    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(30)]
    void SetYAxisTickLabel(int LeftLabel, int RightLabel);

    [DispId(31)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    void SetXAxisGrid(int MajorGrid, int MinorGrid);

    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(32)]
    void SetYAxisGrid(int MajorGrid, int MinorGrid);

    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(33)]
    void SetPlotParam(short PlotNumber, short LineStyle, short LineWidth, short PointStyle, short Interpolation, short FillBase);

    [DispId(34)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    void SetPlotColor(short PlotNumber, [ComAliasName("stdole.OLE_COLOR")] uint LineColor, [ComAliasName("stdole.OLE_COLOR")] uint PointColor, [ComAliasName("stdole.OLE_COLOR")] uint FillColor);

    [DispId(35)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    void SetXAxisLabelFormat([MarshalAs(UnmanagedType.BStr), In] string FormatString);

    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(36)]
    void SetYAxisLabelFormat([MarshalAs(UnmanagedType.BStr), In] string FormatString);

    /// <summary>
    /// LinkRequest, ConnectDde and DisconnectDde take no arguments and return nothing.
    /// _DDChartEvents declares LinkOpen, LinkError and LinkClose, each carrying a plot index.
    /// </summary>
    [DispId(37)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    void LinkRequest();

    [DispId(38)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    void ConnectDde();

    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(39)]
    void DisconnectDde();

    /// <summary>
    /// Caption travels as a BSTR and GridArrangement as a short. The int result comes straight from
    /// the control, as does PrintScreenChart's.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(40)]
    int PrintHistoryChart([MarshalAs(UnmanagedType.BStr), In] string Caption, short GridArrangement);

    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(41)]
    int PrintScreenChart();

    /// <summary>
    /// Same single-int signature as DXYGraphClass.InternalTest, but with DispId 47.
    /// </summary>
    [DispId(47)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    void InternalTest(int FENVEVIA);

    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(-552)]
    void AboutBox();
  }

  /// <summary>
  /// This is the chart's event source interface, whose IDispatch members the control calls on a
  /// sink. Ids -600 through -609 are the standard OLE stock events for click, double click, keys,
  /// mouse and ready state.
  /// </summary>
  [TypeLibType(TypeLibTypeFlags.FDispatchable)]
  [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
  [Guid("1083E7A5-799F-11D5-9E88-0080AD894B72")]
  [ComImport]
  public interface _DDChartEvents
  {
    /// <summary>
    /// Click and DblClick carry no arguments; only the mouse events report a position.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(-600)]
    void Click();

    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(-601)]
    void DblClick();

    /// <summary>
    /// KeyCode is passed by reference, so a handler may overwrite it and the new value goes back to
    /// the control. Shift is input only.
    /// </summary>
    [DispId(-602)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    void KeyDown([In, Out] ref short KeyCode, [In] short Shift);

    [DispId(-603)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    void KeyPress([In, Out] ref short KeyAscii);

    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(-604)]
    void KeyUp([In, Out] ref short KeyCode, [In] short Shift);

    /// <summary>
    /// x and y are OLE_XPOS_PIXELS and OLE_YPOS_PIXELS values, that is, pixel positions carried as
    /// ints. Button and Shift are shorts passed as given.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(-605)]
    void MouseDown([In] short Button, [In] short Shift, [In, ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [In, ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(-606)]
    void MouseMove([In] short Button, [In] short Shift, [In, ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [In, ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

    [DispId(-607)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    void MouseUp([In] short Button, [In] short Shift, [In, ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [In, ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

    /// <summary>
    /// DispId -609 is the stock ReadyStateChange event, and it carries no arguments.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(-609)]
    void ReadyStateChange();

    /// <summary>
    /// Custom events start at DispId 1, and each link event carries the index of the plot it
    /// concerns as a short.
    /// </summary>
    [DispId(1)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    void LinkClose([In] short plotIndex);

    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [DispId(2)]
    void LinkError([In] short plotIndex, [In] short Linkerr);

    /// <summary>
    /// cancel, like LinkError's Linkerr, is passed by value with [In], unlike the by-reference key
    /// codes above.
    /// </summary>
    [DispId(3)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    void LinkOpen([In] short plotIndex, [In] short cancel);
  }

  /// <summary>
  /// IDColorMap exposes one indexed property, UserMark, as a get_/set_ pair marked SpecialName. C#
  /// has no syntax for indexed COM properties, so callers invoke the two methods directly.
  /// </summary>
  [TypeLibType(TypeLibTypeFlags.FDispatchable)]
  [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
  [Guid("1083E79F-799F-11D5-9E88-0080AD894B72")]
  [ComImport]
  public interface IDColorMap
  {
    /// <summary>
    /// Getter and setter share DispId 2. IDispatch tells them apart by invoke kind, property get
    /// versus property put.
    /// </summary>
    [DispId(2)]
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [SpecialName]
    short get_UserMark([In] short index);

    /// <summary>
    /// p1 is the value stored at index, and both are shorts.
    /// </summary>
    [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
    [SpecialName]
    [DispId(2)]
    void set_UserMark([In] short index, [In] short p1);
  }

  /// <summary>
  /// These delegates are ComVisible(false), so COM never sees them. Each matches one _DDChartEvents
  /// member with the same parameters and passing modes.
  /// </summary>
  [ComVisible(false)]
  public delegate void _DDChartEvents_KeyUpEventHandler(ref short KeyCode, short Shift);

  /// <summary>
  /// plotIndex and cancel arrive by value, mirroring LinkOpen.
  /// </summary>
  [ComVisible(false)]
  public delegate void _DDChartEvents_LinkOpenEventHandler(short plotIndex, short cancel);

  [ComVisible(false)]
  public delegate void _DDChartEvents_MouseUpEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

  [ComVisible(false)]
  public delegate void _DDChartEvents_ClickEventHandler();

  [ComVisible(false)]
  public delegate void _DDChartEvents_DblClickEventHandler();

  /// <summary>
  /// KeyCode stays ref here, as in KeyDown, so a handler's assignment writes through to the same
  /// argument.
  /// </summary>
  [ComVisible(false)]
  public delegate void _DDChartEvents_KeyDownEventHandler(ref short KeyCode, short Shift);

  [ComVisible(false)]
  public delegate void _DDChartEvents_KeyPressEventHandler(ref short KeyAscii);

  [ComVisible(false)]
  public delegate void _DDChartEvents_LinkCloseEventHandler(short plotIndex);

  [ComVisible(false)]
  public delegate void _DDChartEvents_LinkErrorEventHandler(short plotIndex, short Linkerr);

  /// <summary>
  /// The coordinates keep the OLE pixel aliases from the event interface, with x horizontal and y
  /// vertical.
  /// </summary>
  [ComVisible(false)]
  public delegate void _DDChartEvents_MouseDownEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

  [ComVisible(false)]
  public delegate void _DDChartEvents_MouseMoveEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
}
