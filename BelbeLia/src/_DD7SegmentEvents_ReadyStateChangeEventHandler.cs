/*
 * Handler for ReadyStateChange, which is raised under the standard stock event ID.
 */
namespace BelbeLia
{
    using Microsoft.Win32;
    using System.Runtime.InteropServices;

    [ComVisible(false)]
    public delegate void _DD7SegmentEvents_ReadyStateChangeEventHandler();
}
