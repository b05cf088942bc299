/*
 * Handler type for the argumentless DblClick event, hidden from COM.
 */
namespace BelbeLia
{
    using Microsoft.Win32;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DD7SegmentEvents_DblClickEventHandler();
}
