/*
 * Wraps a COM slide control with the same method set as the knob wrapper. Constructing an instance
 * creates the COM object registered under the class GUID. Each extern method is forwarded by the
 * runtime under its own DispId, and events reach .NET handlers from the _DDSlideEvents source
 * interface through _DDSlideEvents_Event. Methods that address a pointer take a short
 * PointerNumber or ptrIndex.
 */
namespace BelbeLia
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("112E500E-79CE-11D5-BB68-0060976FED15"), ComSourceInterfaces("BelbeLia._DDSlideEvents\0\0"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    public partial class DSlideClass : _DDSlide, DSlide, _DDSlideEvents_Event
    {
        // Methods
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-552)]
        public extern virtual void AboutBox();
        /// <summary>
        /// InternalTest uses dispatch member 35 here, not the knob's 39, so numbers must follow
        /// this class's attributes.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(35)]
        public extern virtual void InternalTest(int FENVEVIA);
        /// <summary>
        /// LinkPoke and LinkRequest take 16-bit values; larger ints must be cast and must fit in a
        /// short.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(31)]
        public extern virtual void LinkPoke([In] short ptrIndex, [In] short datatype);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(18)]
        public extern virtual void LinkRequest([In] short ptrIndex);
        /// <summary>
        /// GetPointerValue (DispId 30) reads a double for a pointer number. SetPointerValue (DispId
        /// 29) writes one for the same numbering.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(30)]
        public extern virtual double GetPointerValue([In] short PointerNumber);
        /// <summary>
        /// FormatString is converted to a BSTR for the call and released by the marshaler
        /// afterwards.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(28)]
        public extern virtual void SetLabelFormat([In, MarshalAs(UnmanagedType.BStr)] string FormatString);
        /// <summary>
        /// The inversion, log and mapping flags are passed as 32-bit ints, not bools.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(21)]
        public extern virtual void SetNumericInverted([In] int IsInverted);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(20)]
        public extern virtual void SetNumericLog([In] int IsLog);
        /// <summary>
        /// MappingMin and MappingMax are sent with every call, whatever the IsMapping flag holds.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(22)]
        public extern virtual void SetNumericMapping([In] int IsMapping, [In] double MappingMin, [In] double MappingMax);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(19)]
        public extern virtual void SetNumericMinMax([In] double Min, [In] double Max);
        /// <summary>
        /// FillColor and PointerColor are OLE_COLOR values held in a uint. Convert a
        /// System.Drawing.Color with ColorTranslator.ToOle and a cast first.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(27)]
        public extern virtual void SetPointerColor([In] short PointerNumber, [ComAliasName("stdole.OLE_COLOR")] uint FillColor, [ComAliasName("stdole.OLE_COLOR")] uint PointerColor);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(26)]
        public extern virtual void SetPointerParam([In] short PointerNumber, [In] short Mode, [In] short FillStyle, [In] short Style, [In] int IsVisible);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(29)]
        public extern virtual void SetPointerValue([In] short PointerNumber, [In] double Value);
        /// <summary>
        /// Tick label and tick mark settings are separate calls (DispIds 25 and 24), each taking
        /// its values as 32-bit ints.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(25)]
        public extern virtual void SetTickLabel([In] int TopLeftLabel, [In] int BottomRightLabel);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(24)]
        public extern virtual void SetTickMark([In] int TopLeftTick, [In] int BottomRightTick, [In] int MajorTick, [In] int MinorTick);
        /// <summary>
        /// TickMode is a short, while the three spacing numbers are doubles sent together in one
        /// call.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(23)]
        public extern virtual void SetTickSpacing([In] short TickMode, [In] double MajorNumber, [In] double MinorNumber, [In] double BaseNumber);
    }
}
