/*
 * Declares managed views of three COM controls, a boolean button control, a knob and an LED meter,
 * as dispatch-only interfaces with matching delegates. Each control has an event source interface,
 * and each event method has a delegate with the same parameter list. The knob and LED meter also
 * have a hidden dispatch interface for calls into the control. No member has a managed body. The
 * runtime routes each call or event through IDispatch by its DispId, so the DispIds, GUIDs and
 * parameter types carry the contract, not the names.
 */
namespace BelbeLia {
    using System;
    using System.Runtime.InteropServices;
    using System.ComponentModel.Design;
    using System.Windows.Forms;
    using System.Drawing.Design;
    using System.Runtime.Versioning;
    using System.Runtime.CompilerServices;
    using System.Drawing.Printing;
    using System.ComponentModel.Design.Serialization;
    
    
    /// <summary>
    /// ComVisible(false) keeps these managed delegates out of COM
    /// registration; they exist only for managed event wiring.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DDBooleanEvents_ButtonClickEventHandler(short ButtonNo, short state);
    
    /// <summary>
    /// This is a dispatch-only source interface for the boolean button control. The DispId
    /// values, not the method names or their order, are what tie each
    /// method to a fired event.
    /// </summary>
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("112E5013-79CE-11D5-BB68-0060976FED15")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DDBooleanEvents {
        
        /// <summary>
        /// ButtonNo and state arrive as 16-bit shorts. ButtonClick is the boolean control's only
        /// event with a signature of its own, and the ButtonClick delegate declared above repeats
        /// that signature.
        /// </summary>
        [DispId(1)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void ButtonClick(short ButtonNo, short state);
        
        /// <summary>
        /// -600 is the standard OLE stock DISPID for Click. The values -601 to -607 and -609 that
        /// follow are the stock DISPIDs for DblClick, KeyDown, KeyPress, KeyUp, MouseDown,
        /// MouseMove, MouseUp and ReadyStateChange, and they must keep these exact values.
        /// </summary>
        [DispId(-600)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void Click();
        
        [DispId(-601)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void DblClick();
        
        /// <summary>
        /// KeyCode is passed by reference, so a value the sink writes to it is visible to the
        /// caller after the call; Shift is by value.
        /// </summary>
        [DispId(-602)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void KeyDown(ref short KeyCode, short Shift);
        
        /// <summary>
        /// KeyAscii is the only argument and is passed by reference, so any change a handler makes
        /// to it goes back to the caller.
        /// </summary>
        [DispId(-603)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void KeyPress(ref short KeyAscii);
        
        [DispId(-604)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void KeyUp(ref short KeyCode, short Shift);
        
        /// <summary>
        /// ComAliasName only records the stdole pixel-coordinate aliases for the type library. At
        /// run time x and y marshal as plain 32-bit ints, and Button and Shift as shorts.
        /// </summary>
        [DispId(-605)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void MouseDown(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        
        [DispId(-606)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void MouseMove(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        
        [DispId(-607)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void MouseUp(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        
        [DispId(-609)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void ReadyStateChange();
        
        /// <summary>
        /// The link events use positive DispIds 2 to 5 beside ButtonClick at 1. On the boolean
        /// control they take no pointer index, unlike the knob's link events.
        /// </summary>
        [DispId(2)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void LinkClose();
        
        [DispId(3)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void LinkNotify();
        
        /// <summary>
        /// Cancel is a by-value short, so an assignment to it inside a handler stays local and is
        /// not returned to the control.
        /// </summary>
        [DispId(4)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void LinkOpen(short Cancel);
        
        [DispId(5)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void LinkError(short linkerr);
    }
    
    /// <summary>
    /// Each delegate below repeats the parameter list of the _DDBooleanEvents method whose name
    /// ends its own name, ref modifiers included.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DDBooleanEvents_ClickEventHandler();
    
    [ComVisible(false)]
    public delegate void _DDBooleanEvents_DblClickEventHandler();
    
    /// <summary>
    /// The ref modifiers must match the interface method exactly; without ref here, the delegate's
    /// signature would no longer line up with KeyDown.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DDBooleanEvents_KeyDownEventHandler(ref short KeyCode, short Shift);
    
    [ComVisible(false)]
    public delegate void _DDBooleanEvents_KeyPressEventHandler(ref short KeyAscii);
    
    [ComVisible(false)]
    public delegate void _DDBooleanEvents_KeyUpEventHandler(ref short KeyCode, short Shift);
    
    [ComVisible(false)]
    public delegate void _DDBooleanEvents_MouseDownEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
    
    [ComVisible(false)]
    public delegate void _DDBooleanEvents_MouseMoveEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
    
    [ComVisible(false)]
    public delegate void _DDBooleanEvents_MouseUpEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
    
    [ComVisible(false)]
    public delegate void _DDBooleanEvents_ReadyStateChangeEventHandler();
    
    [ComVisible(false)]
    public delegate void _DDBooleanEvents_LinkCloseEventHandler();
    
    [ComVisible(false)]
    public delegate void _DDBooleanEvents_LinkNotifyEventHandler();
    
    [ComVisible(false)]
    public delegate void _DDBooleanEvents_LinkOpenEventHandler(short Cancel);
    
    [ComVisible(false)]
    public delegate void _DDBooleanEvents_LinkErrorEventHandler(short linkerr);
    
    /// <summary>
    /// This is the knob's dispatch interface, hidden and dispatchable.
    /// Calls go through IDispatch by DispId, so a wrong DispId calls a different method or fails at
    /// run time, not at compile time.
    /// </summary>
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FHidden)]
    [Guid("112E500F-79CE-11D5-BB68-0060976FED15")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public partial interface _DDKnob {
        
        /// <summary>
        /// -552 is the stock DISPID for AboutBox, and _DDLEDMeter uses the same value.
        /// </summary>
        [DispId(-552)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void AboutBox();
        
        /// <summary>
        /// Takes a pointer index as a short, unlike the LED meter's LinkRequest, which takes no
        /// arguments.
        /// </summary>
        [DispId(22)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void LinkRequest(short ptrIndex);
        
        /// <summary>
        /// Min and Max travel as two doubles in a single dispatch call.
        /// </summary>
        [DispId(23)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void SetNumericMinMax(double Min, double Max);
        
        /// <summary>
        /// Flags on this interface, such as IsLog, IsInverted and IsMapping, are declared as int
        /// and marshal as 4-byte integers, not as VARIANT_BOOL or bool.
        /// </summary>
        [DispId(24)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void SetNumericLog(int IsLog);
        
        [DispId(25)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void SetNumericInverted(int IsInverted);
        
        /// <summary>
        /// The two mapping bounds travel with the IsMapping flag in one call, so they cannot be
        /// passed without it.
        /// </summary>
        [DispId(26)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void SetNumericMapping(int IsMapping, double MappingMin, double MappingMax);
        
        /// <summary>
        /// The arguments bind by position. Swapping MajorNumber and MinorNumber would still
        /// compile, yet each value would reach the other slot.
        /// </summary>
        [DispId(27)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void SetTickSpacing(short TickMode, double MajorNumber, double MinorNumber, double BaseNumber);
        
        /// <summary>
        /// Four int flags in a fixed order. As with SetTickSpacing, same-typed arguments passed in
        /// the wrong order give no compile error.
        /// </summary>
        [DispId(28)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void SetTickMark(int TopLeftTick, int BottomRightTick, int MajorTick, int MinorTick);
        
        [DispId(29)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void SetTickLabel(int TopLeftLabel, int BottomRightLabel);
        
        /// <summary>
        /// Mode, FillStyle and Style are shorts and IsVisible is an int, all passed by value after
        /// PointerNumber.
        /// </summary>
        [DispId(30)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void SetPointerParam(short PointerNumber, short Mode, short FillStyle, short Style, int IsVisible);
        
        /// <summary>
        /// The format string marshals as a BSTR for the call, and a null string is sent as a null
        /// BSTR.
        /// </summary>
        [DispId(31)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void SetLabelFormat([MarshalAs(UnmanagedType.BStr)] string FormatString);
        
        /// <summary>
        /// Value is a plain double here, whereas the Change event delivers a pointer's value as a
        /// boxed object taken from a VARIANT.
        /// </summary>
        [DispId(32)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void SetPointerValue(short PointerNumber, double Value);
        
        /// <summary>
        /// Unlike the other methods shown, this one returns a value. With PreserveSig the double
        /// comes back as the method's result rather than through an out parameter.
        /// </summary>
        [DispId(33)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        double GetPointerValue(short PointerNumber);
        
        /// <summary>
        /// Both colours are raw 32-bit OLE_COLOR values typed as uint, not System.Drawing.Color. A
        /// Color must be converted first, for example with ColorTranslator.ToOle, whose int result
        /// then needs a cast to uint.
        /// </summary>
        [DispId(34)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void SetPointerColor(short PointerNumber, [ComAliasName("stdole.OLE_COLOR")] uint FillColor, [ComAliasName("stdole.OLE_COLOR")] uint PointerColor);

        /// <summary>
        /// datatype is passed after ptrIndex, whereas the LED meter's LinkPoke takes datatype
        /// alone.
        /// </summary>
        [DispId(35)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void LinkPoke(short ptrIndex, short datatype);

        /// <summary>
        /// DispIds need not be consecutive: 35 is followed by 39. Only the number given, not the
        /// method's position in the interface, decides which method IDispatch calls.
        /// </summary>
        [DispId(39)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void InternalTest(int FENVEVIA);
    }
    
    /// <summary>
    /// Value marshals from a VARIANT, so the handler gets a boxed object whose run-time type the
    /// control sets. Test or convert it before casting it to a numeric type.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DDKnobEvents_ChangeEventHandler(short PointerNo, [MarshalAs(UnmanagedType.Struct)] object Value);
    
    [ComVisible(false)]
    public delegate void _DDKnobEvents_ClickEventHandler();
    
    [ComVisible(false)]
    public delegate void _DDKnobEvents_DblClickEventHandler();
    
    [ComVisible(false)]
    public delegate void _DDKnobEvents_KeyDownEventHandler(ref short KeyCode, short Shift);
    
    [ComVisible(false)]
    public delegate void _DDKnobEvents_KeyPressEventHandler(ref short KeyAscii);
    
    [ComVisible(false)]
    public delegate void _DDKnobEvents_KeyUpEventHandler(ref short KeyCode, short Shift);
    
    [ComVisible(false)]
    public delegate void _DDKnobEvents_MouseDownEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
    
    [ComVisible(false)]
    public delegate void _DDKnobEvents_MouseMoveEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
    
    [ComVisible(false)]
    public delegate void _DDKnobEvents_MouseUpEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
    
    [ComVisible(false)]
    public delegate void _DDKnobEvents_ReadyStateChangeEventHandler();
    
    /// <summary>
    /// Unlike the boolean control's link delegates, each knob link delegate takes ptrIndex first,
    /// matching the extra parameter on _DDKnobEvents.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DDKnobEvents_LinkCloseEventHandler(short ptrIndex);
    
    [ComVisible(false)]
    public delegate void _DDKnobEvents_LinkNotifyEventHandler(short ptrIndex);
    
    /// <summary>
    /// Cancel follows ptrIndex and is passed by value, as on the boolean control.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DDKnobEvents_LinkOpenEventHandler(short ptrIndex, short Cancel);
    
    [ComVisible(false)]
    public delegate void _DDKnobEvents_LinkErrorEventHandler(short ptrIndex, short linkerr);
    
    /// <summary>
    /// The interface is InterfaceIsIDispatch, so every event is delivered through
    /// IDispatch::Invoke by DispId. The GUID must match the control's event interface, or the
    /// connection point will not accept the sink.
    /// </summary>
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("112E5010-79CE-11D5-BB68-0060976FED15")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DDKnobEvents {
        
        /// <summary>
        /// Events reach the sink by DispId alone, so each DispId must match the control's type
        /// library exactly. Here LinkNotify is 4 and LinkError is 3, the reverse of their order on
        /// the boolean event interface. Do not renumber these to follow declaration order.
        /// </summary>
        [DispId(1)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void Change(short PointerNo, [MarshalAs(UnmanagedType.Struct)] object Value);
        
        /// <summary>
        /// The stock events keep the same negative DispIds as on _DDBooleanEvents, so both sinks
        /// match them the same way.
        /// </summary>
        [DispId(-600)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void Click();
        
        [DispId(-601)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void DblClick();
        
        [DispId(-602)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void KeyDown(ref short KeyCode, short Shift);
        
        [DispId(-603)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void KeyPress(ref short KeyAscii);
        
        [DispId(-604)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void KeyUp(ref short KeyCode, short Shift);
        
        [DispId(-605)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void MouseDown(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        
        [DispId(-606)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void MouseMove(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        
        [DispId(-607)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void MouseUp(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
        
        [DispId(-609)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void ReadyStateChange();
        
        /// <summary>
        /// LinkClose takes the knob's pointer index, so a sink must accept a short here even though
        /// the boolean LinkClose takes nothing.
        /// </summary>
        [DispId(2)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void LinkClose(short ptrIndex);
        
        [DispId(4)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void LinkNotify(short ptrIndex);
        
        [DispId(5)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void LinkOpen(short ptrIndex, short Cancel);
        
        /// <summary>
        /// Moving this declaration elsewhere in the interface changes nothing, but changing its
        /// number would route the event to a different method.
        /// </summary>
        [DispId(3)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void LinkError(short ptrIndex, short linkerr);
    }
    
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FHidden)]
    [Guid("112E5018-79CE-11D5-BB68-0060976FED15")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public partial interface _DDLEDMeter {
        
        /// <summary>
        /// Like _DDKnob, this interface is flagged FHidden, which marks it hidden in the type
        /// library so type browsers normally do not list it.
        /// </summary>
        [DispId(-552)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void AboutBox();
        
        /// <summary>
        /// LinkRequest takes no arguments here, unlike the knob's, which takes a short pointer
        /// index.
        /// </summary>
        [DispId(16)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void LinkRequest();
        
        [DispId(17)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void LinkPoke(short datatype);
        
        /// <summary>
        /// InternalTest keeps the same name and int parameter as on _DDKnob but uses DispId 21
        /// rather than 39. Each call resolves through the number on its own interface.
        /// </summary>
        [DispId(21)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void InternalTest(int FENVEVIA);
    }
    
    
    /// <summary>
    /// These four delegates follow the LED meter's event methods. Their parameter lists equal those
    /// of the boolean control's link delegates, but they are distinct types and cannot be used in
    /// place of one another.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DDLEDMeterEvents_LinkCloseEventHandler();
    
    [ComVisible(false)]
    public delegate void _DDLEDMeterEvents_LinkNotifyEventHandler();
    
    [ComVisible(false)]
    public delegate void _DDLEDMeterEvents_LinkOpenEventHandler(short Cancel);
    
    [ComVisible(false)]
    public delegate void _DDLEDMeterEvents_LinkErrorEventHandler(short linkerr);
    
    /// <summary>
    /// The LED meter's events use DispIds 1 to 4, where the link events of the other event
    /// interfaces use 2 to 5. Each handler is matched by DispId, so keep these values as they stand.
    /// </summary>
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("112E5019-79CE-11D5-BB68-0060976FED15")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DDLEDMeterEvents {
        
        /// <summary>
        /// LinkError is 2 here, while on the knob's event interface it is 3 and on the boolean one
        /// 5. A sink copied from one interface to another needs its DispIds checked against the
        /// target interface.
        /// </summary>
        [DispId(1)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void LinkClose();
        
        [DispId(2)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void LinkError(short linkerr);
        
        [DispId(3)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void LinkNotify();
        
        /// <summary>
        /// Cancel is passed by value here too, so a handler cannot hand a changed value back.
        /// </summary>
        [DispId(4)]
        [PreserveSig()]
        [MethodImpl(MethodImplOptions.PreserveSig|MethodImplOptions.InternalCall)]
        void LinkOpen(short Cancel);
    }
}
