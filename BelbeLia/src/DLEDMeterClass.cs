/*
 * Wraps a COM LED meter control. An instance creates the COM object under the class GUID, each
 * extern call is forwarded by its DispId, and events arrive through the _DDLEDMeterEvents source
 * interface.
 */
namespace BelbeLia
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, ComSourceInterfaces("BelbeLia._DDLEDMeterEvents\0\0"), TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    [Guid("112E501A-79CE-11D5-BB68-0060976FED15"), ClassInterface(ClassInterfaceType.None)]
    public partial class DLEDMeterClass : _DDLEDMeter, DLEDMeter, _DDLEDMeterEvents_Event
    {
        // Methods
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-552)]
        public extern virtual void AboutBox();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(21)]
        public extern virtual void InternalTest(int FENVEVIA);
        /// <summary>
        /// Unlike the knob and slide wrappers, LinkPoke here takes only a data type and LinkRequest
        /// takes nothing, with no pointer index.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(17)]
        public extern virtual void LinkPoke([In] short datatype);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(16)]
        public extern virtual void LinkRequest();
    }
}
