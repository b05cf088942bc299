/*
 * Handler type for the seven-segment control's argumentless Click event.
 */
namespace BelbeLia
{
    using Microsoft.Win32;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DD7SegmentEvents_ClickEventHandler();
}
