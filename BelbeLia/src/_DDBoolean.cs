/*
 * Declares the hidden dispatch interface of a control holding states addressed by a short index.
 * GetState reads them and SetState writes them through IDispatch.
 */
namespace BelbeLia
{
    using Microsoft.Win32;
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("112E5012-79CE-11D5-BB68-0060976FED15"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FHidden)]
    public partial interface _DDBoolean
    {
        /// <summary>
        /// -552 is the standard About box dispatch ID, shared with the other controls.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-552)]
        void AboutBox();
        /// <summary>
        /// GetState (DispId 28) and SetState (DispId 27) take the same short index, and both carry
        /// index and state as 16-bit values.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(28)]
        short GetState([In] short index);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(34)]
        void InternalTest(int FENVEVIA);
        /// <summary>
        /// LinkPoke and LinkRequest take no pointer index here, unlike on the knob and slide.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(30)]
        void LinkPoke(short datatype);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(29)]
        void LinkRequest();
        /// <summary>
        /// Both arguments are shorts, so any int must be cast to fit in -32768..32767.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(27)]
        void SetState([In] short index, [In] short state);
    }
}
