/*
 * Handler for LinkOpen; Cancel arrives by value as a short.
 */
namespace BelbeLia
{
    using Microsoft.Win32;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DD7SegmentEvents_LinkOpenEventHandler(short Cancel);
}
