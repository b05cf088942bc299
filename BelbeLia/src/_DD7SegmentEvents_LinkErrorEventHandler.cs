/*
 * Handler for LinkError, receiving the control's 16-bit error value.
 */
namespace BelbeLia
{
    using Microsoft.Win32;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DD7SegmentEvents_LinkErrorEventHandler(short linkerr);
}
