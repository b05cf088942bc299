/*
 * Declares the dispatch-only interface behind DValuePairsClass, so every call is late-bound
 * through IDispatch using its DispId.
 */
namespace BelbeLia
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("112E5005-79CE-11D5-BB68-0060976FED15"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IDValuePairs
    {
        /// <summary>
        /// The result is a VARIANT converted to object, so it can hold any type and callers must
        /// check it before casting.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(4)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_Value(short index);
        /// <summary>
        /// Writing uses the same DispId and index as reading; p1 is packed into a VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(4)]
        void set_Value(short index, [MarshalAs(UnmanagedType.Struct)] object p1);
    }
}
