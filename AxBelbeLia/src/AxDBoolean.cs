/*
 * Wraps a COM ActiveX control in a Windows Forms AxHost so a form can host it and use it through
 * typed .NET members. The AxHost base creates the control from the class id given to the
 * constructor. AttachInterfaces then stores the control's interface in ocx, and CreateSink hooks
 * the control's event interface to a multicaster object that is given this wrapper. Properties and
 * methods forward to ocx and convert colors and fonts between .NET and OLE forms. They throw
 * InvalidActiveXStateException while ocx is null, except BackColor and Font, which fall back to
 * the base Control values. The internal RaiseOn methods pass control events on to the public .NET
 * events declared here.
 */
namespace AxBelbeLia
{
    using System;
    using System.ComponentModel;
    using System.Drawing;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    using BelbeLia;


    /// <summary>
    /// ButtonClick is the event the Windows Forms designer wires up when the control is
    /// double-clicked on a form; the Clsid attribute gives the designer the same class id the
    /// constructor passes to AxHost.
    /// </summary>
    [DefaultEvent("ButtonClick")]
    [DesignTimeVisible(true)]
    [AxHost.Clsid("{112e5014-79ce-11d5-bb68-0060976fed15}")]
    public class AxDBoolean : AxHost
    {
        /// <summary>
        /// Typed view of the hosted control, assigned only in AttachInterfaces; it stays null until
        /// then, or if the cast there fails, and each public member that forwards to it checks it
        /// first.
        /// </summary>
        private _DDBoolean ocx;
        
        /// <summary>
        /// Created in CreateSink with this wrapper and handed to the connection point as the sink
        /// object for the control's event interface; holding it here keeps a reference for as long
        /// as the wrapper exists.
        /// </summary>
        private AxDBooleanEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Connection made in CreateSink and broken in DetachSink; it stays null if CreateSink
        /// failed before assigning it.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;

        public AxDBoolean()
            : base("112e5014-79ce-11d5-bb68-0060976fed15")
        {
            // Routes the About Box verb that AxHost offers at design time to AboutBox below, which
            // forwards to the control and throws if ocx is not yet attached.
            SetAboutBoxDelegate(new AxHost.AboutBoxDelegate( AboutBox));
        }

        #region PropertiesI
        /// <summary>
        /// Hidden serialization keeps this and the other hidden properties out of
        /// designer-generated code, so their values persist through the control state that AxHost
        /// saves; the negative DispId is a stock property id rather than one of the control's own
        /// numbered ones.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(-518)]
        public virtual string Caption
        {
            get
            {
                // A get or set before the control is attached throws instead of returning a
                // default; the exception names the property and whether it was a get or a set, the
                // same pattern every property below uses except BackColor and Font.
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("Caption", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Caption;
            }
            set
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("Caption", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Caption = value;
            }
        }

        /// <summary>
        /// Overrides Control.BackColor so the designer and the rest of Windows Forms see the
        /// control's own color; the ComAliasName marks the COM side as carrying a 32-bit unsigned
        /// OLE color.
        /// </summary>
        [DispId(-501)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        [Browsable(true)]
        public override Color BackColor
        {
            get
            {
                // PropsValid is the AxHost check that the control's properties can be read; until
                // then, or with no ocx, the getter returns the host's value, so an early read
                // gives the base color instead of an exception.
                if( (ocx != null) && (PropsValid()) )
                {
                    return AxHost.GetColorFromOleColor(ocx.BackColor);
                }
                // The base value is either the last color set through this property or the
                // inherited default.
                return base.BackColor;
            }
            set
            {
                // The base value is set first and unconditionally, so a color set before
                // attachment is kept on the host and still returned by the getter until the
                // control can be read.
                base.BackColor = value;
                if( ocx != null )
                {
                    // GetOleColorFromColor turns the .NET Color into the OLE color value the COM
                    // property takes.
                    ocx.BackColor = AxHost.GetOleColorFromColor(value);
                }
            }
        }

        /// <summary>
        /// Overrides Control.Font in the same way as BackColor: reads come from the control once it
        /// is attached and its properties are valid, otherwise from the base.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(true)]
        [ComAliasName("stdole.StdFont")]
        [DispId(-512)]
        public override Font Font
        {
            get
            {
                if( (ocx != null) && (PropsValid()) )
                {
                    return AxHost.GetFontFromIFont(ocx.Font);
                }
                return base.Font;
            }
            set
            {
                // Same order as BackColor: the host keeps the font even when no control is
                // attached.
                base.Font = value;
                if( ocx != null )
                {
                    // GetIFontFromFont builds an OLE font object from the .NET Font; the cast
                    // narrows it to the stdole.StdFont type the control's Font property is
                    // declared with.
                    ocx.Font = (stdole.StdFont) AxHost.GetIFontFromFont(value);
                }
            }
        }

        /// <summary>
        /// CaptionColor and the other colors marked ComAliasName("System.UInt32") cross COM as OLE
        /// color values; each get and set converts with the AxHost helpers, and unlike BackColor
        /// nothing is stored on the host.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1)]
        [ComAliasName("System.UInt32")]
        public virtual Color CaptionColor
        {
            get
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("CaptionColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // GetColorFromOleColor maps the OLE color read from the control to a .NET Color,
                // so callers never handle the raw COM value.
                return AxHost.GetColorFromOleColor(ocx.CaptionColor);
            }
            set
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("CaptionColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.CaptionColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// Distance, like the other plain int, short, bool and string properties here, passes
        /// straight through with no conversion or range check on this side; any limits are the
        /// control's own.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(2)]
        public virtual int Distance
        {
            get
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("Distance", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Distance;
            }
            set
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("Distance", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Distance = value;
            }
        }

        /// <summary>
        /// The enum types come from the BelbeLia interop assembly, so values reach the control
        /// unchanged as its own enumerated values.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(3)]
        public virtual BelbeLia.enumDirection Orientation
        {
            get
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("Orientation", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Orientation;
            }
            set
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("Orientation", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Orientation = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(4)]
        public virtual short Style
        {
            get
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("Style", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Style;
            }
            set
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("Style", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Style = value;
            }
        }

        /// <summary>
        /// Uses the same enumDirection type as Orientation but is a separate control property with
        /// its own dispatch id, so setting one leaves the other as it was on this side.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(5)]
        public virtual BelbeLia.enumDirection SwitchOrientation
        {
            get
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("SwitchOrientation", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.SwitchOrientation;
            }
            set
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("SwitchOrientation", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.SwitchOrientation = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(6)]
        [ComAliasName("System.UInt32")]
        public virtual Color TextColor
        {
            get
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("TextColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(ocx.TextColor);
            }
            set
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("TextColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TextColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// ButtonNum is a short, so only Int16 values can be passed; any further check happens in
        /// the control.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(7)]
        public virtual short ButtonNum
        {
            get
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonNum", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ButtonNum;
            }
            set
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("ButtonNum", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ButtonNum = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(8)]
        public virtual bool StateText
        {
            get
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("StateText", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.StateText;
            }
            set
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("StateText", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.StateText = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(9)]
        public virtual bool IndexText
        {
            get
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("IndexText", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.IndexText;
            }
            set
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("IndexText", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.IndexText = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(10)]
        public virtual short IndexPosition
        {
            get
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("IndexPosition", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.IndexPosition;
            }
            set
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("IndexPosition", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.IndexPosition = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(11)]
        public virtual BelbeLia.enumCtrlMode ControlMode
        {
            get
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("ControlMode", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ControlMode;
            }
            set
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("ControlMode", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ControlMode = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(12)]
        public virtual BelbeLia.enumIndexDir IndexSequence
        {
            get
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("IndexSequence", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.IndexSequence;
            }
            set
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("IndexSequence", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.IndexSequence = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(13)]
        public virtual bool RadioButton
        {
            get
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("RadioButton", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.RadioButton;
            }
            set
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("RadioButton", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.RadioButton = value;
            }
        }

        /// <summary>
        /// OnText and OffText pair with OnTextColor, OffTextColor, OnFont and OffFont below; each
        /// is a separate control property and is set independently.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(14)]
        public virtual string OnText
        {
            get
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("OnText", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.OnText;
            }
            set
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("OnText", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.OnText = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(15)]
        public virtual string OffText
        {
            get
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("OffText", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.OffText;
            }
            set
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("OffText", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.OffText = value;
            }
        }

        [ComAliasName("System.UInt32")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(16)]
        public virtual Color OnTextColor
        {
            get
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("OnTextColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(ocx.OnTextColor);
            }
            set
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("OnTextColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.OnTextColor = AxHost.GetOleColorFromColor(value);
            }
        }

        [DispId(21)]
        [ComAliasName("stdole.StdFont")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual Font OnFont
        {
            get
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("OnFont", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // Converts the control's OLE font to a .NET Font on every read, through
                // AxHost.GetFontFromIFont.
                return AxHost.GetFontFromIFont(ocx.OnFont);
            }
            set
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("OnFont", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Same conversion and cast as Font, but no base value is kept, so setting it
                // before attachment throws rather than being stored.
                ocx.OnFont = (stdole.StdFont) AxHost.GetIFontFromFont(value);
            }
        }

        [ComAliasName("stdole.StdFont")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(22)]
        public virtual Font OffFont
        {
            get
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("OffFont", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetFontFromIFont(ocx.OffFont);
            }
            set
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("OffFont", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.OffFont = (stdole.StdFont) AxHost.GetIFontFromFont(value);
            }
        }

        [ComAliasName("System.UInt32")]
        [DispId(17)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual Color OffTextColor
        {
            get
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("OffTextColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(ocx.OffTextColor);
            }
            set
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("OffTextColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.OffTextColor = AxHost.GetOleColorFromColor(value);
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(18)]
        public virtual BelbeLia.enumBackStyle BackStyle
        {
            get
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("BackStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.BackStyle;
            }
            set
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("BackStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.BackStyle = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        [DispId(19)]
        public virtual Color TopColor
        {
            get
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("TopColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(ocx.TopColor);
            }
            set
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("TopColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TopColor = AxHost.GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// Value is typed object, which COM interop marshals as a VARIANT, so whatever the control
        /// holds comes back as the matching boxed .NET value and is not checked here.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(20)]
        public virtual object Value
        {
            get
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("Value", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Value;
            }
            set
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("Value", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Value = value;
            }
        }

        /// <summary>
        /// LinkItem, LinkMode, LinkTimeout and LinkTopic are forwarded like the others; none of
        /// them is read elsewhere in this class, so their effect lies inside the control.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(23)]
        public virtual string LinkItem
        {
            get
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("LinkItem", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.LinkItem;
            }
            set
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("LinkItem", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.LinkItem = value;
            }
        }

        [DispId(24)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual BelbeLia.enumLinkMode LinkMode
        {
            get
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("LinkMode", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.LinkMode;
            }
            set
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("LinkMode", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.LinkMode = value;
            }
        }

        [DispId(25)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int LinkTimeout
        {
            get
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("LinkTimeout", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.LinkTimeout;
            }
            set
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("LinkTimeout", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.LinkTimeout = value;
            }
        }

        [DispId(26)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string LinkTopic
        {
            get
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("LinkTopic", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.LinkTopic;
            }
            set
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("LinkTopic", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.LinkTopic = value;
            }
        }

        /// <summary>
        /// UpdateInterval is passed on as given; zero or negative values are not rejected on this
        /// side.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(31)]
        public virtual int UpdateInterval
        {
            get
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("UpdateInterval", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.UpdateInterval;
            }
            set
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("UpdateInterval", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.UpdateInterval = value;
            }
        }

        /// <summary>
        /// Browsable(false) hides TagBroker from the Properties window, unlike the other forwarded
        /// properties; its value is an interop object from the BelbeLia assembly, passed to the
        /// control as an object reference.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(32)]
        public virtual BelbeLia.TagBroker TagBroker
        {
            get
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("TagBroker", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TagBroker;
            }
            set
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("TagBroker", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TagBroker = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(33)]
        public virtual bool TagEnable
        {
            get
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("TagEnable", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TagEnable;
            }
            set
            {
                if( ocx == null )
                {
                    throw new AxHost.InvalidActiveXStateException("TagEnable", AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TagEnable = value;
            }
        }

        /// <summary>
        /// The frame the designer code sets; the control has no such property, so the host keeps it.
        /// </summary>
        public virtual BorderStyle BorderStyle { get; set; }


        #endregion

        #region _DDBooleanEventsEvent implementation
        /// <summary>
        /// Each event here is raised only through the matching internal RaiseOn method below; with
        /// no subscribers a raised event is dropped.
        /// </summary>
        public event _DDBooleanEvents_LinkErrorEventHandler LinkError;

        public event _DDBooleanEvents_LinkOpenEventHandler LinkOpen;

        public event System.EventHandler LinkNotify;

        public event System.EventHandler LinkClose;

        public event System.EventHandler ReadyStateChange;

        /// <summary>
        /// Control already declares MouseUp, MouseMove, MouseDown, KeyUp, KeyPress, KeyDown and
        /// Click, so these take an Event suffix and carry the control's own event argument types,
        /// kept apart from the Windows Forms events of the same kind.
        /// </summary>
        public event _DDBooleanEvents_MouseUpEventHandler MouseUpEvent;

        public event _DDBooleanEvents_MouseMoveEventHandler MouseMoveEvent;

        public event _DDBooleanEvents_MouseDownEventHandler MouseDownEvent;

        public event _DDBooleanEvents_KeyUpEventHandler KeyUpEvent;

        public event _DDBooleanEvents_KeyPressEventHandler KeyPressEvent;

        public event _DDBooleanEvents_KeyDownEventHandler KeyDownEvent;

        /// <summary>
        /// Named DblClick, so it is distinct from Control.DoubleClick.
        /// </summary>
        public event System.EventHandler DblClick;

        public event System.EventHandler ClickEvent;

        /// <summary>
        /// ButtonClick is the DefaultEvent named on the class.
        /// </summary>
        public event _DDBooleanEvents_ButtonClickEventHandler ButtonClick;
        #endregion

        #region _DDBooleanMethods
        /// <summary>
        /// This is the method the constructor registers as the About Box delegate.
        /// </summary>
        public virtual void AboutBox()
        {
            if (ocx == null) {
                throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.AboutBox();
        }

        /// <summary>
        /// Forwards its int argument unchanged; what it does is decided by the control.
        /// </summary>
        public virtual void InternalTest(int aDLINK)
        {
            if (ocx == null) {
                throw new AxHost.InvalidActiveXStateException("InternalTest", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.InternalTest(aDLINK);
        }

        /// <summary>
        /// The short argument goes to the control unchanged; this side does not check it against
        /// any set of allowed values.
        /// </summary>
        public virtual void LinkPoke(short datatype)
        {
            if (ocx == null) {
                throw new AxHost.InvalidActiveXStateException("LinkPoke", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.LinkPoke( datatype);
        }

        public virtual void LinkRequest()
        {
            if (ocx == null) {
                throw new AxHost.InvalidActiveXStateException("LinkRequest", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.LinkRequest();
        }

        /// <summary>
        /// GetState and SetState take a short index with no bounds check on this side; what an
        /// out-of-range index does is up to the control.
        /// </summary>
        public virtual short GetState(short index)
        {
            if (ocx == null) {
                throw new AxHost.InvalidActiveXStateException("GetState", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetState( index);
        }

        public virtual void SetState(short index, short state)
        {
            if (ocx == null) {
                throw new AxHost.InvalidActiveXStateException("SetState", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SetState( index,  state);
        }


        #endregion

        /// <summary>
        /// AxHost calls this to connect events; it passes this.ocx, so it relies on
        /// AttachInterfaces having set ocx first.
        /// </summary>
        protected override void CreateSink()
        {
            // Create a new instance of our event multicaster class.
            try {
                // The multicaster is given this wrapper so control events can be passed back to
                // it; any exception in this step or the next is swallowed, so the wrapper keeps
                // working without events and cookie may stay null.
                this.eventMulticaster = new AxDBooleanEventMulticaster(this);
                // The cookie ties the multicaster to the control's connection point for
                // _DDBooleanEvents; the typeof argument picks which event interface is connected.
                this.cookie = new AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(BelbeLia._DDBooleanEvents));
            }
            catch (Exception) {
            }
        }

        /// <summary>
        /// AxHost calls this to tear down the event connection that CreateSink made.
        /// </summary>
        protected override void DetachSink()
        {
            // disconnect and detach the event sink connection point.
            try {
                // If CreateSink never set cookie, this call throws NullReferenceException and the
                // empty catch swallows it, so DetachSink returns normally either way.
                cookie.Disconnect();
            }
            catch (Exception) {
            }
        }

        /// <summary>
        /// AxHost calls this once the control exists, to obtain its interfaces.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try {
                // A failed cast, such as when GetOcx returns an object that does not implement
                // _DDBoolean, is swallowed and leaves ocx null, so later property and method calls
                // throw InvalidActiveXStateException instead.
                this.ocx = ((BelbeLia._DDBoolean)(this.GetOcx()));
            }
            catch (Exception) {
            }
        }

        /// <summary>
        /// Tests the event for null before invoking it, so a control event with no .NET subscribers
        /// is ignored; sender and e are passed through unchanged, so handlers see whatever sender
        /// the caller supplies.
        /// </summary>
        internal void RaiseOnLinkError(object sender, _DDBooleanEvents_LinkErrorEvent e)
        {
            if (LinkError != null) {
                // Handlers run in the order they subscribed; one that throws stops the later ones
                // and sends the exception back to the caller of this method.
                LinkError(sender, e);
            }
        }

        internal void RaiseOnLinkOpen(object sender, _DDBooleanEvents_LinkOpenEvent e)
        {
            if (LinkOpen != null) {
                LinkOpen(sender, e);
            }
        }

        /// <summary>
        /// LinkNotify, LinkClose, ReadyStateChange, DblClick and ClickEvent carry plain EventArgs,
        /// so no event data beyond the sender reaches their handlers.
        /// </summary>
        internal void RaiseOnLinkNotify(object sender, System.EventArgs e)
        {
            if (LinkNotify != null) {
                LinkNotify(sender, e);
            }
        }

        internal void RaiseOnLinkClose(object sender, System.EventArgs e)
        {
            if (LinkClose != null) {
                LinkClose(sender, e);
            }
        }

        internal void RaiseOnReadyStateChange(object sender, System.EventArgs e)
        {
            if (ReadyStateChange != null) {
                ReadyStateChange(sender, e);
            }
        }

        internal void RaiseOnMouseUpEvent(object sender, _DDBooleanEvents_MouseUpEvent e)
        {
            if (MouseUpEvent != null) {
                MouseUpEvent(sender, e);
            }
        }

        internal void RaiseOnMouseMoveEvent(object sender, _DDBooleanEvents_MouseMoveEvent e)
        {
            if (MouseMoveEvent != null) {
                MouseMoveEvent(sender, e);
            }
        }

        internal void RaiseOnMouseDownEvent(object sender, _DDBooleanEvents_MouseDownEvent e)
        {
            if (MouseDownEvent != null) {
                MouseDownEvent(sender, e);
            }
        }

        internal void RaiseOnKeyUpEvent(object sender, _DDBooleanEvents_KeyUpEvent e)
        {
            if (KeyUpEvent != null) {
                KeyUpEvent(sender, e);
            }
        }

        internal void RaiseOnKeyPressEvent(object sender, _DDBooleanEvents_KeyPressEvent e)
        {
            if (KeyPressEvent != null) {
                KeyPressEvent(sender, e);
            }
        }

        internal void RaiseOnKeyDownEvent(object sender, _DDBooleanEvents_KeyDownEvent e)
        {
            if (KeyDownEvent != null) {
                KeyDownEvent(sender, e);
            }
        }

        internal void RaiseOnDblClick(object sender, System.EventArgs e)
        {
            if (DblClick != null) {
                DblClick(sender, e);
            }
        }

        internal void RaiseOnClickEvent(object sender, System.EventArgs e)
        {
            if (ClickEvent != null) {
                ClickEvent(sender, e);
            }
        }

        /// <summary>
        /// This method is internal, so only code in this assembly can raise ButtonClick.
        /// </summary>
        internal void RaiseOnButtonClick(object sender, _DDBooleanEvents_ButtonClickEvent e)
        {
            if (ButtonClick != null) {
                ButtonClick(sender, e);
            }
        }
    }
}
