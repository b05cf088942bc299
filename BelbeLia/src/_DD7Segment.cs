/*
 * Declares the hidden dispatch interface of a seven-segment display control. Each call is routed
 * through IDispatch by the DispId on its method.
 */
namespace BelbeLia
{
    using Microsoft.Win32;
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, InterfaceType(ComInterfaceType.InterfaceIsIDispatch), Guid("112E5015-79CE-11D5-BB68-0060976FED15"), TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FHidden)]
    public partial interface _DD7Segment
    {
        /// <summary>
        /// -552 is the standard dispatch ID for showing a control's About box.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-552)]
        void AboutBox();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(20)]
        void InternalTest(int FENVEVIA);
        /// <summary>
        /// LinkPoke takes only a data type and LinkRequest takes nothing, as on the LED meter. Both
        /// are 16-bit or argumentless.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(16)]
        void LinkPoke(short datatype);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(15)]
        void LinkRequest();
    }
}
