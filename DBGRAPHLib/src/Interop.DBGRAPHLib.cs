/*
 * Declares managed views of the COM dispatch interfaces of two graph controls, one fed a single
 * data set through PlotPlane and one fed numbered plots through PlotXY, PlotXYs and AppendXY. It
 * also declares the event interfaces each control raises and delegates whose signatures copy those
 * events. A caller holds a runtime callable wrapper cast to one of these interfaces, and each call
 * becomes an IDispatch Invoke keyed by the member's DispId. Events travel the other way: the
 * control calls into a sink that implements the matching event interface. Warning 1591 is switched
 * off so the many undocumented public members compile quietly, and it is restored at the end.
 */
#pragma warning disable 1591

namespace DBGRAPHLib
{
    [global::System.Runtime.InteropServices.GuidAttribute("1083E7AA-799F-11D5-9E88-0080AD894B72")]
    [global::System.Runtime.InteropServices.ComImport()]
    [global::System.Runtime.InteropServices.InterfaceTypeAttribute(global::System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(global::System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | global::System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public partial interface _DDIntenGraph
    {
        /// <summary>
        /// Negative id in the range OLE reserves for stock control members, so this Refresh is
        /// found by that id rather than by name or by position in the interface; like every member
        /// here it has no managed body, because InternalCall together with ComImport leaves the
        /// runtime to forward the call.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(-550)]
            void Refresh();

        /// <summary>
        /// The data travels as a VARIANT (UnmanagedType.Struct), so a .NET array put in the object
        /// reaches the control as a SAFEARRAY inside that VARIANT; because it is ref, the control
        /// may write a new value back into the caller's variable. The short result is whatever the
        /// control returns, passed through unchanged because of PreserveSig.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(9)]
        short PlotPlane([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Struct)] ref object xyData);

        /// <summary>
        /// Dispatch id 10; ids here are matched against the control's type library at call time, so
        /// changing an id breaks the call while reordering declarations does not.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(10)]
            void ClearPlot();

        /// <summary>
        /// Plain 32-bit integer argument forwarded as is; the ranges it accepts are decided by the
        /// control, not checked on the managed side.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(11)]
            void SetXAxisViewNumber(int ViewNumber);

        /// <summary>
        /// Counterpart of SetXAxisViewNumber on id 12; the two must keep separate ids because
        /// Invoke picks the target member only by this number.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(12)]
            void SetYAxisViewNumber(int ViewNumber);

        /// <summary>
        /// Same signature as the XY interface's SetXAxisTickSpacing, yet this one is dispatch id 13
        /// and that one 25, so the two interfaces cannot share one declaration. TickMode is a
        /// 16-bit short and the three spacing values are doubles, each passed by value.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(13)]
            void SetXAxisTickSpacing(short TickMode, double MajorNumber, double MinorNumber, double BaseNumber);

        /// <summary>
        /// Y-axis twin of the call above on id 14; the argument order TickMode, MajorNumber,
        /// MinorNumber, BaseNumber must stay as declared because dispatch arguments are matched by
        /// position.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(14)]
            void SetYAxisTickSpacing(short TickMode, double MajorNumber, double MinorNumber, double BaseNumber);

        /// <summary>
        /// Four 32-bit integers passed by value; the control reads them by position, so swapping
        /// TopTick and BottomTick in a caller silently swaps their effect.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(15)]
            void SetXAxisTickMark(int TopTick, int BottomTick, int MajorTick, int MinorTick);

        /// <summary>
        /// Y-axis version using Left and Right in place of Top and Bottom, on id 16.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(16)]
            void SetYAxisTickMark(int LeftTick, int RightTick, int MajorTick, int MinorTick);

        /// <summary>
        /// Two integer switches for the label rows above and below the X axis, in that order, on id
        /// 17.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(17)]
            void SetXAxisTickLabel(int TopLabel, int BottomLabel);

        /// <summary>
        /// Left then right label setting for the Y axis on id 18.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(18)]
            void SetYAxisTickLabel(int LeftLabel, int RightLabel);

        /// <summary>
        /// Major and minor grid values as 32-bit integers on id 19; the Y-axis counterpart sits
        /// further down on id 22, after the two label format calls.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(19)]
            void SetXAxisGrid(int MajorGrid, int MinorGrid);

        /// <summary>
        /// The managed string is marshalled as a BSTR for the duration of the call; the meaning of
        /// the format text is left entirely to the control.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(20)]
        void SetXAxisLabelFormat([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string FormatString);

        /// <summary>
        /// Same BSTR marshalling as the X-axis format call, on dispatch id 21.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(21)]
        void SetYAxisLabelFormat([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string FormatString);

        /// <summary>
        /// Declared after the label format calls with id 22, which is the id the control must
        /// expose for this member; position in the interface has no effect on dispatch.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(22)]
            void SetYAxisGrid(int MajorGrid, int MinorGrid);

        /// <summary>
        /// The colour argument carries the stdole.OLE_COLOR alias as a uint, so callers holding a
        /// System.Drawing.Color must convert it, for example with ColorTranslator.ToOle, whose
        /// result puts red in the low byte (pure red is 0x000000FF). The short index chooses which
        /// entry of the control's colour list is set.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(23)]
            void SetZAxisColor(short index, [global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] uint Color);

        /// <summary>
        /// Takes the same short index used by SetZAxisColor, on dispatch id 24.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(24)]
            void DeleteZAxisColor(short ColorIndex);

        /// <summary>
        /// The flag is a 32-bit int rather than bool, so C# callers pass a number such as 0 or 1
        /// themselves instead of relying on bool marshalling.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(25)]
            void SetXAxisAutoscale(int IsAutoscale);

        /// <summary>
        /// The name is spelled SexYAxisAutoscale, and since dispatch here goes by id 26 the
        /// spelling does not need to match the control's member name for calls to arrive; callers
        /// must still use this exact name in C#.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(26)]
            void SexYAxisAutoscale(int IsAutoscale);

        /// <summary>
        /// Dispatch id 28 follows 26 directly in this interface. The FENVEVIA argument is a plain
        /// int forwarded unchanged.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(28)]
            void InternalTest(int FENVEVIA);

        /// <summary>
        /// Stock AboutBox id; calling it asks the control to show its own about dialog, and nothing
        /// is returned to the caller.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(-552)]
            void AboutBox();
    }

    /// <summary>
    /// Exposes the Events defined in the interface '_DDIntenGraphEvents'.
    /// </summary>
    [global::System.Runtime.InteropServices.GuidAttribute("1083E7AB-799F-11D5-9E88-0080AD894B72")]
    [global::System.Runtime.InteropServices.ComImport()]
    [global::System.Runtime.InteropServices.InterfaceTypeAttribute(global::System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(global::System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface _DDIntenGraphEvents
    {
        /// <summary>
        /// Supports the handling of the 'Click' event exposed by the Source Interface '_DDIntenGraphEvents'.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(-600)]
        void Click();

        /// <summary>
        /// Event ids in this interface are the stock control event ids, so the control fires
        /// DblClick to whatever sink was connected using this interface's GUID.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(-601)]
        void DblClick();

        /// <summary>
        /// KeyCode is passed by reference, so a value a handler writes into it is handed back to
        /// the control when the handler returns; Shift is by value and carries the modifier state.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(-602)]
        void KeyDown(ref short KeyCode, short Shift);

        /// <summary>
        /// The only argument is a by-reference short, so the handler can replace the character code
        /// the control sees afterwards; what the control does with a changed value is up to the
        /// control.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(-603)]
        void KeyPress(ref short KeyAscii);

        /// <summary>
        /// Mirrors KeyDown on id -604 with the same by-reference KeyCode and by-value Shift pair,
        /// so both handlers should be written to the same contract.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(-604)]
        void KeyUp(ref short KeyCode, short Shift);

        /// <summary>
        /// x and y carry the stdole pixel position aliases, so they arrive as pixel counts in
        /// 32-bit ints; Button and Shift arrive as 16-bit shorts.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(-605)]
        void MouseDown(short Button, short Shift, [global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int x, [global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int y);

        /// <summary>
        /// Same four arguments as MouseDown; because the control can fire this often while the
        /// pointer moves, a slow handler runs for every single move.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(-606)]
        void MouseMove(short Button, short Shift, [global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int x, [global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int y);

        /// <summary>
        /// Completes the down and up pair with the same argument layout, on the stock id -607.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(-607)]
        void MouseUp(short Button, short Shift, [global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int x, [global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int y);

        /// <summary>
        /// Stock ready-state id -609 with no arguments, so a handler has to ask the control itself
        /// for any state it needs.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(-609)]
        void ReadyStateChange();
    }

    /// <summary>
    /// Delegate encapsulating the Click method exposed by the COM source interface '_DDIntenGraphEvents'.
    /// </summary>
    [global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DDIntenGraphEvents_ClickEventHandler();

    /// <summary>
    /// Delegate encapsulating the DblClick method exposed by the COM source interface '_DDIntenGraphEvents'.
    /// </summary>
    [global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DDIntenGraphEvents_DblClickEventHandler();

    /// <summary>
    /// Delegate encapsulating the KeyDown method exposed by the COM source interface '_DDIntenGraphEvents'.
    /// </summary>
    [global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DDIntenGraphEvents_KeyDownEventHandler(ref short KeyCode, short Shift);

    /// <summary>
    /// Delegate encapsulating the KeyPress method exposed by the COM source interface '_DDIntenGraphEvents'.
    /// </summary>
    [global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DDIntenGraphEvents_KeyPressEventHandler(ref short KeyAscii);

    /// <summary>
    /// Delegate encapsulating the KeyUp method exposed by the COM source interface '_DDIntenGraphEvents'.
    /// </summary>
    [global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DDIntenGraphEvents_KeyUpEventHandler(ref short KeyCode, short Shift);

    /// <summary>
    /// Delegate encapsulating the MouseDown method exposed by the COM source interface '_DDIntenGraphEvents'.
    /// </summary>
    [global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DDIntenGraphEvents_MouseDownEventHandler(short Button, short Shift, [global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int x, [global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int y);

    /// <summary>
    /// Delegate encapsulating the MouseMove method exposed by the COM source interface '_DDIntenGraphEvents'.
    /// </summary>
    [global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DDIntenGraphEvents_MouseMoveEventHandler(short Button, short Shift, [global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int x, [global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int y);

    /// <summary>
    /// Delegate encapsulating the MouseUp method exposed by the COM source interface '_DDIntenGraphEvents'.
    /// </summary>
    [global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DDIntenGraphEvents_MouseUpEventHandler(short Button, short Shift, [global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int x, [global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int y);

    /// <summary>
    /// Delegate encapsulating the ReadyStateChange method exposed by the COM source interface '_DDIntenGraphEvents'.
    /// </summary>
    [global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DDIntenGraphEvents_ReadyStateChangeEventHandler();

    [global::System.Runtime.InteropServices.GuidAttribute("1083E7A7-799F-11D5-9E88-0080AD894B72")]
    [global::System.Runtime.InteropServices.ComImport()]
    [global::System.Runtime.InteropServices.InterfaceTypeAttribute(global::System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(global::System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | global::System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public partial interface _DDXYGraph
    {
        /// <summary>
        /// Same stock Refresh id as the intensity graph interface, yet this is a separate interface
        /// with its own GUID, so a wrapper cast to one cannot be used as the other.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(-550)]
            void Refresh();

        /// <summary>
        /// Passes one VARIANT of data plus a short plot number; the data object is ref, so the
        /// control may write a value back into the caller's variable. The short result comes
        /// straight from the control because PreserveSig keeps the declared return type.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(14)]
        short PlotXY([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Struct)] ref object xyData, short PlotNo);

        /// <summary>
        /// Takes the X and Y values as two separate VARIANTs, both by reference, and no plot
        /// number, unlike PlotXY and AppendXY.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(15)]
        short PlotXYs([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Struct)] ref object xData, [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Struct)] ref object yData);

        /// <summary>
        /// Dispatch id 16 with no arguments; plural ClearPlots here versus ClearPlot on the
        /// intensity graph, and callers must use the exact name of the interface they hold.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(16)]
            void ClearPlots();

        /// <summary>
        /// Two doubles passed by value in Min, Max order; whether they take effect next to
        /// autoscale is decided by the control.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(17)]
            void SetXAxisMinMax(double Min, double Max);

        /// <summary>
        /// Y-axis range on id 18 with the same Min then Max order as the X-axis call.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(18)]
            void SetYAxisMinMax(double Min, double Max);

        /// <summary>
        /// The log flag is a 32-bit int, not bool, so callers supply the numeric value.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(19)]
            void SetXAxisLog(int IsLog);

        /// <summary>
        /// Y-axis counterpart on id 20, again an int flag.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(20)]
            void SetYAxisLog(int IsLog);

        /// <summary>
        /// Dispatch id 21 here, whereas the intensity graph's SetXAxisAutoscale is id 25, another
        /// case where an identical signature maps to a different id.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(21)]
            void SetXAxisAutoscale(int IsAutoscale);

        /// <summary>
        /// Spelled SetYAxisAutoscale on this interface, while the intensity graph declares
        /// SexYAxisAutoscale, so code that drives both graphs cannot call one name on both.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(22)]
            void SetYAxisAutoscale(int IsAutoscale);

        /// <summary>
        /// An int flag followed by two doubles, in that order, for the mapping on the X axis.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(23)]
            void SetXAxisMapping(int IsMapping, double MappingMin, double MappingMax);

        /// <summary>
        /// Same three arguments for the Y axis, on id 24.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(24)]
            void SetYAxisMapping(int IsMapping, double MappingMin, double MappingMax);

        /// <summary>
        /// Signature identical to the intensity graph's version but on id 25, so keep each
        /// interface's ids as declared.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(25)]
            void SetXAxisTickSpacing(short TickMode, double MajorNumber, double MinorNumber, double BaseNumber);

        /// <summary>
        /// Y-axis tick spacing on id 26, with arguments in the same positions as the X-axis call.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(26)]
            void SetYAxisTickSpacing(short TickMode, double MajorNumber, double MinorNumber, double BaseNumber);

        /// <summary>
        /// Four ints forwarded by position on id 27; the names Top and Bottom only label those
        /// positions for C# callers.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(27)]
            void SetXAxisTickMark(int TopTick, int BottomTick, int MajorTick, int MinorTick);

        /// <summary>
        /// Left, right, major and minor tick settings on id 28.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(28)]
            void SetYAxisTickMark(int LeftTick, int RightTick, int MajorTick, int MinorTick);

        /// <summary>
        /// Top then bottom label setting for the X axis on id 29.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(29)]
            void SetXAxisTickLabel(int TopLabel, int BottomLabel);

        /// <summary>
        /// Left then right label setting for the Y axis on id 30.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(30)]
            void SetYAxisTickLabel(int LeftLabel, int RightLabel);

        /// <summary>
        /// Major and minor grid settings; the Y-axis partner sits on id 34, after the two plot
        /// setup calls.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(31)]
            void SetXAxisGrid(int MajorGrid, int MinorGrid);

        /// <summary>
        /// Six shorts all passed by value, the first choosing the plot; C# int values must be
        /// narrowed to short by the caller, and a value above 32767 does not compile without an
        /// explicit cast.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(32)]
            void SetPlotParam(short PlotNumber, short LineStyle, short LineWidth, short PointStyle, short Interpolation, short FillBase);

        /// <summary>
        /// Three OLE_COLOR values as uint, for the line, point and fill of the chosen plot; a
        /// System.Drawing.Color needs converting, for example pure green becomes 0x0000FF00 with
        /// red in the low byte.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(33)]
            void SetPlotColor(short PlotNumber, [global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] uint LineColor, [global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] uint PointColor, [global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] uint FillColor);

        /// <summary>
        /// Declared after the plot calls with id 34; dispatch uses only that id, so its place in
        /// the list changes nothing.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(34)]
            void SetYAxisGrid(int MajorGrid, int MinorGrid);

        /// <summary>
        /// X-axis format text marshalled as a BSTR on id 35.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(35)]
        void SetXAxisLabelFormat([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string FormatString);

        /// <summary>
        /// Y-axis format text on id 36; the next id used in this interface is 38.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(36)]
        void SetYAxisLabelFormat([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string FormatString);

        /// <summary>
        /// The bool result is converted by the interop marshaler from the control's return value;
        /// it is the only member here that returns bool.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(38)]
        bool PrintXYGraph();

        /// <summary>
        /// Takes X data, Y data and a plot number, with both data VARIANTs by reference; the short
        /// result is passed through as the control returns it.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(39)]
        short AppendXY([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Struct)] ref object xData, [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Struct)] ref object yData, short PlotNo);

        /// <summary>
        /// The FENVEVIA argument is forwarded unchanged as a 32-bit int, on id 40.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(40)]
            void InternalTest(int FENVEVIA);

        /// <summary>
        /// The file name is marshalled as a BSTR and the int result comes back unchanged; its
        /// meaning is defined by the control.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(41)]
        int SaveImageToFile([global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string Filename);

        /// <summary>
        /// Takes a 32-bit index and returns a double directly as the method result, because
        /// PreserveSig keeps the declared return type.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(42)]
        double GetSlideValue(int index);

        /// <summary>
        /// Stock AboutBox id, shared with the intensity graph interface.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(-552)]
            void AboutBox();
    }

    /// <summary>
    /// Exposes the Events defined in the interface '_DDXYGraphEvents'.
    /// </summary>
    [global::System.Runtime.InteropServices.GuidAttribute("1083E7A8-799F-11D5-9E88-0080AD894B72")]
    [global::System.Runtime.InteropServices.ComImport()]
    [global::System.Runtime.InteropServices.InterfaceTypeAttribute(global::System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(global::System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface _DDXYGraphEvents
    {
        /// <summary>
        /// Supports the handling of the 'Click' event exposed by the Source Interface '_DDXYGraphEvents'.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(-600)]
        void Click();

        /// <summary>
        /// The XY graph's event interface uses the same stock ids as the intensity graph's, but a
        /// sink must be connected using this interface's own GUID to receive them.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(-601)]
        void DblClick();

        /// <summary>
        /// KeyCode is by reference so a handler's change goes back to the control; Shift arrives by
        /// value.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(-602)]
        void KeyDown(ref short KeyCode, short Shift);

        /// <summary>
        /// By-reference character code, as in the intensity graph's KeyPress, on id -603.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(-603)]
        void KeyPress(ref short KeyAscii);

        /// <summary>
        /// Same argument pair as KeyDown on id -604.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(-604)]
        void KeyUp(ref short KeyCode, short Shift);

        /// <summary>
        /// Pixel coordinates as 32-bit ints with stdole position aliases; Button and Shift are
        /// shorts.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(-605)]
        void MouseDown(short Button, short Shift, [global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int x, [global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int y);

        /// <summary>
        /// Same arguments as MouseDown, fired for pointer movement over the control.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(-606)]
        void MouseMove(short Button, short Shift, [global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int x, [global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int y);

        /// <summary>
        /// Same argument layout as MouseDown, on id -607.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(-607)]
        void MouseUp(short Button, short Shift, [global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int x, [global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int y);

        /// <summary>
        /// Ready-state change with no arguments, on stock id -609.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.PreserveSigAttribute]
        [global::System.Runtime.InteropServices.DispIdAttribute(-609)]
        void ReadyStateChange();
    }

    /// <summary>
    /// Delegate encapsulating the Click method exposed by the COM source interface '_DDXYGraphEvents'.
    /// </summary>
    [global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DDXYGraphEvents_ClickEventHandler();

    /// <summary>
    /// Delegate encapsulating the DblClick method exposed by the COM source interface '_DDXYGraphEvents'.
    /// </summary>
    [global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DDXYGraphEvents_DblClickEventHandler();

    /// <summary>
    /// Delegate encapsulating the KeyDown method exposed by the COM source interface '_DDXYGraphEvents'.
    /// </summary>
    [global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DDXYGraphEvents_KeyDownEventHandler(ref short KeyCode, short Shift);

    /// <summary>
    /// Delegate encapsulating the KeyPress method exposed by the COM source interface '_DDXYGraphEvents'.
    /// </summary>
    [global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DDXYGraphEvents_KeyPressEventHandler(ref short KeyAscii);

    /// <summary>
    /// Delegate encapsulating the KeyUp method exposed by the COM source interface '_DDXYGraphEvents'.
    /// </summary>
    [global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DDXYGraphEvents_KeyUpEventHandler(ref short KeyCode, short Shift);

    /// <summary>
    /// Delegate encapsulating the MouseDown method exposed by the COM source interface '_DDXYGraphEvents'.
    /// </summary>
    [global::System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _DDXYGraphEvents_MouseDownEventHandler(short Button, short Shift, [global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int x, [global::System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int y);

    #pragma warning restore 1591
}
