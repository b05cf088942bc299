/*
 * Declares a late-bound COM contract for a slide control and the managed types that receive its
 * events. _DDSlide carries the calls a client makes. These set the numeric range, log scale,
 * inversion and mapping, lay out ticks and labels, set each pointer's style, color and value, and
 * drive data links. _DDSlideEvents lists what the control fires back: value changes, link state,
 * and stock mouse, key and ready-state events. The delegates give each of those events a managed
 * handler type. Pointer calls take a short pointer number, and the link methods and link events
 * refer to pointers by a short index.
 */
namespace BelbeLia {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComVisible(false) keeps these delegates out of any
    /// exported type library, so they serve only managed handlers.
    /// </summary>
    [ComVisibleAttribute(false)]
    public delegate void _DDSlideEvents_ClickEventHandler();
    
    /// <summary>
    /// KeyCode is ref so that a handler's assignment flows back out through the event method; a
    /// by-value parameter would drop any key the handler remaps.
    /// </summary>
    [ComVisibleAttribute(false)]
    public delegate void _DDSlideEvents_KeyDownEventHandler(ref short KeyCode, short Shift);
    
    /// <summary>
    /// KeyPress follows the same ref rule as KeyDown: the handler reads KeyAscii and may replace
    /// it.
    /// </summary>
    [ComVisibleAttribute(false)]
    public delegate void _DDSlideEvents_KeyPressEventHandler(ref short KeyAscii);
    
    /// <summary>
    /// KeyUp has exactly the same shape as KeyDown, so one method can be bound to both delegate
    /// types.
    /// </summary>
    [ComVisibleAttribute(false)]
    public delegate void _DDSlideEvents_KeyUpEventHandler(ref short KeyCode, short Shift);
    
    /// <summary>
    /// ComAliasName only records in metadata that x and y are pixel positions; it does not change
    /// marshalling, so both arrive as plain 32-bit ints, and Button and Shift pass through as
    /// shorts.
    /// </summary>
    [ComVisibleAttribute(false)]
    public delegate void _DDSlideEvents_MouseDownEventHandler(short Button, short Shift, 
                [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, 
                [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
    
    /// <summary>
    /// MouseDown, MouseMove and MouseUp take identical parameters, so a single handler method fits
    /// all three delegate types.
    /// </summary>
    [ComVisibleAttribute(false)]
    public delegate void _DDSlideEvents_MouseMoveEventHandler(short Button, short Shift, 
                [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, 
                [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
    
    /// <summary>
    /// Only the event's DispId on _DDSlideEvents tells MouseUp apart from MouseDown and MouseMove,
    /// since the signatures are the same.
    /// </summary>
    [ComVisibleAttribute(false)]
    public delegate void _DDSlideEvents_MouseUpEventHandler(short Button, short Shift, 
                [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, 
                [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
    
    /// <summary>
    /// The event carries no arguments, so the handler gets no state value from the event itself.
    /// </summary>
    [ComVisibleAttribute(false)]
    public delegate void _DDSlideEvents_ReadyStateChangeEventHandler();
    
    /// <summary>
    /// MarshalAs Struct makes Value a VARIANT on the COM side, so the handler receives a boxed
    /// object whose runtime type follows whatever VARIANT the control sends; PointerNo identifies
    /// the pointer.
    /// </summary>
    [ComVisibleAttribute(false)]
    public delegate void _DDSlideEvents_ChangeEventHandler(short PointerNo, [MarshalAs(UnmanagedType.Struct)] object Value);
    
    /// <summary>
    /// Link events carry only ptrIndex to say which link fired, so a handler that serves several
    /// pointers must branch on it.
    /// </summary>
    [ComVisibleAttribute(false)]
    public delegate void _DDSlideEvents_LinkCloseEventHandler(short ptrIndex);
    
    /// <summary>
    /// linkerr is a short passed through as given; its codes are defined by the control, not here.
    /// </summary>
    [ComVisibleAttribute(false)]
    public delegate void _DDSlideEvents_LinkErrorEventHandler(short ptrIndex, short linkerr);
    
    [ComVisibleAttribute(false)]
    public delegate void _DDSlideEvents_LinkNotifyEventHandler(short ptrIndex);
    
    /// <summary>
    /// Cancel is declared by value, unlike the ref key parameters, so anything a handler assigns to
    /// it stays local to the handler.
    /// </summary>
    [ComVisibleAttribute(false)]
    public delegate void _DDSlideEvents_LinkOpenEventHandler(short ptrIndex, short Cancel);
    
    /// <summary>
    /// This is a dispinterface, so every call goes through IDispatch by DispId. Each DispId must
    /// match the control's type library, while member order here has no effect. It is flagged
    /// hidden as well as dispatchable.
    /// </summary>
    [ComImport]
    [GuidAttribute("112E500C-79CE-11D5-BB68-0060976FED15")]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FHidden)]
    public partial interface _DDSlide {
        
        /// <summary>
        /// ptrIndex selects the pointer whose data link is used. LinkPoke, LinkClose, LinkError,
        /// LinkNotify and LinkOpen use the same index.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(18)]
        void LinkRequest(short ptrIndex);
        
        /// <summary>
        /// Both bounds travel in one call as doubles; this declaration only forwards them, so any
        /// check on their order happens in the control.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(19)]
        void SetNumericMinMax(double Min, double Max);
        
        /// <summary>
        /// The flag is an int, so dispatch sends it as a VT_I4 VARIANT; changing the parameter to
        /// bool would send VT_BOOL instead.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(20)]
        void SetNumericLog(int IsLog);
        
        /// <summary>
        /// Uses the same int-flag convention as SetNumericLog.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(21)]
        void SetNumericInverted(int IsInverted);
        
        /// <summary>
        /// MappingMin and MappingMax must be supplied even when IsMapping is zero, because the
        /// signature has no optional parameters.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(22)]
        void SetNumericMapping(int IsMapping, double MappingMin, double MappingMax);
        
        /// <summary>
        /// TickMode is passed as a short; enumSpacing holds the matching values.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(23)]
        void SetTickSpacing(short TickMode, double MajorNumber, double MinorNumber, 
                            double BaseNumber);
        
        /// <summary>
        /// Dispatch binds these four int flags by position, so reordering the parameters here would
        /// swap them at the control.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(24)]
        void SetTickMark(int TopLeftTick, int BottomRightTick, int MajorTick, 
                         int MinorTick);
        
        /// <summary>
        /// Sends two int flags, one per side, in positional order like SetTickMark.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(25)]
        void SetTickLabel(int TopLeftLabel, int BottomRightLabel);
        
        /// <summary>
        /// Mode, FillStyle and Style are raw shorts with no enum, so any value in short range is
        /// sent unchecked.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(26)]
        void SetPointerParam(short PointerNumber, short Mode, short FillStyle, 
                             short Style, int IsVisible);
        
        /// <summary>
        /// OLE_COLOR is a 32-bit unsigned value, which is why both colors are uint; a
        /// System.Drawing.Color must be converted to that integer form before it is passed.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(27)]
        void SetPointerColor(short PointerNumber, [ComAliasName("stdole.OLE_COLOR")] uint FillColor, 
                             [ComAliasName("stdole.OLE_COLOR")] uint PointerColor);
        
        /// <summary>
        /// The format string is marshalled as a BSTR.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(28)]
        void SetLabelFormat([MarshalAs(UnmanagedType.BStr)] string FormatString);
        
        /// <summary>
        /// SetPointerValue and GetPointerValue use the same PointerNumber, so a value written to
        /// one pointer is read back as a double by that same number.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(29)]
        void SetPointerValue(short PointerNumber, double Value);
        
        /// <summary>
        /// The result comes back in the IDispatch return VARIANT and is converted to double.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(30)]
        double GetPointerValue(short PointerNumber);
        
        /// <summary>
        /// datatype is a short chosen by the caller and goes to the control unchanged along with
        /// ptrIndex.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(31)]
        void LinkPoke(short ptrIndex, short datatype);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(35)]
        void InternalTest(int ADLINK);
        
        /// <summary>
        /// -552 is the standard DISPID for a control's About box.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(-552)]
        void AboutBox();
    }
    
    /// <summary>
    /// This is the source interface the control fires events on; its flags mark it
    /// dispatchable only. The _DDSlideEvents_*EventHandler delegates mirror these signatures one
    /// for one. A change to one must be matched in the other.
    /// </summary>
    [ComImport]
    [GuidAttribute("112E500D-79CE-11D5-BB68-0060976FED15")]
    [InterfaceTypeAttribute(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FDispatchable)]
    public interface _DDSlideEvents {
        
        /// <summary>
        /// Change has DispId 1, the first of the five control-specific events numbered 1 to 5; a
        /// sink is matched to these ids, not to the method names.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(1)]
        void Change(short PointerNo, [MarshalAs(UnmanagedType.Struct)] object Value);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(2)]
        void LinkClose(short ptrIndex);
        
        /// <summary>
        /// linkerr arrives by value, so the event only reports the error and cannot alter it.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(3)]
        void LinkError(short ptrIndex, short linkerr);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(4)]
        void LinkNotify(short ptrIndex);
        
        /// <summary>
        /// Cancel is by value here as well, matching its delegate.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(5)]
        void LinkOpen(short ptrIndex, short Cancel);
        
        /// <summary>
        /// Negative DispIds from -600 to -609 are the standard stock-event ids: click, key, mouse
        /// and ready-state. The control's stock events arrive on these ids.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(-600)]
        void Click();
        
        /// <summary>
        /// A handler that changes KeyCode sends the new value back to the control.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(-602)]
        void KeyDown(ref short KeyCode, short Shift);
        
        /// <summary>
        /// KeyAscii is ref, like KeyCode, so a handler may replace the character.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(-603)]
        void KeyPress(ref short KeyAscii);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(-604)]
        void KeyUp(ref short KeyCode, short Shift);
        
        /// <summary>
        /// The mouse events use the consecutive stock ids -605 to -607 in the order down, move, up.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(-605)]
        void MouseDown(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, 
                       [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(-606)]
        void MouseMove(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, 
                       [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(-607)]
        void MouseUp(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, 
                     [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        
        /// <summary>
        /// ReadyStateChange uses -609 rather than the next number after MouseUp; each id must stay
        /// exactly as the control fires it.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(-609)]
        void ReadyStateChange();
    }
}
