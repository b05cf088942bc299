/*
 * Wraps a COM knob control for .NET code. Creating a DKnobClass instance makes the runtime create
 * the COM object registered under the class GUID. No extern method here has a managed body, so the
 * runtime forwards each call to that object under the method's DispId. The control's events come
 * through the _DDKnobEvents source interface and reach .NET handlers through _DDKnobEvents_Event.
 * Several methods take a short PointerNumber or ptrIndex that names the pointer they act on.
 */
namespace BelbeLia
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, ComSourceInterfaces("BelbeLia._DDKnobEvents\0\0"), TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    [Guid("112E5011-79CE-11D5-BB68-0060976FED15"), ClassInterface(ClassInterfaceType.None)]
    public partial class DKnobClass : _DDKnob, DKnob, _DDKnobEvents_Event
    {
        // Methods
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-552)]
        public extern virtual void AboutBox();
        /// <summary>
        /// The int argument crosses to the control unchanged as a 32-bit value, under dispatch
        /// member 39.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(39)]
        public extern virtual void InternalTest(int FENVEVIA);
        /// <summary>
        /// Both arguments are 16-bit shorts, so any int value must fit in -32768..32767 and be cast
        /// before the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(35)]
        public extern virtual void LinkPoke([In] short ptrIndex, [In] short datatype);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(22)]
        public extern virtual void LinkRequest([In] short ptrIndex);
        /// <summary>
        /// The value comes back as a double for the given pointer number. SetPointerValue takes the
        /// same pointer number with a double, under DispId 32 here.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(33)]
        public extern virtual double GetPointerValue([In] short PointerNumber);
        /// <summary>
        /// The string is marshaled as a BSTR only for the length of the call. The marshaler
        /// allocates and frees that copy.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(31)]
        public extern virtual void SetLabelFormat([In, MarshalAs(UnmanagedType.BStr)] string FormatString);
        /// <summary>
        /// Flags such as IsInverted, IsLog and IsMapping travel as 32-bit ints rather than .NET
        /// bools.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(25)]
        public extern virtual void SetNumericInverted([In] int IsInverted);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(24)]
        public extern virtual void SetNumericLog([In] int IsLog);
        /// <summary>
        /// The flag and both mapping bounds always go in one call, so MappingMin and MappingMax are
        /// sent even when IsMapping is zero.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(26)]
        public extern virtual void SetNumericMapping([In] int IsMapping, [In] double MappingMin, [In] double MappingMax);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(23)]
        public extern virtual void SetNumericMinMax([In] double Min, [In] double Max);
        /// <summary>
        /// Both colors are OLE_COLOR values carried as uint. A System.Drawing.Color needs
        /// ColorTranslator.ToOle and a cast to uint before it is passed.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(34)]
        public extern virtual void SetPointerColor([In] short PointerNumber, [ComAliasName("stdole.OLE_COLOR")] uint FillColor, [ComAliasName("stdole.OLE_COLOR")] uint PointerColor);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(30)]
        public extern virtual void SetPointerParam([In] short PointerNumber, [In] short Mode, [In] short FillStyle, [In] short Style, [In] int IsVisible);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(32)]
        public extern virtual void SetPointerValue([In] short PointerNumber, [In] double Value);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(29)]
        public extern virtual void SetTickLabel([In] int TopLeftLabel, [In] int BottomRightLabel);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(28)]
        public extern virtual void SetTickMark([In] int TopLeftTick, [In] int BottomRightTick, [In] int MajorTick, [In] int MinorTick);
        /// <summary>
        /// These DispIds differ from the slide wrapper's for the same names. SetTickSpacing is 27
        /// here but 23 in DSlideClass, so dispatch numbers cannot be copied between the two
        /// classes.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(27)]
        public extern virtual void SetTickSpacing([In] short TickMode, [In] double MajorNumber, [In] double MinorNumber, [In] double BaseNumber);
    }
}
