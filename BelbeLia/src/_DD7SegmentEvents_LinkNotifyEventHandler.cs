/*
 * Handler for the argumentless LinkNotify event, marked invisible to COM.
 */
namespace BelbeLia
{
    using Microsoft.Win32;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DD7SegmentEvents_LinkNotifyEventHandler();
}
