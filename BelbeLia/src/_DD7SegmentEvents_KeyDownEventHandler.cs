/*
 * KeyDown handler; KeyCode is by reference, so changes reach the caller.
 */
namespace BelbeLia
{
    using Microsoft.Win32;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DD7SegmentEvents_KeyDownEventHandler(ref short KeyCode, short Shift);
}
