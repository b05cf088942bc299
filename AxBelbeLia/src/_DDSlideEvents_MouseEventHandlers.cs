/*
 * Defines handler signatures for mouse down, move and up events, each receiving a sender and its
 * matching event-argument object.
 */
namespace AxBelbeLia
{
    public delegate void _DDSlideEvents_MouseDownEventHandler(object sender, _DDSlideEvents_MouseDownEvent e);
    public delegate void _DDSlideEvents_MouseMoveEventHandler(object sender, _DDSlideEvents_MouseMoveEvent e);
    public delegate void _DDSlideEvents_MouseUpEventHandler(object sender, _DDSlideEvents_MouseUpEvent e);
}
