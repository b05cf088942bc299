/*
 * KeyPress handler; it may replace KeyAscii, which is passed by reference.
 */
namespace BelbeLia
{
    using Microsoft.Win32;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DD7SegmentEvents_KeyPressEventHandler(ref short KeyAscii);
}
