/*
 * Wraps the ActiveX control with the class id given below as a Windows Forms control, so a form
 * can host it like any other control. AxHost drives the lifecycle: AttachInterfaces stores the
 * object's _DD7Segment interface in ocx, CreateSink connects an event sink to the object's
 * _DD7SegmentEvents connection point, and DetachSink disconnects that sink again. Every property
 * and method here forwards to ocx and throws InvalidActiveXStateException while ocx is null,
 * except BackColor and ForeColor, which fall back to the base control's values. The internal
 * RaiseOn methods are the entry points that fire the public events, each only when a handler is
 * attached.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;
using System.Drawing;
using System.Runtime.InteropServices;

namespace AxBelbeLia
{
	/// <summary>
	/// Overflow is the event the designer wires up when the control is double-clicked; the
	/// constructor passes the same class id, without braces, to AxHost, which creates the ActiveX
	/// object from it.
	/// </summary>
	[DefaultEvent("Overflow")]
	[DesignTimeVisible(true)]
	[AxHost.ClsidAttribute("{112e5017-79ce-11d5-bb68-0060976fed15}")]
	public class AxD7Segment : AxHost
	{
		/// <summary>
		/// Typed interface of the hosted ActiveX object; it stays null until AttachInterfaces
		/// succeeds, and every forwarding member checks it before use.
		/// </summary>
		private BelbeLia._DD7Segment ocx = null;
		/// <summary>
		/// Sink handed to the connection point in CreateSink; keeping it in a field keeps it
		/// referenced for as long as the control holds it.
		/// </summary>
		private AxD7SegmentEventMulticaster eventMulticaster = null;
		/// <summary>
		/// Connection to the object's event interface, set by CreateSink and disconnected by
		/// DetachSink.
		/// </summary>
		private AxHost.ConnectionPointCookie cookie = null;
		
		/// <summary>
		/// Registers AboutBox as AxHost's handler for the About command, so that command opens the
		/// ActiveX object's own about box.
		/// </summary>
		public AxD7Segment() : base("112e5017-79ce-11d5-bb68-0060976fed15")
		{
			SetAboutBoxDelegate(new AboutBoxDelegate(AboutBox));
		}
		/// <summary>
		/// DispId -501 is the standard OLE dispatch id for the back color, and ComAliasName marks
		/// the COM value as an unsigned 32-bit OLE color.
		/// </summary>
		[Browsable(true)]
		[DispId(-501)]
		[ComAliasName("System.UInt32")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Color BackColor
		{
		get{
		// The ActiveX object is read only when it is attached and AxHost reports its properties
		// valid; otherwise, for example before the object has been created, the base control's
		// color is returned.
		if (ocx != null && PropsValid())
		{
		return GetColorFromOleColor(ocx.BackColor);
		}

		return base.BackColor;

		} 

		set{
		// The base value is stored on every set, so the getter's fallback returns what was last
		// assigned; the converted OLE color is pushed only once ocx exists, and no PropsValid
		// check is made here.
		base.BackColor = value;
		if (ocx != null)
		ocx.BackColor = GetOleColorFromColor(value);

		}

		}
		/// <summary>
		/// Same pattern as BackColor; -513 is the standard OLE dispatch id for the fore color.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(-513)]
		[ComAliasName("System.UInt32")]
		[Browsable(true)]
		public override Color ForeColor
		{
		get{
		if (ocx != null && PropsValid())
		{
		return GetColorFromOleColor(ocx.ForeColor);
		}

		return base.ForeColor;

		} 

		set{
		base.ForeColor = value;
		if (ocx != null)
		ocx.ForeColor = GetOleColorFromColor(value);

		}

		}
		/// <summary>
		/// Designer serialization is hidden for this and the following control properties, so the
		/// designer does not write them into generated code; each getter and setter throws
		/// InvalidActiveXStateException naming the property and whether a get or a set failed,
		/// until ocx is attached.
		/// </summary>
		[DispId(1)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool Blink
		{
		get{
		if (ocx == null)
		{
		throw new AxHost.InvalidActiveXStateException("Blink", AxHost.ActiveXInvokeKind.PropertyGet);
		}

		return ocx.Blink;

		} 

		set{
		if (ocx == null)
		{
		throw new AxHost.InvalidActiveXStateException("Blink", AxHost.ActiveXInvokeKind.PropertySet);
		}

		ocx.Blink = value;

		}

		}
		[DispId(2)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual BelbeLia.enumBorder Border
		{
		get{
		if (ocx == null)
		{
		throw new AxHost.InvalidActiveXStateException("Border", AxHost.ActiveXInvokeKind.PropertyGet);
		}

		return ocx.Border;

		} 

		set{
		if (ocx == null)
		{
		throw new AxHost.InvalidActiveXStateException("Border", AxHost.ActiveXInvokeKind.PropertySet);
		}

		ocx.Border = value;

		}

		}
		[DispId(3)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool Declined
		{
		get{
		if (ocx == null)
		{
		throw new AxHost.InvalidActiveXStateException("Declined", AxHost.ActiveXInvokeKind.PropertyGet);
		}

		return ocx.Declined;

		} 

		set{
		if (ocx == null)
		{
		throw new AxHost.InvalidActiveXStateException("Declined", AxHost.ActiveXInvokeKind.PropertySet);
		}

		ocx.Declined = value;

		}

		}
		/// <summary>
		/// No range check is made in this wrapper; the value reaches the ActiveX object exactly as
		/// given.
		/// </summary>
		[DispId(4)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short DigitAfterPoint
		{
		get{
		if (ocx == null)
		{
		throw new AxHost.InvalidActiveXStateException("DigitAfterPoint", AxHost.ActiveXInvokeKind.PropertyGet);
		}

		return ocx.DigitAfterPoint;

		} 

		set{
		if (ocx == null)
		{
		throw new AxHost.InvalidActiveXStateException("DigitAfterPoint", AxHost.ActiveXInvokeKind.PropertySet);
		}

		ocx.DigitAfterPoint = value;

		}

		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(5)]
		public virtual short DigitNumber
		{
		get{
		if (ocx == null)
		{
		throw new AxHost.InvalidActiveXStateException("DigitNumber", AxHost.ActiveXInvokeKind.PropertyGet);
		}

		return ocx.DigitNumber;

		} 

		set{
		if (ocx == null)
		{
		throw new AxHost.InvalidActiveXStateException("DigitNumber", AxHost.ActiveXInvokeKind.PropertySet);
		}

		ocx.DigitNumber = value;

		}

		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(6)]
		public virtual bool PrefixedWithZero
		{
		get{
		if (ocx == null)
		{
		throw new AxHost.InvalidActiveXStateException("PrefixedWithZero", AxHost.ActiveXInvokeKind.PropertyGet);
		}

		return ocx.PrefixedWithZero;

		} 

		set{
		if (ocx == null)
		{
		throw new AxHost.InvalidActiveXStateException("PrefixedWithZero", AxHost.ActiveXInvokeKind.PropertySet);
		}

		ocx.PrefixedWithZero = value;

		}

		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(7)]
		public virtual bool ShowUnusedSegment
		{
		get{
		if (ocx == null)
		{
		throw new AxHost.InvalidActiveXStateException("ShowUnusedSegment", AxHost.ActiveXInvokeKind.PropertyGet);
		}

		return ocx.ShowUnusedSegment;

		} 

		set{
		if (ocx == null)
		{
		throw new AxHost.InvalidActiveXStateException("ShowUnusedSegment", AxHost.ActiveXInvokeKind.PropertySet);
		}

		ocx.ShowUnusedSegment = value;

		}

		}
		[DispId(8)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool Signed
		{
		get{
		if (ocx == null)
		{
		throw new AxHost.InvalidActiveXStateException("Signed", AxHost.ActiveXInvokeKind.PropertyGet);
		}

		return ocx.Signed;

		} 

		set{
		if (ocx == null)
		{
		throw new AxHost.InvalidActiveXStateException("Signed", AxHost.ActiveXInvokeKind.PropertySet);
		}

		ocx.Signed = value;

		}

		}
		[DispId(9)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool TransparentBackground
		{
		get{
		if (ocx == null)
		{
		throw new AxHost.InvalidActiveXStateException("TransparentBackground", AxHost.ActiveXInvokeKind.PropertyGet);
		}

		return ocx.TransparentBackground;

		} 

		set{
		if (ocx == null)
		{
		throw new AxHost.InvalidActiveXStateException("TransparentBackground", AxHost.ActiveXInvokeKind.PropertySet);
		}

		ocx.TransparentBackground = value;

		}

		}
		/// <summary>
		/// Typed as object, so this wrapper does no conversion of what the ActiveX object accepts
		/// or returns.
		/// </summary>
		[DispId(10)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual object Value
		{
		get{
		if (ocx == null)
		{
		throw new AxHost.InvalidActiveXStateException("Value", AxHost.ActiveXInvokeKind.PropertyGet);
		}

		return ocx.Value;

		} 
		set{
		if (ocx == null)
		{
		throw new AxHost.InvalidActiveXStateException("Value", AxHost.ActiveXInvokeKind.PropertySet);
		}

		ocx.Value = value;

		}
		}
		[DispId(11)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string LinkItem
		{
		get{
		if (ocx == null)
		{
		throw new AxHost.InvalidActiveXStateException("LinkItem", AxHost.ActiveXInvokeKind.PropertyGet);
		}

		return ocx.LinkItem;

		} 

		set{
		if (ocx == null)
		{
		throw new AxHost.InvalidActiveXStateException("LinkItem", AxHost.ActiveXInvokeKind.PropertySet);
		}

		ocx.LinkItem = value;

		}

		}
		[DispId(12)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string LinkTopic
		{
		get{
		if (ocx == null)
		{
		throw new AxHost.InvalidActiveXStateException("LinkTopic", AxHost.ActiveXInvokeKind.PropertyGet);
		}

		return ocx.LinkTopic;

		} 

		set{
		if (ocx == null)
		{
		throw new AxHost.InvalidActiveXStateException("LinkTopic", AxHost.ActiveXInvokeKind.PropertySet);
		}

		ocx.LinkTopic = value;

		}

		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(13)]
		public virtual int LinkTimeout
		{
		get{
		if (ocx == null)
		{
		throw new AxHost.InvalidActiveXStateException("LinkTimeout", AxHost.ActiveXInvokeKind.PropertyGet);
		}

		return ocx.LinkTimeout;

		} 

		set{
		if (ocx == null)
		{
		throw new AxHost.InvalidActiveXStateException("LinkTimeout", AxHost.ActiveXInvokeKind.PropertySet);
		}

		ocx.LinkTimeout = value;

		}

		}
		[DispId(14)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual BelbeLia.enumLinkMode LinkMode
		{
		get{
		if (ocx == null)
		{
		throw new AxHost.InvalidActiveXStateException("LinkMode", AxHost.ActiveXInvokeKind.PropertyGet);
		}

		return ocx.LinkMode;

		} 

		set{
		if (ocx == null)
		{
		throw new AxHost.InvalidActiveXStateException("LinkMode", AxHost.ActiveXInvokeKind.PropertySet);
		}

		ocx.LinkMode = value;

		}

		}
		[DispId(17)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int UpdateInterval
		{
		get{
		if (ocx == null)
		{
		throw new AxHost.InvalidActiveXStateException("UpdateInterval", AxHost.ActiveXInvokeKind.PropertyGet);
		}

		return ocx.UpdateInterval;

		} 

		set{
		if (ocx == null)
		{
		throw new AxHost.InvalidActiveXStateException("UpdateInterval", AxHost.ActiveXInvokeKind.PropertySet);
		}

		ocx.UpdateInterval = value;

		}

		}
		/// <summary>
		/// Hidden from the property grid as well as from designer serialization.
		/// </summary>
		[DispId(18)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public virtual BelbeLia.TagBroker TagBroker
		{
		get{
		if (ocx == null)
		{
		throw new AxHost.InvalidActiveXStateException("TagBroker", AxHost.ActiveXInvokeKind.PropertyGet);
		}

		return ocx.TagBroker;

		} 

		set{
		if (ocx == null)
		{
		throw new AxHost.InvalidActiveXStateException("TagBroker", AxHost.ActiveXInvokeKind.PropertySet);
		}

		ocx.TagBroker = value;

		}

		}
		[DispId(19)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool TagEnable
		{
		get{
		if (ocx == null)
		{
		throw new AxHost.InvalidActiveXStateException("TagEnable", AxHost.ActiveXInvokeKind.PropertyGet);
		}

		return ocx.TagEnable;

		} 

		set{
		if (ocx == null)
		{
		throw new AxHost.InvalidActiveXStateException("TagEnable", AxHost.ActiveXInvokeKind.PropertySet);
		}

		ocx.TagEnable = value;

		}

		}

		public event _DD7SegmentEvents_LinkOpenEventHandler LinkOpen;
		
		public event EventHandler LinkNotify;
		
		public event _DD7SegmentEvents_LinkErrorEventHandler LinkError;
		
		public event EventHandler LinkClose;
		
		public event EventHandler ReadyStateChange;
		
		/// <summary>
		/// The Event suffix on these names keeps them apart from the MouseUp, MouseMove, MouseDown,
		/// KeyUp, KeyPress, KeyDown and Click events that Control already defines.
		/// </summary>
		public event _DD7SegmentEvents_MouseUpEventHandler MouseUpEvent;
		
		public event _DD7SegmentEvents_MouseMoveEventHandler MouseMoveEvent;
		
		public event _DD7SegmentEvents_MouseDownEventHandler MouseDownEvent;
		
		public event _DD7SegmentEvents_KeyUpEventHandler KeyUpEvent;
		
		public event _DD7SegmentEvents_KeyPressEventHandler KeyPressEvent;
		
		public event _DD7SegmentEvents_KeyDownEventHandler KeyDownEvent;
		
		public event EventHandler DblClick;
		
		public event EventHandler ClickEvent;
		
		public event EventHandler Overflow;

		/// <summary>
		/// Like the properties, each method throws InvalidActiveXStateException while ocx is null
		/// and otherwise calls the ActiveX method of the same name with its arguments unchanged.
		/// </summary>
		public virtual void AboutBox()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.AboutBox();
		}

		public virtual void InternalTest(int fenveVia)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("InternalTest", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.InternalTest(fenveVia);
		}

		public virtual void LinkPoke(short datatype)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("LinkPoke", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.LinkPoke(datatype);
		}

		public virtual void LinkRequest()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("LinkRequest", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.LinkRequest();
		}
		/// <summary>
		/// AxHost calls this to hook up events; it reads ocx, so AttachInterfaces must already have
		/// stored it. Any exception, for example when the object has no matching connection point,
		/// is swallowed, and the public events then get nothing from the object.
		/// </summary>
		protected override void CreateSink()
		{
			try
			{
				// A new sink is created on each call, replacing any earlier one held in the field.
				eventMulticaster = new AxD7SegmentEventMulticaster(this);
				cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(BelbeLia._DD7SegmentEvents));
			}
			catch (Exception)
			{
			}
		}
		
		/// <summary>
		/// Any failure to disconnect is swallowed, including the case where CreateSink never stored
		/// a cookie.
		/// </summary>
		protected override void DetachSink()
		{
			try
			{
				cookie.Disconnect();
			}
			catch (Exception)
			{
			}
		}
		
		/// <summary>
		/// AxHost calls this once the ActiveX object exists; GetOcx returns it and the cast selects
		/// the _DD7Segment interface. If either throws, the exception is swallowed and ocx keeps
		/// its previous value, null on first attach, so the forwarding members keep throwing
		/// InvalidActiveXStateException.
		/// </summary>
		protected override void AttachInterfaces()
		{
			try
			{
				ocx = (BelbeLia._DD7Segment)GetOcx();
			}
			catch (Exception)
			{
			}
		}
		/// <summary>
		/// Each RaiseOn method passes its sender and arguments to the event unchanged and does
		/// nothing when no handler is attached.
		/// </summary>
		internal void RaiseOnLinkOpen(object sender, _DD7SegmentEvents_LinkOpenEvent e)
		{
			if (LinkOpen != null) LinkOpen(sender, e);
		}
		internal void RaiseOnLinkNotify(object sender, EventArgs e)
		{
			if (LinkNotify != null) LinkNotify(sender, e);
		}
		internal void RaiseOnLinkError(object sender, _DD7SegmentEvents_LinkErrorEvent e)
		{
			if (LinkError != null) LinkError(sender, e);
		}
		internal void RaiseOnLinkClose(object sender, EventArgs e)
		{
			if (LinkClose != null) LinkClose(sender, e);
		}
		internal void RaiseOnReadyStateChange(object sender, EventArgs e)
		{
			if (ReadyStateChange != null) ReadyStateChange(sender, e);
		}
		internal void RaiseOnMouseUpEvent(object sender, _DD7SegmentEvents_MouseUpEvent e)
		{
			if (MouseUpEvent != null) MouseUpEvent(sender, e);
		}
		internal void RaiseOnMouseMoveEvent(object sender, _DD7SegmentEvents_MouseMoveEvent e)
		{
			if (MouseMoveEvent != null) MouseMoveEvent(sender, e);
		}
		internal void RaiseOnMouseDownEvent(object sender, _DD7SegmentEvents_MouseDownEvent e)
		{
			if (MouseDownEvent != null) MouseDownEvent(sender, e);
		}
		internal void RaiseOnKeyUpEvent(object sender, _DD7SegmentEvents_KeyUpEvent e)
		{
			if (KeyUpEvent != null) KeyUpEvent(sender, e);
		}
		internal void RaiseOnKeyPressEvent(object sender, _DD7SegmentEvents_KeyPressEvent e)
		{
			if (KeyPressEvent != null) KeyPressEvent(sender, e);
		}
		internal void RaiseOnKeyDownEvent(object sender, _DD7SegmentEvents_KeyDownEvent e)
		{
			if (KeyDownEvent != null) KeyDownEvent(sender, e);
		}
		internal void RaiseOnDblClick(object sender, EventArgs e)
		{
			if (DblClick != null) DblClick(sender, e);
		}
		internal void RaiseOnClickEvent(object sender, EventArgs e)
		{
			if (ClickEvent != null) ClickEvent(sender, e);
		}
		internal void RaiseOnOverflow(object sender, EventArgs e)
		{
			if (Overflow != null) Overflow(sender, e);
		}
	}
}
