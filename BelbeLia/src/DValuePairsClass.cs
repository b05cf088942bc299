/*
 * Wraps a creatable COM object that stores values under a short index, read and written through
 * its Value indexed property.
 */
namespace BelbeLia
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Unlike the control wrappers, this class names no event source and lacks the FControl flag.
    /// </summary>
    [ComImport, Guid("112E5007-79CE-11D5-BB68-0060976FED15"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class DValuePairsClass : IDValuePairs, DValuePairs
    {
        // Methods
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(4)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public extern virtual object get_Value(short index);
        /// <summary>
        /// set_Value shares DispId 4 with get_Value. Both are the one Value property, told apart by
        /// property get versus property put, and values travel as VARIANTs.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(4)]
        public extern virtual void set_Value(short index, [MarshalAs(UnmanagedType.Struct)] object p1);
    }
}
