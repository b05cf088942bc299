/*
 * Holds the arguments of the AxD7Segment control's LinkOpen and LinkError events, each as one
 * public short field set by its constructor.
 */
using System.Windows.Forms;

namespace AxBelbeLia
{
	public class _DD7SegmentEvents_LinkOpenEvent
	{
public short cancel;


public _DD7SegmentEvents_LinkOpenEvent(short cancel)
{

this.cancel = cancel;


}

}
	public class _DD7SegmentEvents_LinkErrorEvent
	{
public short linkerr;


public _DD7SegmentEvents_LinkErrorEvent(short linkerr)
{

this.linkerr = linkerr;


}

}
}
