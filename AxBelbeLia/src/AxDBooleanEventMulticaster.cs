/*
 * Declares the argument classes for the AxDBoolean control's events and the sink that turns calls
 * on the _DDBooleanEvents interface into events on the owning AxDBoolean. Each sink method packs
 * its parameters into a new argument object, or an empty EventArgs, and hands it to the parent's
 * matching RaiseOn method with the parent as sender. For the key events the value passed by
 * reference is read back from the argument object after the handlers run, so a handler can replace
 * it.
 */
using System;
using System.Windows.Forms;

namespace AxBelbeLia
{
	public class _DDBooleanEvents_LinkErrorEvent
	{
public short linkerr;


public _DDBooleanEvents_LinkErrorEvent(short linkerr)
{

this.linkerr = linkerr;


}

}
	public class _DDBooleanEvents_LinkOpenEvent
	{
public short cancel;


public _DDBooleanEvents_LinkOpenEvent(short cancel)
{

this.cancel = cancel;


}

}
	/// <summary>
	/// Button, shift and coordinates are stored exactly as the control passed them; nothing is
	/// converted to Windows Forms types.
	/// </summary>
	public class _DDBooleanEvents_MouseUpEvent
	{
public short button;
public short shift;
public int x;
public int y;


public _DDBooleanEvents_MouseUpEvent(short button, short shift, int x, int y)
{

this.button = button;
this.shift = shift;
this.x = x;
this.y = y;


}

}
	public class _DDBooleanEvents_MouseMoveEvent
	{
public short button;
public short shift;
public int x;
public int y;


public _DDBooleanEvents_MouseMoveEvent(short button, short shift, int x, int y)
{

this.button = button;
this.shift = shift;
this.x = x;
this.y = y;


}

}
	public class _DDBooleanEvents_MouseDownEvent
	{
public short button;
public short shift;
public int x;
public int y;


public _DDBooleanEvents_MouseDownEvent(short button, short shift, int x, int y)
{

this.button = button;
this.shift = shift;
this.x = x;
this.y = y;


}

}
	/// <summary>
	/// keyCode is a public writable field so that handlers can replace it; KeyUp copies it back to
	/// its caller.
	/// </summary>
	public class _DDBooleanEvents_KeyUpEvent
	{
public short keyCode;
public short shift;


public _DDBooleanEvents_KeyUpEvent(short keyCode, short shift)
{

this.keyCode = keyCode;
this.shift = shift;


}

}
	public class _DDBooleanEvents_KeyPressEvent
	{
public short keyAscii;


public _DDBooleanEvents_KeyPressEvent(short keyAscii)
{

this.keyAscii = keyAscii;


}

}
	public class _DDBooleanEvents_KeyDownEvent
	{
public short keyCode;
public short shift;


public _DDBooleanEvents_KeyDownEvent(short keyCode, short shift)
{

this.keyCode = keyCode;
this.shift = shift;


}

}
	/// <summary>
	/// Carries the button number and state exactly as the control passes them to ButtonClick.
	/// </summary>
	public class _DDBooleanEvents_ButtonClickEvent
	{
public short buttonNo;
public short state;


public _DDBooleanEvents_ButtonClickEvent(short buttonNo, short state)
{

this.buttonNo = buttonNo;
this.state = state;


}

}
	/// <summary>
	/// Implements the control's event interface so an instance can be connected to the control's
	/// event source; its only state is the parent it forwards to.
	/// </summary>
	public class AxDBooleanEventMulticaster : BelbeLia._DDBooleanEvents
	{
		
		/// <summary>
		/// Set once in the constructor; every sink method dereferences it, so a null parent makes
		/// each incoming event throw NullReferenceException.
		/// </summary>
		private AxDBoolean parent;
		
		public AxDBooleanEventMulticaster(AxDBoolean parent)
		{
			this.parent = parent;
		}
		
		public virtual void LinkError(short linkerr)
		{
		_DDBooleanEvents_LinkErrorEvent e = new _DDBooleanEvents_LinkErrorEvent(linkerr);
		             parent.RaiseOnLinkError(parent, e);

		}
		
		public virtual void LinkOpen(short cancel)
		{
		_DDBooleanEvents_LinkOpenEvent e = new _DDBooleanEvents_LinkOpenEvent(cancel);
		             parent.RaiseOnLinkOpen(parent, e);

		}
		
		public virtual void LinkNotify()
		{
		EventArgs e = new EventArgs();
		             parent.RaiseOnLinkNotify(parent, e);
		}
		
		public virtual void LinkClose()
		{
		EventArgs e = new EventArgs();
		             parent.RaiseOnLinkClose(parent, e);
		}
		
		public virtual void ReadyStateChange()
		{
		EventArgs e = new EventArgs();
		             parent.RaiseOnReadyStateChange(parent, e);
		}
		
		public virtual void MouseUp(short button, short shift, int x, int y)
		{
		_DDBooleanEvents_MouseUpEvent e = new _DDBooleanEvents_MouseUpEvent(button, shift, x, y);
		             parent.RaiseOnMouseUpEvent(parent, e);

		}
		
		public virtual void MouseMove(short button, short shift, int x, int y)
		{
		_DDBooleanEvents_MouseMoveEvent e = new _DDBooleanEvents_MouseMoveEvent(button, shift, x, y);
		             parent.RaiseOnMouseMoveEvent(parent, e);

		}
		
		public virtual void MouseDown(short button, short shift, int x, int y)
		{
		_DDBooleanEvents_MouseDownEvent e = new _DDBooleanEvents_MouseDownEvent(button, shift, x, y);
		             parent.RaiseOnMouseDownEvent(parent, e);
		
		}
		
		/// <summary>
		/// Example: if a handler sets e.keyCode to 0, the caller gets 0 back through keyCode in
		/// place of the original code.
		/// </summary>
		public virtual void KeyUp(ref short keyCode, short shift)
		{
		_DDBooleanEvents_KeyUpEvent e = new _DDBooleanEvents_KeyUpEvent(keyCode, shift);
		             parent.RaiseOnKeyUpEvent(parent, e);
		
		keyCode = e.keyCode;
		}
		
		/// <summary>
		/// Handlers change the character by assigning e.keyAscii; the value is written back to the
		/// ref parameter only after all handlers have run.
		/// </summary>
		public virtual void KeyPress(ref short keyAscii)
		{
		_DDBooleanEvents_KeyPressEvent e = new _DDBooleanEvents_KeyPressEvent(keyAscii);
		             parent.RaiseOnKeyPressEvent(parent, e);
		
		keyAscii = e.keyAscii;
		}
		
		/// <summary>
		/// Same read-back as KeyUp, so the last value a handler stores in e.keyCode is what the
		/// caller receives.
		/// </summary>
		public virtual void KeyDown(ref short keyCode, short shift)
		{
		_DDBooleanEvents_KeyDownEvent e = new _DDBooleanEvents_KeyDownEvent(keyCode, shift);
		             parent.RaiseOnKeyDownEvent(parent, e);
		
		keyCode = e.keyCode;
		}
		
		public virtual void DblClick()
		{
		EventArgs e = new EventArgs();
		             parent.RaiseOnDblClick(parent, e);
		}
		
		public virtual void Click()
		{
		EventArgs e = new EventArgs();
		             parent.RaiseOnClickEvent(parent, e);
		}
		
		public virtual void ButtonClick(short buttonNo, short state)
		{
		_DDBooleanEvents_ButtonClickEvent e = new _DDBooleanEvents_ButtonClickEvent(buttonNo, state);
		             parent.RaiseOnButtonClick(parent, e);
		
		}
	}
}
