/*
 * Wraps an ActiveX knob control in a Windows Forms AxHost so it can sit on a form and be used
 * through .NET types. The base class creates the COM object from the CLSID given in the
 * constructor. It then calls AttachInterfaces, which stores the object in the ocx field, and
 * CreateSink, which hands an AxDKnobEventMulticaster built around this wrapper to a connection
 * point for the control's event interface. The internal RaiseOn methods pass events on to the
 * public .NET events. Each public property and method forwards to ocx and throws
 * InvalidActiveXStateException when ocx is null, except BackColor and Font, which fall back to the
 * base control's own values.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace AxBelbeLia
{

	/// <summary>
	/// Represents the .NET wrapper class for the ActiveX DKnob Control.
	/// </summary>
	[ClsidAttribute("{112e5011-79ce-11d5-bb68-0060976fed15}")]
	[DefaultEvent("Change")]
	[DesignTimeVisible(true)]
	public class AxDKnob : AxHost
	{
		/// <summary>
		/// The live COM interface of the hosted control. It stays null until AttachInterfaces
		/// succeeds, so every forwarding member checks it before calling through it.
		/// </summary>
		private BelbeLia._DDKnob ocx = null;
		/// <summary>
		/// Sink object built in CreateSink with a reference to this wrapper; it is the object
		/// registered with the control's connection point.
		/// </summary>
		private AxDKnobEventMulticaster eventMulticaster = null;
		/// <summary>
		/// Connection to the control's event interface, held so DetachSink can disconnect it. Stays
		/// null if CreateSink threw before assigning it.
		/// </summary>
		private AxHost.ConnectionPointCookie cookie = null;

		/// <summary>
		/// The base constructor receives the CLSID as a string and uses it to create the ActiveX
		/// object.
		/// </summary>
		public AxDKnob() : 
				base("112e5011-79ce-11d5-bb68-0060976fed15")
		{
			// Registers AboutBox with the base class so the host's about-box command calls it;
			// that call throws if the control has not been attached.
			SetAboutBoxDelegate(new AboutBoxDelegate(AboutBox));
		}
		
		#region " PROPERTIES"
		/// <summary>
		/// -501 is the standard OLE stock dispatch id for the back color. Unlike most properties
		/// here, BackColor never throws for lack of the control: it falls back to the base
		/// control's value.
		/// </summary>
		[DispId(-501)]
		[BrowsableAttribute(true)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.ComAliasName("System.UInt32")]
		public override Color  BackColor 
		{
			get
			{
				// Both checks are needed: ocx may exist while PropsValid reports that its
				// properties cannot be read yet, and then the base value is returned instead of
				// calling into COM.
				if (ocx != null && PropsValid())
				{
					// The control holds an OLE color as an unsigned integer in BGR order; for
					// example 255 converts to red (R 255, G 0, B 0) and 16711680 to blue.
					return GetColorFromOleColor(ocx.BackColor);
				}
				else
				{
					return base.BackColor;
				}
			}
			set
			{
				// The base value is always set first, so the getter's fallback returns it while no
				// ActiveX object exists; the COM call is then skipped rather than throwing.
				base.BackColor = value;
				if (ocx != null)
				{
					ocx.BackColor = GetOleColorFromColor(value);
				}
			}
		}
		
		
		/// <summary>
		/// -518 is the standard OLE stock dispatch id for a caption. Hidden serialization, used on
		/// every property here, keeps the Forms designer from writing the value into
		/// InitializeComponent code.
		/// </summary>
		[DispId(-518)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string Caption
		{
			get
			{
				// There is no base fallback here: reading or writing before the control is
				// attached throws, and the exception carries the property name and the access
				// kind.
				if (ocx != null)
				{
					return ocx.Caption;
				}
				else
				{
					throw new InvalidActiveXStateException("Caption", ActiveXInvokeKind.PropertyGet);
				}
			}
			set
			{
				if (ocx != null)
				{
					ocx.Caption = value;
				}
				else
				{
					throw new InvalidActiveXStateException("Caption", ActiveXInvokeKind.PropertySet);
				}
			}
		}
		
		
		/// <summary>
		/// -512 is the standard OLE stock dispatch id for the font. Like BackColor, this property
		/// falls back to the base control and never throws for lack of the control.
		/// </summary>
		[DispId(-512)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[BrowsableAttribute(true)]
		[System.Runtime.InteropServices.ComAliasName("stdole.StdFont")]
		public override Font Font 
		{
			get
			{
				if (ocx != null && PropsValid())
				{
					// The control returns an OLE font object, which the base helper turns into a
					// System.Drawing.Font.
					return GetFontFromIFont(ocx.Font);
				}
				else
				{
					return base.Font;
				}
			}
			set
			{
				base.Font = value;
				if (ocx != null)
				{
					// The helper yields an IFont-based object. The cast to stdole.StdFont is
					// needed because the control's property is typed as StdFont.
					ocx.Font = (stdole.StdFont)GetIFontFromFont(value);
				}
			}
		}
		
		
		/// <summary>
		/// Stored as an OLE color like BackColor, but without the base fallback. The same BGR
		/// conversion applies in both directions, so Color.Blue is written as 16711680.
		/// </summary>
		[DispId(1)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.ComAliasName("System.UInt32")]
		public virtual Color  CaptionColor
		{
			get
			{
				if (ocx != null)
				{
					return GetColorFromOleColor(ocx.CaptionColor);
				}
				else
				{
					throw new InvalidActiveXStateException("CaptionColor", ActiveXInvokeKind.PropertyGet);
				}
			}
			set
			{
				if (ocx != null)
				{
					ocx.CaptionColor = GetOleColorFromColor(value);
				}
				else
				{
					throw new InvalidActiveXStateException("CaptionColor", ActiveXInvokeKind.PropertySet);
				}
			}
		}
		
		
		[DispId(2)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short PatternType
		{
			get
			{
				if (ocx != null)
				{
					return ocx.PatternType;
				}
				else
				{
					throw new InvalidActiveXStateException("PatternType", ActiveXInvokeKind.PropertyGet);
				}
			}
			set
			{
				if (ocx != null)
				{
					// No range check happens here: any short reaches the control as given, and
					// Style below works the same way.
					ocx.PatternType = value;
				}
				else
				{
					throw new InvalidActiveXStateException("PatternType", ActiveXInvokeKind.PropertySet);
				}
			}
		}
		
		
		[DispId(3)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short Style
		{
			get
			{
				if (ocx != null)
				{
					return ocx.Style;
				}
				else
				{
					throw new InvalidActiveXStateException("Style", ActiveXInvokeKind.PropertyGet);
				}
			}
			set
			{
				if (ocx != null)
				{
					ocx.Style = value;
				}
				else
				{
					throw new InvalidActiveXStateException("Style", ActiveXInvokeKind.PropertySet);
				}
			}
		}
		
		
		[DispId(4)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool HighWarningEnable
		{
			get
			{
				if (ocx != null)
				{
					return ocx.HighWarningEnable;
				}
				else
				{
					throw new InvalidActiveXStateException("HighWarningEnable", ActiveXInvokeKind.PropertyGet);
				}
			}
			set
			{
				if (ocx != null)
				{
					ocx.HighWarningEnable = value;
				}
				else
				{
					throw new InvalidActiveXStateException("HighWarningEnable", ActiveXInvokeKind.PropertySet);
				}
			}
		}
		
		
		[DispId(5)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool LowWarningEnable
		{
			get
			{
				if (ocx != null)
				{
					return ocx.LowWarningEnable;
				}
				else
				{
					throw new InvalidActiveXStateException("LowWarningEnable", ActiveXInvokeKind.PropertyGet);
				}
			}
			set
			{
				if (ocx != null)
				{
					ocx.LowWarningEnable = value;
				}
				else
				{
					throw new InvalidActiveXStateException("LowWarningEnable", ActiveXInvokeKind.PropertySet);
				}
			}
		}
		
		
		/// <summary>
		/// The enum type comes from the interop assembly and is passed through without conversion.
		/// </summary>
		[DispId(6)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual BelbeLia.enumBackStyle BackStyle
		{
			get
			{
				if (ocx != null)
				{
					return ocx.BackStyle;
				}
				else
				{
					throw new InvalidActiveXStateException("BackStyle", ActiveXInvokeKind.PropertyGet);
				}
			}
			set
			{
				if (ocx != null)
				{
					ocx.BackStyle = value;
				}
				else
				{
					throw new InvalidActiveXStateException("BackStyle", ActiveXInvokeKind.PropertySet);
				}
			}
		}
		
		
		[DispId(7)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool Border
		{
			get
			{
				if (ocx != null)
				{
					return ocx.Border;
				}
				else
				{
					throw new InvalidActiveXStateException("Border", ActiveXInvokeKind.PropertyGet);
				}
			}
			set
			{
				if (ocx != null)
				{
					ocx.Border = value;
				}
				else
				{
					throw new InvalidActiveXStateException("Border", ActiveXInvokeKind.PropertySet);
				}
			}
		}
		
		
		[DispId(8)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool DigitDisplay
		{
			get
			{
				if (ocx != null)
				{
					return ocx.DigitDisplay;
				}
				else
				{
					throw new InvalidActiveXStateException("DigitDisplay", ActiveXInvokeKind.PropertyGet);
				}
			}
			set
			{
				if (ocx != null)
				{
					ocx.DigitDisplay = value;
				}
				else
				{
					throw new InvalidActiveXStateException("DigitDisplay", ActiveXInvokeKind.PropertySet);
				}
			}
		}
		
		
		[DispId(9)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.ComAliasName("System.UInt32")]
		public virtual Color  KnobColor
		{
			get
			{
				if (ocx != null)
				{
					return GetColorFromOleColor(ocx.KnobColor);
				}
				else
				{
					throw new InvalidActiveXStateException("KnobColor", ActiveXInvokeKind.PropertyGet);
				}
			}
			set
			{
				if (ocx != null)
				{
					ocx.KnobColor = GetOleColorFromColor(value);
				}
				else
				{
					throw new InvalidActiveXStateException("KnobColor", ActiveXInvokeKind.PropertySet);
				}
			}
		}
		
		
		/// <summary>
		/// Axis and the Pointer properties below hand back COM object references from the control.
		/// Browsable false hides them from the Properties window.
		/// </summary>
		[DispId(10)]
		[BrowsableAttribute(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual BelbeLia.DAxis Axis
		{
			get
			{
				if (ocx != null)
				{
					return ocx.Axis;
				}
				else
				{
					throw new InvalidActiveXStateException("Axis", ActiveXInvokeKind.PropertyGet);
				}
			}
			set
			{
				if (ocx != null)
				{
					ocx.Axis = value;
				}
				else
				{
					throw new InvalidActiveXStateException("Axis", ActiveXInvokeKind.PropertySet);
				}
			}
		}
		
		
		/// <summary>
		/// Pointer1 through Pointer8 differ only in the member they forward to, and each has its
		/// own dispatch id, from 11 to 18.
		/// </summary>
		[DispId(11)]
		[BrowsableAttribute(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual BelbeLia.DPointer Pointer1
		{
			get
			{
				if (ocx != null)
				{
					return ocx.Pointer1;
				}
				else
				{
					throw new InvalidActiveXStateException("Pointer1", ActiveXInvokeKind.PropertyGet);
				}
			}
			set
			{
				if (ocx != null)
				{
					ocx.Pointer1 = value;
				}
				else
				{
					throw new InvalidActiveXStateException("Pointer1", ActiveXInvokeKind.PropertySet);
				}
			}
		}
		
		
		[DispId(12)]
		[BrowsableAttribute(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual BelbeLia.DPointer Pointer2
		{
			get
			{
				if (ocx != null)
				{
					return ocx.Pointer2;
				}
				else
				{
					throw new InvalidActiveXStateException("Pointer2", ActiveXInvokeKind.PropertyGet);
				}
			}
			set
			{
				if (ocx != null)
				{
					ocx.Pointer2 = value;
				}
				else
				{
					throw new InvalidActiveXStateException("Pointer2", ActiveXInvokeKind.PropertySet);
				}
			}
		}
		
		
		[DispId(13)]
		[BrowsableAttribute(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual BelbeLia.DPointer Pointer3
		{
			get
			{
				if (ocx != null)
				{
					return ocx.Pointer3;
				}
				else
				{
					throw new InvalidActiveXStateException("Pointer3", ActiveXInvokeKind.PropertyGet);
				}
			}
			set
			{
				if (ocx != null)
				{
					ocx.Pointer3 = value;
				}
				else
				{
					throw new InvalidActiveXStateException("Pointer3", ActiveXInvokeKind.PropertySet);
				}
			}
		}
		
		
		[DispId(14)]
		[BrowsableAttribute(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual BelbeLia.DPointer Pointer4
		{
			get
			{
				if (ocx != null)
				{
					return ocx.Pointer4;
				}
				else
				{
					throw new InvalidActiveXStateException("Pointer4", ActiveXInvokeKind.PropertyGet);
				}
			}
			set
			{
				if (ocx != null)
				{
					ocx.Pointer4 = value;
				}
				else
				{
					throw new InvalidActiveXStateException("Pointer4", ActiveXInvokeKind.PropertySet);
				}
			}
		}
		
		
		[DispId(15)]
		[BrowsableAttribute(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual BelbeLia.DPointer Pointer5
		{
			get
			{
				if (ocx != null)
				{
					return ocx.Pointer5;
				}
				else
				{
					throw new InvalidActiveXStateException("Pointer5", ActiveXInvokeKind.PropertyGet);
				}
			}
			set
			{
				if (ocx != null)
				{
					ocx.Pointer5 = value;
				}
				else
				{
					throw new InvalidActiveXStateException("Pointer5", ActiveXInvokeKind.PropertySet);
				}
			}
		}
		
		
		[DispId(16)]
		[BrowsableAttribute(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual BelbeLia.DPointer Pointer6
		{
			get
			{
				if (ocx != null)
				{
					return ocx.Pointer6;
				}
				else
				{
					throw new InvalidActiveXStateException("Pointer6", ActiveXInvokeKind.PropertyGet);
				}
			}
			set
			{
				if (ocx != null)
				{
					ocx.Pointer6 = value;
				}
				else
				{
					throw new InvalidActiveXStateException("Pointer6", ActiveXInvokeKind.PropertySet);
				}
			}
		}
		
		
		[DispId(17)]
		[BrowsableAttribute(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual BelbeLia.DPointer Pointer7
		{
			get
			{
				if (ocx != null)
				{
					return ocx.Pointer7;
				}
				else
				{
					throw new InvalidActiveXStateException("Pointer7", ActiveXInvokeKind.PropertyGet);
				}
			}
			set
			{
				if (ocx != null)
				{
					ocx.Pointer7 = value;
				}
				else
				{
					throw new InvalidActiveXStateException("Pointer7", ActiveXInvokeKind.PropertySet);
				}
			}
		}
		
		
		[DispId(18)]
		[BrowsableAttribute(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual BelbeLia.DPointer Pointer8
		{
			get
			{
				if (ocx != null)
				{
					return ocx.Pointer8;
				}
				else
				{
					throw new InvalidActiveXStateException("Pointer8", ActiveXInvokeKind.PropertyGet);
				}
			}
			set
			{
				if (ocx != null)
				{
					ocx.Pointer8 = value;
				}
				else
				{
					throw new InvalidActiveXStateException("Pointer8", ActiveXInvokeKind.PropertySet);
				}
			}
		}
		
		
		/// <summary>
		/// Value and the two warning values are VARIANTs surfaced as object. The wrapper passes
		/// whatever boxed value it gets straight through with no type or range check, and the
		/// getter returns whatever type the control hands back.
		/// </summary>
		[DispId(19)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual object Value
		{
			get
			{
				if (ocx != null)
				{
					return ocx.Value;
				}
				else
				{
					throw new InvalidActiveXStateException("Value", ActiveXInvokeKind.PropertyGet);
				}
			}
			set
			{
				if (ocx != null)
				{
					ocx.Value = value;
				}
				else
				{
					throw new InvalidActiveXStateException("Value", ActiveXInvokeKind.PropertySet);
				}
			}
		}
		
		
		[DispId(20)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual object HighWarningValue
		{
			get
			{
				if (ocx != null)
				{
					return ocx.HighWarningValue;
				}
				else
				{
					throw new InvalidActiveXStateException("HighWarningValue", ActiveXInvokeKind.PropertyGet);
				}
			}
			set
			{
				if (ocx != null)
				{
					ocx.HighWarningValue = value;
				}
				else
				{
					throw new InvalidActiveXStateException("HighWarningValue", ActiveXInvokeKind.PropertySet);
				}
			}
		}
		
		
		[DispId(21)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual object LowWarningValue
		{
			get
			{
				if (ocx != null)
				{
					return ocx.LowWarningValue;
				}
				else
				{
					throw new InvalidActiveXStateException("LowWarningValue", ActiveXInvokeKind.PropertyGet);
				}
			}
			set
			{
				if (ocx != null)
				{
					ocx.LowWarningValue = value;
				}
				else
				{
					throw new InvalidActiveXStateException("LowWarningValue", ActiveXInvokeKind.PropertySet);
				}
			}
		}
		
		
		[DispId(36)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int UpdateInterval
		{
			get
			{
				if (ocx != null)
				{
					return ocx.UpdateInterval;
				}
				else
				{
					throw new InvalidActiveXStateException("UpdateInterval", ActiveXInvokeKind.PropertyGet);
				}
			}
			set
			{
				if (ocx != null)
				{
					// The int is passed unchanged; no lower bound or zero check is applied on this
					// side.
					ocx.UpdateInterval = value;
				}
				else
				{
					throw new InvalidActiveXStateException("UpdateInterval", ActiveXInvokeKind.PropertySet);
				}
			}
		}
		
		
		/// <summary>
		/// Returns the control's own TagBroker object reference; it is hidden from the Properties
		/// window like the pointer objects.
		/// </summary>
		[DispId(37)]
		[BrowsableAttribute(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual BelbeLia.TagBroker TagBroker
		{
			get
			{
				if (ocx != null)
				{
					return ocx.TagBroker;
				}
				else
				{
					throw new InvalidActiveXStateException("TagBroker", ActiveXInvokeKind.PropertyGet);
				}
			}
			set
			{
				if (ocx != null)
				{
					ocx.TagBroker = value;
				}
				else
				{
					throw new InvalidActiveXStateException("TagBroker", ActiveXInvokeKind.PropertySet);
				}
			}
		}
		
		
		[DispId(38)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool TagEnable
		{
			get
			{
				if (ocx != null)
				{
					return ocx.TagEnable;
				}
				else
				{
					throw new InvalidActiveXStateException("TagEnable", ActiveXInvokeKind.PropertyGet);
				}
			}
			set
			{
				if (ocx != null)
				{
					ocx.TagEnable = value;
				}
				else
				{
					throw new InvalidActiveXStateException("TagEnable", ActiveXInvokeKind.PropertySet);
				}
			}
		}
		#endregion

		#region " EVENTS"
		/// <summary>
		/// Public .NET events for the control's COM events. Each one is raised only by its matching
		/// RaiseOn method below, and when it has no subscriber that call does nothing.
		/// </summary>
		public event _DDKnobEvents_LinkOpenEventHandler LinkOpen;


		public event _DDKnobEvents_LinkNotifyEventHandler LinkNotify;


		public event _DDKnobEvents_LinkErrorEventHandler LinkError;


		public event _DDKnobEvents_LinkCloseEventHandler LinkClose;


		/// <summary>
		/// Change is the DefaultEvent, so double-clicking the control in the Forms designer creates
		/// a handler for it.
		/// </summary>
		public event _DDKnobEvents_ChangeEventHandler Change;


		public event EventHandler ReadyStateChange;


		/// <summary>
		/// The mouse, key and click events carry an Event suffix or a different name, so they are
		/// separate members from the inherited Control events MouseUp, KeyDown, Click and
		/// DoubleClick. Handlers on the inherited events do not receive what RaiseOnMouseUpEvent
		/// and its siblings pass on.
		/// </summary>
		public event _DDKnobEvents_MouseUpEventHandler MouseUpEvent;


		public event _DDKnobEvents_MouseMoveEventHandler MouseMoveEvent;


		public event _DDKnobEvents_MouseDownEventHandler MouseDownEvent;


		public event _DDKnobEvents_KeyUpEventHandler KeyUpEvent;


		public event _DDKnobEvents_KeyPressEventHandler KeyPressEvent;


		public event _DDKnobEvents_KeyDownEventHandler KeyDownEvent;


		public event EventHandler DblClick;


		public event EventHandler ClickEvent;
		#endregion

		#region " METHODS"
		/// <summary>
		/// Shows the control's about box. The constructor registers this method as the AboutBox
		/// delegate, so that delegate throws InvalidActiveXStateException if it is invoked before
		/// attachment.
		/// </summary>
		public virtual void AboutBox()
		{
			if (ocx != null)
			{
				ocx.AboutBox();
			}
			else
			{
				throw new InvalidActiveXStateException("AboutBox", ActiveXInvokeKind.MethodInvoke);
			}
		}
		
		
		/// <summary>
		/// Passes fenveVia to the control unchanged.
		/// </summary>
		public virtual void InternalTest(
					int fenveVia)
		{
			if (ocx != null)
			{
				ocx.InternalTest(fenveVia);
			}
			else
			{
				throw new InvalidActiveXStateException("InternalTest", ActiveXInvokeKind.MethodInvoke);
			}
		}
		
		
		/// <summary>
		/// ptrIndex and datatype go to the control unchanged. LinkRequest below takes an index of
		/// the same name and type.
		/// </summary>
		public virtual void LinkPoke(
					short ptrIndex, 
					short datatype)
		{
			if (ocx != null)
			{
				ocx.LinkPoke(ptrIndex, datatype);
			}
			else
			{
				throw new InvalidActiveXStateException("LinkPoke", ActiveXInvokeKind.MethodInvoke);
			}
		}
		
		
		/// <summary>
		/// Unlike CaptionColor, these colors are raw uint values passed as they are, with no Color
		/// conversion. A caller holding a Color must convert it to OLE order first; Color.Blue, for
		/// example, becomes 16711680.
		/// </summary>
		public virtual void SetPointerColor(
					short pointerNumber, 
					uint fillColor, 
					uint pointerColor)
		{
			if (ocx != null)
			{
				ocx.SetPointerColor(pointerNumber, fillColor, pointerColor);
			}
			else
			{
				throw new InvalidActiveXStateException("SetPointerColor", ActiveXInvokeKind.MethodInvoke);
			}
		}
		
		
		/// <summary>
		/// The only forwarding method that returns data: the double comes straight from the
		/// control, and pointerNumber is not range-checked here.
		/// </summary>
		public virtual double GetPointerValue(
					short pointerNumber)
		{
			if (ocx != null)
			{
				return ocx.GetPointerValue(pointerNumber);
			}
			else
			{
				throw new InvalidActiveXStateException("GetPointerValue", ActiveXInvokeKind.MethodInvoke);
			}
		}
		
		
		/// <summary>
		/// Writes one pointer's value as a double, whereas the Value property takes a VARIANT.
		/// </summary>
		public virtual void SetPointerValue(
					short pointerNumber, 
					double value)
		{
			if (ocx != null)
			{
				ocx.SetPointerValue(pointerNumber, value);
			}
			else
			{
				throw new InvalidActiveXStateException("SetPointerValue", ActiveXInvokeKind.MethodInvoke);
			}
		}
		
		
		/// <summary>
		/// The format string reaches the control as given; a null string is not checked here.
		/// </summary>
		public virtual void SetLabelFormat(
					string formatString)
		{
			if (ocx != null)
			{
				ocx.SetLabelFormat(formatString);
			}
			else
			{
				throw new InvalidActiveXStateException("SetLabelFormat", ActiveXInvokeKind.MethodInvoke);
			}
		}
		
		
		/// <summary>
		/// isVisible is an int rather than a bool, so any integer the caller passes reaches the
		/// control unchanged. The same holds for the flag parameters of SetNumericMapping,
		/// SetNumericInverted and SetNumericLog.
		/// </summary>
		public virtual void SetPointerParam(
					short pointerNumber, 
					short mode, 
					short fillStyle, 
					short style, 
					int isVisible)
		{
			if (ocx != null)
			{
				ocx.SetPointerParam(pointerNumber, mode, fillStyle, style, isVisible);
			}
			else
			{
				throw new InvalidActiveXStateException("SetPointerParam", ActiveXInvokeKind.MethodInvoke);
			}
		}
		
		
		public virtual void SetTickLabel(
					int topLeftLabel, 
					int bottomRightLabel)
		{
			if (ocx != null)
			{
				ocx.SetTickLabel(topLeftLabel, bottomRightLabel);
			}
			else
			{
				throw new InvalidActiveXStateException("SetTickLabel", ActiveXInvokeKind.MethodInvoke);
			}
		}
		
		
		public virtual void SetTickMark(
					int topLeftTick, 
					int bottomRightTick, 
					int majorTick, 
					int minorTick)
		{
			if (ocx != null)
			{
				ocx.SetTickMark(topLeftTick, bottomRightTick, majorTick, minorTick);
			}
			else
			{
				throw new InvalidActiveXStateException("SetTickMark", ActiveXInvokeKind.MethodInvoke);
			}
		}
		
		
		/// <summary>
		/// A mode and three doubles go across in one call. What each number means for a given
		/// tickMode is decided by the control.
		/// </summary>
		public virtual void SetTickSpacing(
					short tickMode, 
					double majorNumber, 
					double minorNumber, 
					double baseNumber)
		{
			if (ocx != null)
			{
				ocx.SetTickSpacing(tickMode, majorNumber, minorNumber, baseNumber);
			}
			else
			{
				throw new InvalidActiveXStateException("SetTickSpacing", ActiveXInvokeKind.MethodInvoke);
			}
		}
		
		
		public virtual void SetNumericMapping(
					int isMapping, 
					double mappingMin, 
					double mappingMax)
		{
			if (ocx != null)
			{
				ocx.SetNumericMapping(isMapping, mappingMin, mappingMax);
			}
			else
			{
				throw new InvalidActiveXStateException("SetNumericMapping", ActiveXInvokeKind.MethodInvoke);
			}
		}
		
		
		public virtual void SetNumericInverted(
					int isInverted)
		{
			if (ocx != null)
			{
				ocx.SetNumericInverted(isInverted);
			}
			else
			{
				throw new InvalidActiveXStateException("SetNumericInverted", ActiveXInvokeKind.MethodInvoke);
			}
		}
		
		
		public virtual void SetNumericLog(
					int isLog)
		{
			if (ocx != null)
			{
				ocx.SetNumericLog(isLog);
			}
			else
			{
				throw new InvalidActiveXStateException("SetNumericLog", ActiveXInvokeKind.MethodInvoke);
			}
		}
		
		
		/// <summary>
		/// min and max are forwarded in that order, with no check that min is below max.
		/// </summary>
		public virtual void SetNumericMinMax(
					double min, 
					double max)
		{
			if (ocx != null)
			{
				ocx.SetNumericMinMax(min, max);
			}
			else
			{
				throw new InvalidActiveXStateException("SetNumericMinMax", ActiveXInvokeKind.MethodInvoke);
			}
		}
		
		
		public virtual void LinkRequest(
					short ptrIndex)
		{
			if (ocx != null)
			{
				ocx.LinkRequest(ptrIndex);
			}
			else
			{
				throw new InvalidActiveXStateException("LinkRequest", ActiveXInvokeKind.MethodInvoke);
			}
		}
		#endregion

		/// <summary>
		/// Called by AxHost after the control's interfaces are attached. Any exception is
		/// swallowed, so a failed connection leaves cookie null and the control's events
		/// unconnected, with no error reported.
		/// </summary>
		protected override void CreateSink()
		{
			try
			{
				eventMulticaster = new AxDKnobEventMulticaster(this);
				// The sink is tied to the object in ocx, so this step depends on AttachInterfaces
				// having stored it first. The typeof argument names the COM event interface to
				// connect.
				cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(BelbeLia._DDKnobEvents));
			}
			catch(Exception) 
			{
			}
		}
	
		/// <summary>
		/// Called by AxHost during teardown. Disconnect releases the connection so the control
		/// stops calling into the sink. If cookie was never set, the exception from the call is
		/// caught and teardown continues.
		/// </summary>
		protected override void DetachSink()
		{
			try 
			{
				cookie.Disconnect();
			}
			catch(Exception) 
			{
			}
		}
	
		/// <summary>
		/// Called by AxHost once the ActiveX object exists. A failed cast is swallowed and leaves
		/// ocx null, so every forwarding member except BackColor and Font then throws
		/// InvalidActiveXStateException when it is used, instead of the failure surfacing here.
		/// </summary>
		protected override void AttachInterfaces()
		{
			try 
			{
				ocx = (BelbeLia._DDKnob) GetOcx();
			}
			catch(Exception) 
			{
			}
		}


		#region " EVENT HANDLERS"
		/// <summary>
		/// Each RaiseOn method is internal, so code in this assembly can relay control events. The
		/// subscriber check is needed because invoking a null delegate would throw. The given
		/// sender is passed through rather than this wrapper.
		/// </summary>
		internal void RaiseOnLinkOpen(object sender, _DDKnobEvents_LinkOpenEvent e)
		{
			if (LinkOpen != null) 
				LinkOpen(sender, e);
		}
		

		internal void RaiseOnLinkNotify(object sender, _DDKnobEvents_LinkNotifyEvent e)
		{
			if (LinkNotify != null) 
				LinkNotify(sender, e);
		}
		

		internal void RaiseOnLinkError(object sender, _DDKnobEvents_LinkErrorEvent e)
		{
			if (LinkError != null) 
				LinkError(sender, e);
		}
		

		internal void RaiseOnLinkClose(object sender, _DDKnobEvents_LinkCloseEvent e)
		{
			if (LinkClose != null) 
				LinkClose(sender, e);
		}
		

		/// <summary>
		/// The Change arguments object is passed to subscribers exactly as received.
		/// </summary>
		internal void RaiseOnChange(object sender, _DDKnobEvents_ChangeEvent e)
		{
			if (Change != null) 
				Change(sender, e);
		}
		

		/// <summary>
		/// ReadyStateChange, DblClick and ClickEvent use plain EventArgs, so their handlers receive
		/// no control-specific data.
		/// </summary>
		internal void RaiseOnReadyStateChange(object sender, System.EventArgs e)
		{
			if (ReadyStateChange != null) 
				ReadyStateChange(sender, e);
		}
		

		internal void RaiseOnMouseUpEvent(object sender, _DDKnobEvents_MouseUpEvent e)
		{
			if (MouseUpEvent != null) 
				MouseUpEvent(sender, e);
		}
		

		internal void RaiseOnMouseMoveEvent(object sender, _DDKnobEvents_MouseMoveEvent e)
		{
			if (MouseMoveEvent != null) 
				MouseMoveEvent(sender, e);
		}
		

		internal void RaiseOnMouseDownEvent(object sender, _DDKnobEvents_MouseDownEvent e)
		{
			if (MouseDownEvent != null) 
				MouseDownEvent(sender, e);
		}
		

		internal void RaiseOnKeyUpEvent(object sender, _DDKnobEvents_KeyUpEvent e)
		{
			if (KeyUpEvent != null) 
				KeyUpEvent(sender, e);
		}
		

		internal void RaiseOnKeyPressEvent(object sender, _DDKnobEvents_KeyPressEvent e)
		{
			if (KeyPressEvent != null) 
				KeyPressEvent(sender, e);
		}
		

		internal void RaiseOnKeyDownEvent(object sender, _DDKnobEvents_KeyDownEvent e)
		{
			if (KeyDownEvent != null) 
				KeyDownEvent(sender, e);
		}
		

		internal void RaiseOnDblClick(object sender, System.EventArgs e)
		{
			if (DblClick != null) 
				DblClick(sender, e);
		}
		

		/// <summary>
		/// Relays a click to ClickEvent subscribers, not to the inherited Click event.
		/// </summary>
		internal void RaiseOnClickEvent(object sender, System.EventArgs e)
		{
			if (ClickEvent != null) 
				ClickEvent(sender, e);
		}
		#endregion
	}
}
