/*
 * Declares the managed view of two charting ActiveX controls. For each control it provides a
 * dispatch-only command interface, a dispatch-only event interface and one delegate per event. A
 * caller casts the control's COM object to the command interface. Every call then goes through
 * IDispatch::Invoke by the member's DispId, not by vtable slot or name, and the arguments are
 * packed into VARIANTs. Events run the other way: the control invokes the event interface's
 * DispIds on a sink, and each delegate gives a handler the same argument list as its event. No
 * member has a managed body, so all behaviour lives in the controls.
 */
namespace DBGRAPHLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Matches the argument-free ReadyStateChange events below. ComVisible(false) keeps it out of
    /// any type library exported from this assembly, so only managed code sees it.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DDChartEvents_ReadyStateChangeEventHandler();

    [ComImport, Guid("1083E7A1-799F-11D5-9E88-0080AD894B72"), TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FHidden), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public partial interface _DDGraph
    {
        /// <summary>
        /// DispId -552 is the standard DISPID_ABOUTBOX, so this reaches the control's stock about
        /// box.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
        void AboutBox();
        /// <summary>
        /// DispId -550 is the standard DISPID_REFRESH, the stock request for the control to
        /// repaint.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-550)]
        void Refresh();
        /// <summary>
        /// Data is passed by reference as a VARIANT, so the argument must be an object variable,
        /// for example a boxed array, and the control can write back into it. PlotNo is a 16-bit
        /// short, so plot numbers above 32767 cannot be passed.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(15)]
        short PlotGraph([MarshalAs(UnmanagedType.Struct)] ref object Data, short PlotNo);
        [DispId(0x10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ClearPlots();
        /// <summary>
        /// bInvertedOrder may be omitted. C# then passes Type.Missing, which reaches the control as
        /// the standard "parameter not found" VARIANT rather than as a false or zero value.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x11)]
        short PlotGraphs([MarshalAs(UnmanagedType.Struct)] ref object Data, short PlotNum, [Optional, MarshalAs(UnmanagedType.Struct)] object bInvertedOrder);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x12)]
        void SetXAxisViewNumber(int ViewNumber);
        [DispId(0x13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetYAxisMinMax(double Min, double Max);
        /// <summary>
        /// IsLog is an int, not a bool, so a C# flag must be converted first, for example flag ? 1
        /// : 0. The same holds for the other int switches here. DispId 20 is 0x14, which keeps the
        /// run from 0x13 to 0x15 unbroken.
        /// </summary>
        [DispId(20), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetYAxisLog(int IsLog);
        [DispId(0x15), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetYAxisMapping(int IsMapping, double MappingMin, double MappingMax);
        /// <summary>
        /// MajorNumer and BaseNember keep their spelling as declared. Invoke passes arguments by
        /// position, so only the DispId and the order of the four arguments decide what the control
        /// receives.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x16)]
        void SetXAxisTickSpacing(short TickMode, double MajorNumer, double MinorNumber, double BaseNember);
        [DispId(0x17), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetYAxisTickSpacing(short TickMode, double MajorNumber, double MinorNumber, double BaseNumber);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x18)]
        void SetXAxisTickMark(int TopTick, int BottomTick, int MajorTick, int MinorTick);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x19)]
        void SetYAxisTickMark(int LeftTick, int RightTick, int MajorTick, int MinorTick);
        [DispId(0x1a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetXAxisTickLabel(int TopLabel, int BottomLabel);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1b)]
        void SetYAxisTickLabel(int LeftLabel, int RightLabel);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1c)]
        void SetXAxisGrid(int MajorGrid, int MinorGrid);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1d)]
        void SetYAxisGrid(int MajorGrid, int MinorGrid);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(30)]
        void SetPlotParam(short PlotNumber, short LineStyle, short LineWidth, short PointStyle, short Interpolation, short FillBase);
        /// <summary>
        /// Each colour is an OLE_COLOR held in a uint, laid out as 0x00BBGGRR. Pure red is
        /// therefore 0x000000FF and pure blue 0x00FF0000. ColorTranslator.ToOle returns an int,
        /// which needs a cast to uint before the call.
        /// </summary>
        [DispId(0x1f), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetPlotColor(short PlotNumber, [ComAliasName("stdole.OLE_COLOR")] uint LineColor, [ComAliasName("stdole.OLE_COLOR")] uint PointColor, [ComAliasName("stdole.OLE_COLOR")] uint FillColor);
        [DispId(0x20), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetXAxisAutoscale(int IsAutoscale);
        [DispId(0x21), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetYAxisAutoscale(int IsAutoscale);
        /// <summary>
        /// FormatString is marshalled as a BSTR, a length-prefixed COM string. The format syntax it
        /// accepts is defined inside the control.
        /// </summary>
        [DispId(0x22), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetXAxisLabelFormat([MarshalAs(UnmanagedType.BStr)] string FormatString);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x23)]
        void SetYAxisLabelFormat([MarshalAs(UnmanagedType.BStr)] string FormatString);
        /// <summary>
        /// Caption also crosses as a BSTR. The int result is whatever the control returns and is
        /// not checked or translated on the managed side.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x24)]
        int PrintEntireGraph([MarshalAs(UnmanagedType.BStr)] string Caption, short GridArrangement);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x25)]
        int PrintScreenGraph();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(40)]
        void InternalTest(int FENVEVIA);
    }

    /// <summary>
    /// This is the source interface for the control's events. Its flags mark it dispatchable
    /// only, and event calls arrive by DispId. The DispIds -600 through -607 and -609 are the
    /// standard OLE stock events, so their argument shapes follow the stock definitions.
    /// </summary>
    [ComImport, Guid("1083E7A2-799F-11D5-9E88-0080AD894B72"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DDGraphEvents
    {
        /// <summary>
        /// DispId -600 is the stock Click event. The control invokes it on the sink with no
        /// arguments.
        /// </summary>
        [DispId(-600), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Click();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-601)]
        void DblClick();
        /// <summary>
        /// KeyCode is by reference, so whatever value the sink leaves in it is handed back to the
        /// control through the byref VARIANT. Shift is passed by value.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-602)]
        void KeyDown(ref short KeyCode, short Shift);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-603)]
        void KeyPress(ref short KeyAscii);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-604)]
        void KeyUp(ref short KeyCode, short Shift);
        /// <summary>
        /// These follow the stock mouse-event shape. Button holds 1 for left, 2 for right and 4 for
        /// middle. Shift holds 1 for Shift, 2 for Ctrl and 4 for Alt, so Ctrl+Shift arrives as 3. x
        /// and y are pixels, as their OLE_XPOS_PIXELS and OLE_YPOS_PIXELS aliases state.
        /// </summary>
        [DispId(-605), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseDown(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-606)]
        void MouseMove(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        [DispId(-607), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseUp(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        /// <summary>
        /// DispId -609 is the standard DISPID_READYSTATECHANGE. Like the stock definition, it
        /// carries no arguments.
        /// </summary>
        [DispId(-609), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ReadyStateChange();
    }

    /// <summary>
    /// ComVisible(false) keeps these handler types out of COM. Each of the nine delegates below
    /// copies the argument list of the same-named method on _DDGraphEvents, so a handler fits its
    /// event without adapting arguments.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DDGraphEvents_ClickEventHandler();

    [ComVisible(false)]
    public delegate void _DDGraphEvents_DblClickEventHandler();

    /// <summary>
    /// The ref here mirrors the event's by-reference KeyCode. A value the handler assigns therefore
    /// flows back out through the event argument.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DDGraphEvents_KeyDownEventHandler(ref short KeyCode, short Shift);

    [ComVisible(false)]
    public delegate void _DDGraphEvents_KeyPressEventHandler(ref short KeyAscii);

    [ComVisible(false)]
    public delegate void _DDGraphEvents_KeyUpEventHandler(ref short KeyCode, short Shift);

    /// <summary>
    /// ComAliasName only records the OLE pixel types. In managed code x and y are ordinary ints.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DDGraphEvents_MouseDownEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

    [ComVisible(false)]
    public delegate void _DDGraphEvents_MouseMoveEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

    [ComVisible(false)]
    public delegate void _DDGraphEvents_MouseUpEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

    [ComVisible(false)]
    public delegate void _DDGraphEvents_ReadyStateChangeEventHandler();

    /// <summary>
    /// Command interface of the second control, hidden and dispatch-only like _DDGraph. It reuses
    /// many setter names, but the DispIds differ: SetXAxisViewNumber is 0x12 (18) on _DDGraph but
    /// 14 here. Each interface's DispIds apply only to its own control.
    /// </summary>
    [ComImport, Guid("1083E7AD-799F-11D5-9E88-0080AD894B72"), TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FHidden), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DDIntenChart
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-552)]
        void AboutBox();
        [DispId(13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ClearPlot();
        /// <summary>
        /// xyData travels as a by-reference VARIANT, the same way PlotGraph's Data does. The
        /// control returns a 16-bit short.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(12)]
        short AddPlane([MarshalAs(UnmanagedType.Struct)] ref object xyData);
        [DispId(14), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetXAxisViewNumber(int ViewNumber);
        [DispId(15), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetYAxisViewNumber(int ViewNumber);
        [DispId(0x10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetXAxisTickSpacing(short TickMode, double MajorNumber, double MinorNumber, double BaseNumber);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x11)]
        void SetYAxisTickSpacing(short TickMode, double MajorNumber, double MinorNumber, double BaseNumber);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x12)]
        void SetXAxisTickMark(int TopTick, int BottomTick, int MajorTick, int MinorTick);
        [DispId(0x13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetYAxisTickMark(int LeftTick, int RightTick, int MajorTick, int MinorTick);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(20)]
        void SetXAxisTickLabel(int TopLabel, int BottomLabel);
        [DispId(0x15), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetYAxisTickLabel(int LeftLabel, int RightLabel);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x16)]
        void SetXAxisGrid(int MajorGrid, int MinorGrid);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x17)]
        void SetXAxisLabelFormat([MarshalAs(UnmanagedType.BStr)] string FormatString);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x18)]
        void SetYAxisLabelFormat([MarshalAs(UnmanagedType.BStr)] string FormatString);
        /// <summary>
        /// Color is an OLE_COLOR (0x00BBGGRR) in a uint. index is a short, the same type as
        /// DeleteZAxisColor's ColorIndex.
        /// </summary>
        [DispId(0x19), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetZAxisColor(short index, [ComAliasName("stdole.OLE_COLOR")] uint Color);
        /// <summary>
        /// SetYAxisGrid's DispId follows SetZAxisColor's, not SetXAxisGrid's, as the order of
        /// this listing shows. Only the DispId decides which method runs.
        /// </summary>
        [DispId(0x1a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void SetYAxisGrid(int MajorGrid, int MinorGrid);
        [DispId(0x1b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void DeleteZAxisColor(short ColorIndex);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1d)]
        void InternalTest(int FENVEVIA);
    }

    /// <summary>
    /// Same nine stock DispIds and argument shapes as _DDGraphEvents, but under its own interface
    /// GUID. Implementing one of the two interfaces does not implement the other, even though their
    /// methods match.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("1083E7AE-799F-11D5-9E88-0080AD894B72")]
    public interface _DDIntenChartEvents
    {
        [DispId(-600), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Click();
        [DispId(-601), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void DblClick();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-602)]
        void KeyDown(ref short KeyCode, short Shift);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-603)]
        void KeyPress(ref short KeyAscii);
        [DispId(-604), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void KeyUp(ref short KeyCode, short Shift);
        [DispId(-605), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseDown(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-606)]
        void MouseMove(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        [DispId(-607), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseUp(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        [DispId(-609), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ReadyStateChange();
    }

    /// <summary>
    /// These nine delegates repeat the _DDGraphEvents handler signatures one for one, but as
    /// separate types. A _DDGraphEvents_ClickEventHandler cannot be assigned where a
    /// _DDIntenChartEvents_ClickEventHandler is expected unless it is wrapped.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DDIntenChartEvents_ClickEventHandler();

    [ComVisible(false)]
    public delegate void _DDIntenChartEvents_DblClickEventHandler();

    /// <summary>
    /// ref matches the event's by-reference KeyCode, so the handler's assignment is passed back.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DDIntenChartEvents_KeyDownEventHandler(ref short KeyCode, short Shift);

    [ComVisible(false)]
    public delegate void _DDIntenChartEvents_KeyPressEventHandler(ref short KeyAscii);

    [ComVisible(false)]
    public delegate void _DDIntenChartEvents_KeyUpEventHandler(ref short KeyCode, short Shift);

    /// <summary>
    /// Button and Shift use the same stock bit values as _DDGraphEvents, and x and y are pixel
    /// positions.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DDIntenChartEvents_MouseDownEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

    [ComVisible(false)]
    public delegate void _DDIntenChartEvents_MouseMoveEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

    [ComVisible(false)]
    public delegate void _DDIntenChartEvents_MouseUpEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);

    /// <summary>
    /// Matches the argument-free ReadyStateChange event at DispId -609.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DDIntenChartEvents_ReadyStateChangeEventHandler();
}
