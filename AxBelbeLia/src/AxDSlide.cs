/*
 * Hosts an ActiveX slider control, identified by the CLSID in the class attribute and constructor,
 * inside Windows Forms by deriving from AxHost. Most properties and methods forward directly to
 * the COM interface in ocx, which AttachInterfaces sets. Until ocx is set, those members throw
 * InvalidActiveXStateException, while BackColor and Font fall back to the base Control values.
 * CreateSink connects an AxDSlideEventMulticaster to the control's _DDSlideEvents connection point
 * and keeps the cookie that DetachSink later disconnects. Each public event stores its subscribers
 * in a private delegate field, and the matching internal Raise method invokes that field.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using System.Windows.Forms.Design;

namespace AxBelbeLia
{
	/// <summary>
	/// The CLSID here and the string passed to the base constructor name the same control, so both
	/// must change together. DefaultEvent marks Change as the event the designer wires first.
	/// </summary>
	[AxHost.ClsidAttribute("{112e500e-79ce-11d5-bb68-0060976fed15}")]
	[DesignTimeVisibleAttribute(true)]
	[DefaultEventAttribute("Change")]
	public class AxDSlide : AxHost
	{
		/// <summary>
		/// Set only by AttachInterfaces and null until that cast succeeds. Every guarded member
		/// tests it before touching the control.
		/// </summary>
		private BelbeLia._DDSlide ocx;
		/// <summary>
		/// The sink object handed to the connection point in CreateSink. It is kept in a field
		/// alongside the cookie for as long as the connection exists.
		/// </summary>
		private AxDSlideEventMulticaster eventMulticaster;
		/// <summary>
		/// Filled by CreateSink and used only by DetachSink. It stays null if CreateSink fails
		/// before or during the connection.
		/// </summary>
		private AxHost.ConnectionPointCookie cookie;
		/// <summary>
		/// AxHost parses this braceless GUID string to create the control. It must match the
		/// ClsidAttribute value above.
		/// </summary>
		public AxDSlide()
			: base("112e500e-79ce-11d5-bb68-0060976fed15")
		{
			// Registers AboutBox with AxHost, so AxHost's about-box request calls this wrapper's
			// AboutBox. That method throws while ocx is null.
			SetAboutBoxDelegate(new AxHost.AboutBoxDelegate(AboutBox));
		}
		/// <summary>
		/// DispId -501 is the standard OLE back-color dispatch id, and ComAliasName marks the value
		/// as a UInt32 OLE_COLOR on the COM side.
		/// </summary>
		[Browsable(true)  , DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)  , DispId(-501)  , ComAliasName("System.UInt32")]
		public override System.Drawing.Color BackColor
		{
			get
			{
				// Reads from the control only when it exists and AxHost reports its properties as
				// valid. Otherwise the base Control value is returned, so this getter does not
				// throw when ocx is null, unlike most properties here.
				if ((ocx != null) && PropsValid())
				{
					return GetColorFromOleColor(ocx.BackColor);
				}
				return base.BackColor;
			}
			set
			{
				// The base value is stored first, so the colour is kept even when no control
				// exists yet. It reaches the control only if ocx is already set.
				base.BackColor = value;
				if (ocx != null)
				{
					// Converts the Color to an OLE_COLOR before it crosses into COM.
					ocx.BackColor = GetOleColorFromColor(value);
				}
			}
		}
		/// <summary>
		/// DispId -518 is the standard caption dispatch id. Unlike BackColor, this property has no
		/// base fallback and throws while ocx is null.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)  , DispId(-518)]
		public virtual string Caption
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Caption", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Caption;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Caption", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Caption = value;
			}
		}
		/// <summary>
		/// DispId -512 is the standard font dispatch id. The property follows the same fall-back
		/// and store-then-forward pattern as BackColor.
		/// </summary>
		[ComAliasName("stdole.StdFont")  , Browsable(true)  , DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)  , DispId(-512)]
		public override System.Drawing.Font Font
		{
			get
			{
				if ((ocx != null) && PropsValid())
				{
					return GetFontFromIFont(ocx.Font);
				}
				return base.Font;
			}
			set
			{
				base.Font = value;
				if (ocx != null)
				{
					// GetIFontFromFont returns an object, which is cast to the stdole.StdFont type
					// the COM interface expects for this property.
					ocx.Font = ((stdole.StdFont)GetIFontFromFont(value));
				}
			}
		}
		/// <summary>
		/// Style, PatternType and the other short or bool properties below pass values through
		/// unchanged. No range check happens in this wrapper, so any limits come from the control
		/// itself.
		/// </summary>
		[DispId(1)  , DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short Style
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Style", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Style;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Style", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Style = value;
			}
		}
		[DispId(2)  , DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short PatternType
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PatternType", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.PatternType;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PatternType", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.PatternType = value;
			}
		}
		/// <summary>
		/// CaptionColor converts between Color and OLE_COLOR in both directions. Unlike BackColor,
		/// it does not check PropsValid and has no base fallback.
		/// </summary>
		[ComAliasName("System.UInt32")  , DispId(3)  , DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Drawing.Color CaptionColor
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("CaptionColor", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return GetColorFromOleColor(ocx.CaptionColor);
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("CaptionColor", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.CaptionColor = GetOleColorFromColor(value);
			}
		}
		[DispId(4)  , DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual BelbeLia.enumBackStyle BackStyle
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BackStyle", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.BackStyle;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BackStyle", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.BackStyle = value;
			}
		}
		/// <summary>
		/// Converts colours like CaptionColor and throws while ocx is null.
		/// </summary>
		[ComAliasName("System.UInt32")  , DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)  , DispId(5)]
		public virtual System.Drawing.Color SlideBackColor
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("SlideBackColor", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return GetColorFromOleColor(ocx.SlideBackColor);
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("SlideBackColor", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.SlideBackColor = GetOleColorFromColor(value);
			}
		}
		[DispId(6)  , DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool Border
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Border", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Border;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Border", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Border = value;
			}
		}
		[DispId(7)  , DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool DigitDisplay
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("DigitDisplay", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.DigitDisplay;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("DigitDisplay", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.DigitDisplay = value;
			}
		}
		/// <summary>
		/// Returns the control's own COM axis object, not a copy built here, and the setter hands
		/// the given object straight to the control. Browsable(false) keeps it out of the property
		/// grid.
		/// </summary>
		[DispId(8)  , Browsable(false)  , DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual BelbeLia.DAxis Axis
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Axis", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Axis;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Axis", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Axis = value;
			}
		}
		/// <summary>
		/// Pointer1 through Pointer8 are eight fixed slots with DispIds 9 to 16. Each one forwards
		/// its DPointer COM object in the same way as Axis.
		/// </summary>
		[Browsable(false)  , DispId(9)  , DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual BelbeLia.DPointer Pointer1
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Pointer1", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Pointer1;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Pointer1", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Pointer1 = value;
			}
		}
		[Browsable(false)  , DispId(10)  , DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual BelbeLia.DPointer Pointer2
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Pointer2", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Pointer2;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Pointer2", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Pointer2 = value;
			}
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)  , Browsable(false)  , DispId(11)]
		public virtual BelbeLia.DPointer Pointer3
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Pointer3", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Pointer3;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Pointer3", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Pointer3 = value;
			}
		}
		[DispId(12)  , DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)  , Browsable(false)]
		public virtual BelbeLia.DPointer Pointer4
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Pointer4", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Pointer4;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Pointer4", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Pointer4 = value;
			}
		}
		[DispId(13)  , DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)  , Browsable(false)]
		public virtual BelbeLia.DPointer Pointer5
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Pointer5", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Pointer5;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Pointer5", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Pointer5 = value;
			}
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)  , DispId(14)  , Browsable(false)]
		public virtual BelbeLia.DPointer Pointer6
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Pointer6", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Pointer6;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Pointer6", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Pointer6 = value;
			}
		}
		[Browsable(false)  , DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)  , DispId(15)]
		public virtual BelbeLia.DPointer Pointer7
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Pointer7", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Pointer7;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Pointer7", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Pointer7 = value;
			}
		}
		[Browsable(false)  , DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)  , DispId(16)]
		public virtual BelbeLia.DPointer Pointer8
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Pointer8", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Pointer8;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Pointer8", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Pointer8 = value;
			}
		}
		/// <summary>
		/// Typed as object, so whatever the control returns or accepts passes through with no
		/// conversion in this wrapper.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)  , DispId(17)]
		public virtual object Value
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Value", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Value;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Value", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Value = value;
			}
		}
		/// <summary>
		/// The DispIds jump from 17 to 32 here. These numbers must match the control's dispatch
		/// interface, so they cannot be renumbered to close the gap.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)  , DispId(32)]
		public virtual int UpdateInterval
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("UpdateInterval", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.UpdateInterval;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("UpdateInterval", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.UpdateInterval = value;
			}
		}
		/// <summary>
		/// Forwards the control's TagBroker COM object, hidden from the property grid like the
		/// other object-valued properties.
		/// </summary>
		[Browsable(false)  , DispId(33)  , DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual BelbeLia.TagBroker TagBroker
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("TagBroker", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.TagBroker;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("TagBroker", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.TagBroker = value;
			}
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)  , DispId(34)]
		public virtual bool TagEnable
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("TagEnable", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.TagEnable;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("TagEnable", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.TagEnable = value;
			}
		}
		/// <summary>
		/// Holds the LinkOpen subscribers. It is null when there are none, and RaiseOnLinkOpen
		/// tests for that.
		/// </summary>
		private _DDSlideEvents_LinkOpenEventHandler linkOpenHandler;
		/// <summary>
		/// Delegate.Combine with a null field returns the added handler itself, and Remove of the
		/// last handler returns null. For example, add A then B and both run in that order; remove
		/// A and only B runs; remove B and the field is null again.
		/// </summary>
		public event _DDSlideEvents_LinkOpenEventHandler LinkOpen
		{
			add
			{
				linkOpenHandler = (_DDSlideEvents_LinkOpenEventHandler)System.Delegate.Combine(linkOpenHandler, value);
			}
			remove
			{
				linkOpenHandler = (_DDSlideEvents_LinkOpenEventHandler)System.Delegate.Remove(linkOpenHandler, value);
			}
		}
		private _DDSlideEvents_LinkNotifyEventHandler linkNotifyHandler;
		public event _DDSlideEvents_LinkNotifyEventHandler LinkNotify
		{
			add
			{
				linkNotifyHandler = (_DDSlideEvents_LinkNotifyEventHandler)System.Delegate.Combine(linkNotifyHandler, value);
			}
			remove
			{
				linkNotifyHandler = (_DDSlideEvents_LinkNotifyEventHandler)System.Delegate.Remove(linkNotifyHandler, value);
			}
		}
		private _DDSlideEvents_LinkErrorEventHandler linkErrorHandler;
		public event _DDSlideEvents_LinkErrorEventHandler LinkError
		{
			add
			{
				linkErrorHandler = (_DDSlideEvents_LinkErrorEventHandler)System.Delegate.Combine(linkErrorHandler, value);
			}
			remove
			{
				linkErrorHandler = (_DDSlideEvents_LinkErrorEventHandler)System.Delegate.Remove(linkErrorHandler, value);
			}
		}
		private _DDSlideEvents_LinkCloseEventHandler linkCloseHandler;
		public event _DDSlideEvents_LinkCloseEventHandler LinkClose
		{
			add
			{
				linkCloseHandler = (_DDSlideEvents_LinkCloseEventHandler)System.Delegate.Combine(linkCloseHandler, value);
			}
			remove
			{
				linkCloseHandler = (_DDSlideEvents_LinkCloseEventHandler)System.Delegate.Remove(linkCloseHandler, value);
			}
		}
		private _DDSlideEvents_ChangeEventHandler changeHandler;
		/// <summary>
		/// Change is the class's DefaultEvent and uses the same delegate-field pattern as LinkOpen.
		/// </summary>
		public event _DDSlideEvents_ChangeEventHandler Change
		{
			add
			{
				changeHandler = (_DDSlideEvents_ChangeEventHandler)System.Delegate.Combine(changeHandler, value);
			}
			remove
			{
				changeHandler = (_DDSlideEvents_ChangeEventHandler)System.Delegate.Remove(changeHandler, value);
			}
		}
		private System.EventHandler readyStateChangeHandler;
		/// <summary>
		/// ReadyStateChange uses plain EventHandler, so subscribers receive only sender and
		/// EventArgs, with no control-specific data.
		/// </summary>
		public event System.EventHandler ReadyStateChange
		{
			add
			{
				readyStateChangeHandler = (System.EventHandler)System.Delegate.Combine(readyStateChangeHandler, value);
			}
			remove
			{
				readyStateChangeHandler = (System.EventHandler)System.Delegate.Remove(readyStateChangeHandler, value);
			}
		}
		private _DDSlideEvents_MouseUpEventHandler mouseUpHandler;
		/// <summary>
		/// The Event suffix keeps this separate from the inherited Control.MouseUp. Subscribers
		/// here receive the control's _DDSlideEvents_MouseUpEvent argument rather than
		/// MouseEventArgs, and the same applies to the other mouse and key events below.
		/// </summary>
		public event _DDSlideEvents_MouseUpEventHandler MouseUpEvent
		{
			add
			{
				mouseUpHandler = (_DDSlideEvents_MouseUpEventHandler)System.Delegate.Combine(mouseUpHandler, value);
			}
			remove
			{
				mouseUpHandler = (_DDSlideEvents_MouseUpEventHandler)System.Delegate.Remove(mouseUpHandler, value);
			}
		}
		private _DDSlideEvents_MouseMoveEventHandler mouseMoveHandler;
		public event _DDSlideEvents_MouseMoveEventHandler MouseMoveEvent
		{
			add
			{
				mouseMoveHandler = (_DDSlideEvents_MouseMoveEventHandler)System.Delegate.Combine(mouseMoveHandler, value);
			}
			remove
			{
				mouseMoveHandler = (_DDSlideEvents_MouseMoveEventHandler)System.Delegate.Remove(mouseMoveHandler, value);
			}
		}
		private _DDSlideEvents_MouseDownEventHandler mouseDownHandler;
		public event _DDSlideEvents_MouseDownEventHandler MouseDownEvent
		{
			add
			{
				mouseDownHandler = (_DDSlideEvents_MouseDownEventHandler)System.Delegate.Combine(mouseDownHandler, value);
			}
			remove
			{
				mouseDownHandler = (_DDSlideEvents_MouseDownEventHandler)System.Delegate.Remove(mouseDownHandler, value);
			}
		}
		private _DDSlideEvents_KeyUpEventHandler keyUpHandler;
		public event _DDSlideEvents_KeyUpEventHandler KeyUpEvent
		{
			add
			{
				keyUpHandler = (_DDSlideEvents_KeyUpEventHandler)System.Delegate.Combine(keyUpHandler, value);
			}
			remove
			{
				keyUpHandler = (_DDSlideEvents_KeyUpEventHandler)System.Delegate.Remove(keyUpHandler, value);
			}
		}
		private _DDSlideEvents_KeyPressEventHandler keyPressHandler;
		public event _DDSlideEvents_KeyPressEventHandler KeyPressEvent
		{
			add
			{
				keyPressHandler = (_DDSlideEvents_KeyPressEventHandler)System.Delegate.Combine(keyPressHandler, value);
			}
			remove
			{
				keyPressHandler = (_DDSlideEvents_KeyPressEventHandler)System.Delegate.Remove(keyPressHandler, value);
			}
		}
		private _DDSlideEvents_KeyDownEventHandler keyDownHandler;
		public event _DDSlideEvents_KeyDownEventHandler KeyDownEvent
		{
			add
			{
				keyDownHandler = (_DDSlideEvents_KeyDownEventHandler)System.Delegate.Combine(keyDownHandler, value);
			}
			remove
			{
				keyDownHandler = (_DDSlideEvents_KeyDownEventHandler)System.Delegate.Remove(keyDownHandler, value);
			}
		}
		private System.EventHandler clickHandler;
		/// <summary>
		/// ClickEvent is separate from the inherited Control.Click and carries plain EventArgs.
		/// </summary>
		public event System.EventHandler ClickEvent
		{
			add
			{
				clickHandler = (System.EventHandler)System.Delegate.Combine(clickHandler, value);
			}
			remove
			{
				clickHandler = (System.EventHandler)System.Delegate.Remove(clickHandler, value);
			}
		}
		/// <summary>
		/// Also reached through the delegate registered in the constructor. It throws rather than
		/// showing nothing when the control is missing.
		/// </summary>
		public virtual void AboutBox()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.AboutBox();
		}
		/// <summary>
		/// Forwards the int argument untouched. This wrapper attaches no meaning to it.
		/// </summary>
		public virtual void InternalTest(int fenveVia)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("InternalTest", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.InternalTest(fenveVia);
		}
		/// <summary>
		/// Forwards the pointer index and data type unchanged. Any validation of either value is
		/// left to the control.
		/// </summary>
		public virtual void LinkPoke(short ptrIndex, short datatype)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("LinkPoke", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.LinkPoke(ptrIndex, datatype);
		}
		/// <summary>
		/// Returns the control's double for the given pointer number. An out-of-range number is
		/// passed through and handled only by the control.
		/// </summary>
		public virtual double GetPointerValue(short pointerNumber)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("GetPointerValue", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.GetPointerValue(pointerNumber);
		}
		public virtual void SetPointerValue(short pointerNumber, double value)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SetPointerValue", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.SetPointerValue(pointerNumber, value);
		}
		public virtual void SetLabelFormat(string formatString)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SetLabelFormat", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.SetLabelFormat(formatString);
		}
		/// <summary>
		/// Colours here are raw uint OLE_COLOR values. No GetOleColorFromColor conversion happens,
		/// unlike CaptionColor, so callers must supply already-converted values.
		/// </summary>
		public virtual void SetPointerColor(short pointerNumber, uint fillColor, uint pointerColor)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SetPointerColor", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.SetPointerColor(pointerNumber, fillColor, pointerColor);
		}
		/// <summary>
		/// isVisible is an int, not a bool, and is forwarded as given, as are the other int flags
		/// in the SetNumeric methods below.
		/// </summary>
		public virtual void SetPointerParam(short pointerNumber, short mode, short fillStyle, short style, int isVisible)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SetPointerParam", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.SetPointerParam(pointerNumber, mode, fillStyle, style, isVisible);
		}
		public virtual void SetTickLabel(int topLeftLabel, int bottomRightLabel)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SetTickLabel", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.SetTickLabel(topLeftLabel, bottomRightLabel);
		}
		public virtual void SetTickMark(int topLeftTick, int bottomRightTick, int majorTick, int minorTick)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SetTickMark", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.SetTickMark(topLeftTick, bottomRightTick, majorTick, minorTick);
		}
		/// <summary>
		/// The three doubles go to the control unchanged. This wrapper does not relate majorNumber,
		/// minorNumber or baseNumber to each other.
		/// </summary>
		public virtual void SetTickSpacing(short tickMode, double majorNumber, double minorNumber, double baseNumber)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SetTickSpacing", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.SetTickSpacing(tickMode, majorNumber, minorNumber, baseNumber);
		}
		public virtual void SetNumericMapping(int isMapping, double mappingMin, double mappingMax)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SetNumericMapping", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.SetNumericMapping(isMapping, mappingMin, mappingMax);
		}
		public virtual void SetNumericInverted(int isInverted)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SetNumericInverted", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.SetNumericInverted(isInverted);
		}
		public virtual void SetNumericLog(int isLog)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SetNumericLog", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.SetNumericLog(isLog);
		}
		/// <summary>
		/// No check that min is below max happens here, so min = 10 and max = 0 reach the control
		/// exactly as passed.
		/// </summary>
		public virtual void SetNumericMinMax(double min, double max)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SetNumericMinMax", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.SetNumericMinMax(min, max);
		}
		public virtual void LinkRequest(short ptrIndex)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("LinkRequest", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.LinkRequest(ptrIndex);
		}
		/// <summary>
		/// Any exception is swallowed, so the control still works but no event handler will ever
		/// fire. If the multicaster is built but the connection fails, eventMulticaster is set
		/// while cookie stays null.
		/// </summary>
		protected override void CreateSink()
		{
			try
			{
				eventMulticaster = new AxDSlideEventMulticaster(this);
				// Connects the multicaster to the control's _DDSlideEvents source. The returned
				// cookie is the only handle DetachSink has for undoing this.
				cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(BelbeLia._DDSlideEvents));
			}
			catch (System.Exception)
			{
			}
		}
		protected override void DetachSink()
		{
			try
			{
				// If CreateSink never produced a cookie, this line throws NullReferenceException,
				// which the empty catch absorbs. Disconnect errors are absorbed the same way.
				cookie.Disconnect();
			}
			catch (System.Exception)
			{
			}
		}
		/// <summary>
		/// AxHost calls this once the control has been created, before CreateSink, so ocx is set by
		/// the time events are wired. If the cast or GetOcx throws, ocx stays null and every member
		/// guarded by a null check throws InvalidActiveXStateException instead of reaching
		/// the control.
		/// </summary>
		protected override void AttachInterfaces()
		{
			try
			{
				// GetOcx returns the underlying COM object as object, and the cast asks it for the
				// _DDSlide interface; a failed cast leaves ocx null.
				ocx = ((BelbeLia._DDSlide)(GetOcx()));
			}
			catch (System.Exception)
			{
			}
		}
		/// <summary>
		/// Each Raise method passes sender and e through unchanged to every subscribed handler in
		/// subscription order. An exception thrown by a handler propagates to whoever called the
		/// Raise method.
		/// </summary>
		internal void RaiseOnLinkOpen(object sender, _DDSlideEvents_LinkOpenEvent e)
		{
			// The field is null when nobody is subscribed, so the check avoids a
			// NullReferenceException in that case.
			if (linkOpenHandler != null)
			{
				linkOpenHandler(sender, e);
			}
		}
		internal void RaiseOnLinkNotify(object sender, _DDSlideEvents_LinkNotifyEvent e)
		{
			if (linkNotifyHandler != null)
			{
				linkNotifyHandler(sender, e);
			}
		}
		internal void RaiseOnLinkError(object sender, _DDSlideEvents_LinkErrorEvent e)
		{
			if (linkErrorHandler != null)
			{
				linkErrorHandler(sender, e);
			}
		}
		internal void RaiseOnLinkClose(object sender, _DDSlideEvents_LinkCloseEvent e)
		{
			if (linkCloseHandler != null)
			{
				linkCloseHandler(sender, e);
			}
		}
		/// <summary>
		/// Delivers the DefaultEvent's notifications to the delegates added through Change.
		/// </summary>
		internal void RaiseOnChange(object sender, _DDSlideEvents_ChangeEvent e)
		{
			if (changeHandler != null)
			{
				changeHandler(sender, e);
			}
		}
		/// <summary>
		/// Invokes the plain EventHandler list with the given EventArgs.
		/// </summary>
		internal void RaiseOnReadyStateChange(object sender, System.EventArgs e)
		{
			if (readyStateChangeHandler != null)
			{
				readyStateChangeHandler(sender, e);
			}
		}
		internal void RaiseOnMouseUpEvent(object sender, _DDSlideEvents_MouseUpEvent e)
		{
			if (mouseUpHandler != null)
			{
				mouseUpHandler(sender, e);
			}
		}
		internal void RaiseOnMouseMoveEvent(object sender, _DDSlideEvents_MouseMoveEvent e)
		{
			if (mouseMoveHandler != null)
			{
				mouseMoveHandler(sender, e);
			}
		}
		internal void RaiseOnMouseDownEvent(object sender, _DDSlideEvents_MouseDownEvent e)
		{
			if (mouseDownHandler != null)
			{
				mouseDownHandler(sender, e);
			}
		}
		internal void RaiseOnKeyUpEvent(object sender, _DDSlideEvents_KeyUpEvent e)
		{
			if (keyUpHandler != null)
			{
				keyUpHandler(sender, e);
			}
		}
		internal void RaiseOnKeyPressEvent(object sender, _DDSlideEvents_KeyPressEvent e)
		{
			if (keyPressHandler != null)
			{
				keyPressHandler(sender, e);
			}
		}
		internal void RaiseOnKeyDownEvent(object sender, _DDSlideEvents_KeyDownEvent e)
		{
			if (keyDownHandler != null)
			{
				keyDownHandler(sender, e);
			}
		}
		/// <summary>
		/// Invokes the ClickEvent subscribers with the given EventArgs; it does nothing when there
		/// are none.
		/// </summary>
		internal void RaiseOnClickEvent(object sender, System.EventArgs e)
		{
			if (clickHandler != null)
			{
				clickHandler(sender, e);
			}
		}
	}
}
