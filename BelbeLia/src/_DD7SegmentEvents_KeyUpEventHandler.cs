/*
 * KeyUp handler taking the key code by reference and Shift by value.
 */
namespace BelbeLia
{
    using Microsoft.Win32;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DD7SegmentEvents_KeyUpEventHandler(ref short KeyCode, short Shift);
}
