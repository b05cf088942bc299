/*
 * MouseUp handler; x and y are pixel coordinates, and Button and Shift are 16-bit values.
 */
namespace BelbeLia
{
    using Microsoft.Win32;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DD7SegmentEvents_MouseUpEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
}
