/*
 * Handler type for the seven-segment control's argumentless Overflow event.
 */
namespace BelbeLia
{
    using Microsoft.Win32;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DD7SegmentEvents_OverflowEventHandler();
}
