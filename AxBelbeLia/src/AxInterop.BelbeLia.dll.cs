/*
 * Wraps an ActiveX meter control in a Windows Forms AxHost, and supplies the event sink classes
 * and delegate types that turn the control's COM events into .NET events. AxHost creates the
 * control and calls AttachInterfaces to obtain its dispatch interface in ocx, then CreateSink to
 * connect an AxDLEDMeterEventMulticaster to the control's event connection point. From then on,
 * each property or method on AxDLEDMeter forwards to ocx. Each COM event arrives at the
 * multicaster, which wraps its arguments in an event object and calls the matching RaiseOn method
 * on the host, which in turn invokes the subscribed delegates. DetachSink disconnects the sink
 * through the cookie stored by CreateSink.
 */
namespace AxBelbeLia
{

    using System;
    using System.ComponentModel;
    using System.Drawing;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    
    
    /// <summary>
    /// Host for the meter control. DefaultEvent makes LinkClose the event that the designer wires
    /// up by default. The Clsid attribute and the constructor's base argument carry the same class
    /// identifier, which AxHost uses to create the COM object.
    /// </summary>
    [System.ComponentModel.DesignTimeVisibleAttribute(true)]
    [System.ComponentModel.DefaultEventAttribute("LinkClose")]
    [AxHost.ClsidAttribute("{112e501a-79ce-11d5-bb68-0060976fed15}")]
    public class AxDLEDMeter : AxHost
    {
        
        /// <summary>
        /// Dispatch interface of the live control. It stays null until AttachInterfaces succeeds,
        /// and every forwarding member below checks it first.
        /// </summary>
        private BelbeLia._DDLEDMeter ocx;
        
        /// <summary>
        /// Sink object registered with the control's connection point. It is kept in a field so it
        /// stays referenced for as long as the connection is open.
        /// </summary>
        private AxDLEDMeterEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Connection handle returned when the sink is attached. DetachSink needs it to disconnect,
        /// so it must be the one created in CreateSink.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;
        
        /// <summary>
        /// Backing delegate for the LinkOpen event. It is null while nobody is subscribed, and the
        /// matching RaiseOn method checks for that null. The other three handler fields below
        /// follow the same rule.
        /// </summary>
        private _DDLEDMeterEvents_LinkOpenEventHandler linkOpenHandler;
        
        private System.EventHandler linkNotifyHandler;
        
        private _DDLEDMeterEvents_LinkErrorEventHandler linkErrorHandler;
        
        private System.EventHandler linkCloseHandler;
        
        /// <summary>
        /// Passes the control's class identifier to AxHost. AxHost creates the ActiveX object
        /// lazily, so ocx is not yet set when this constructor returns.
        /// </summary>
        public AxDLEDMeter() : 
                base("112e501a-79ce-11d5-bb68-0060976fed15")
        {
            // Registers AboutBox with AxHost so a design-time host can offer the control's About
            // dialog. The delegate is only a reference here; the call still throws if ocx is null
            // when it is invoked.
            this.SetAboutBoxDelegate(new AboutBoxDelegate(this.AboutBox));
        }
        
        /// <summary>
        /// Stock font property, which uses dispatch ID -512, the standard font ID. The value is
        /// converted between a .NET Font and the control's OLE font object.
        /// </summary>
        [BrowsableAttribute(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(-512)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.StdFont")]
        public override System.Drawing.Font Font
        {
            get
            {
                // Reads from the control only when it exists and AxHost reports its properties
                // readable (PropsValid). Otherwise it falls back to the font AxHost keeps, so the
                // getter does not throw before the control is created, unlike the custom
                // properties below.
                if ((this.ocx != null) 
                            && this.PropsValid())
                {
                    return GetFontFromIFont(this.ocx.Font);
                }
                return base.Font;
            }
            set
            {
                // Stores the value on the base first, so the font survives in AxHost even when the
                // control does not exist yet. The getter's fallback then returns it.
                base.Font = value;
                if ((this.ocx != null))
                {
                    // GetIFontFromFont produces an OLE font object. The cast to stdole.StdFont
                    // matches the type the control's Font property declares.
                    this.ocx.Font = ((stdole.StdFont)(GetIFontFromFont(value)));
                }
            }
        }
        
        /// <summary>
        /// Stock background colour, which uses dispatch ID -501. It follows the same fallback
        /// scheme as Font: the getter uses base.BackColor when the control is absent or not
        /// readable, and the setter always updates the base.
        /// </summary>
        [BrowsableAttribute(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(-501)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("System.UInt32")]
        public override System.Drawing.Color BackColor
        {
            get
            {
                if ((this.ocx != null) 
                            && this.PropsValid())
                {
                    // The control stores colours as OLE_COLOR values (aliased as UInt32 on this
                    // property). GetColorFromOleColor turns that number into a
                    // System.Drawing.Color.
                    return GetColorFromOleColor(this.ocx.BackColor);
                }
                return base.BackColor;
            }
            set
            {
                base.BackColor = value;
                if ((this.ocx != null))
                {
                    this.ocx.BackColor = GetOleColorFromColor(value);
                }
            }
        }
        
        /// <summary>
        /// Custom property with no base fallback. Every custom property and method from here on
        /// forwards straight to ocx.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        public virtual BelbeLia.enumBorder Border
        {
            get
            {
                // Accessing the property before AttachInterfaces has set ocx raises
                // InvalidActiveXStateException, naming the property and whether it was a get or a
                // set. The same thing happens if the cast in AttachInterfaces failed.
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Border", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Border;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Border", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Border = value;
            }
        }
        
        /// <summary>
        /// Short value passed through unchanged. No range is enforced on this side, so any limit is
        /// the control's.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        public virtual short Divisions
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Divisions", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Divisions;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Divisions", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Divisions = value;
            }
        }
        
        /// <summary>
        /// Colour converted in both directions between Color and the control's OLE_COLOR. Unlike
        /// BackColor, there is no base copy, so a value set before the control exists is lost and
        /// throws instead.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color FillColor
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FillColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(this.ocx.FillColor);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FillColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FillColor = GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// String passed through unchanged, including null. Any handling of null is left to the COM
        /// marshaller and the control.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        public virtual string Label
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Label", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Label;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Label", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Label = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color TextColor
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TextColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(this.ocx.TextColor);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TextColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TextColor = GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// Short value passed through unchanged. No range is checked in this wrapper.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        public virtual short Direction
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Direction", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Direction;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Direction", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Direction = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        public virtual bool TickRightBottom
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TickRightBottom", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TickRightBottom;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TickRightBottom", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TickRightBottom = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        public virtual bool TickLeftAbove
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TickLeftAbove", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TickLeftAbove;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TickLeftAbove", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TickLeftAbove = value;
            }
        }
        
        /// <summary>
        /// Typed as object because the control exposes a variant. The boxed value goes to the
        /// control as is, so any numeric type or a string can reach it, and the control decides
        /// whether it accepts it.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        public virtual object MaxValue
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MaxValue", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MaxValue;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MaxValue", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MaxValue = value;
            }
        }
        
        /// <summary>
        /// Variant pass-through like MaxValue. This wrapper never compares MinValue with MaxValue
        /// or Value.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        public virtual object MinValue
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MinValue", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MinValue;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("MinValue", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MinValue = value;
            }
        }
        
        /// <summary>
        /// Current value as a variant. It is read and written live on the control; nothing is
        /// cached here.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        public virtual object Value
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Value", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Value;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Value", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Value = value;
            }
        }
        
        /// <summary>
        /// String pass-through to the control. Setting it has no side effect in this wrapper.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        public virtual string LinkItem
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LinkItem", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LinkItem;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LinkItem", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LinkItem = value;
            }
        }
        
        /// <summary>
        /// Enum value from the control's type library, forwarded without validation.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(13)]
        public virtual BelbeLia.enumLinkMode LinkMode
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LinkMode", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LinkMode;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LinkMode", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LinkMode = value;
            }
        }
        
        /// <summary>
        /// Integer passed through unchanged. No unit is applied or checked here.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(14)]
        public virtual int LinkTimeout
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LinkTimeout", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LinkTimeout;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LinkTimeout", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LinkTimeout = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(15)]
        public virtual string LinkTopic
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LinkTopic", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LinkTopic;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LinkTopic", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LinkTopic = value;
            }
        }
        
        /// <summary>
        /// Integer passed through unchanged. Any timing it controls runs inside the control, not in
        /// this wrapper.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(18)]
        public virtual int UpdateInterval
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("UpdateInterval", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.UpdateInterval;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("UpdateInterval", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.UpdateInterval = value;
            }
        }
        
        /// <summary>
        /// Browsable(false) hides this property from the designer's property grid, while code can
        /// still read it and assign a BelbeLia.TagBroker object.
        /// </summary>
        [BrowsableAttribute(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(19)]
        public virtual BelbeLia.TagBroker TagBroker
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TagBroker", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TagBroker;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TagBroker", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TagBroker = value;
            }
        }
        
        /// <summary>
        /// Boolean pass-through to the control, with no interaction with TagBroker in this wrapper.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(20)]
        public virtual bool TagEnable
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TagEnable", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TagEnable;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TagEnable", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TagEnable = value;
            }
        }
        
        /// <summary>
        /// Uses explicit accessors so that subscribers land in linkOpenHandler, which
        /// RaiseOnLinkOpen invokes when the sink receives the COM event.
        /// </summary>
        public event _DDLEDMeterEvents_LinkOpenEventHandler LinkOpen
        {
            // Synchronized locks on this instance during add. Concurrent subscriptions therefore
            // cannot lose each other's Combine result.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                // Delegate.Combine accepts a null first operand. The first subscription therefore
                // simply becomes the handler.
                this.linkOpenHandler = ((_DDLEDMeterEvents_LinkOpenEventHandler)(System.Delegate.Combine(this.linkOpenHandler, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                // Delegate.Remove returns null once the last handler is removed. This is why the
                // RaiseOn methods test for null before invoking.
                this.linkOpenHandler = ((_DDLEDMeterEvents_LinkOpenEventHandler)(System.Delegate.Remove(this.linkOpenHandler, value)));
            }
        }
        
        /// <summary>
        /// Parameterless notification event carrying plain EventArgs. Its accessors follow the same
        /// locked Combine/Remove scheme as LinkOpen.
        /// </summary>
        public event System.EventHandler LinkNotify
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.linkNotifyHandler = ((System.EventHandler)(System.Delegate.Combine(this.linkNotifyHandler, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.linkNotifyHandler = ((System.EventHandler)(System.Delegate.Remove(this.linkNotifyHandler, value)));
            }
        }
        
        /// <summary>
        /// Event whose argument object carries the control's short error code in the linkerr field.
        /// </summary>
        public event _DDLEDMeterEvents_LinkErrorEventHandler LinkError
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.linkErrorHandler = ((_DDLEDMeterEvents_LinkErrorEventHandler)(System.Delegate.Combine(this.linkErrorHandler, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.linkErrorHandler = ((_DDLEDMeterEvents_LinkErrorEventHandler)(System.Delegate.Remove(this.linkErrorHandler, value)));
            }
        }
        
        /// <summary>
        /// Default event of this class. It carries plain EventArgs and is fired when the sink
        /// receives LinkClose.
        /// </summary>
        public event System.EventHandler LinkClose
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.linkCloseHandler = ((System.EventHandler)(System.Delegate.Combine(this.linkCloseHandler, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.linkCloseHandler = ((System.EventHandler)(System.Delegate.Remove(this.linkCloseHandler, value)));
            }
        }
        
        /// <summary>
        /// Shows the control's own About dialog. The constructor registers this method as the
        /// AboutBox delegate.
        /// </summary>
        public virtual void AboutBox()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AboutBox();
        }
        
        /// <summary>
        /// Forwards the integer argument unchanged. This wrapper adds nothing beyond the null
        /// check.
        /// </summary>
        public virtual void InternalTest(int aDLINK)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("InternalTest", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.InternalTest(aDLINK);
        }
        
        /// <summary>
        /// Forwards the short datatype to the control. What values are valid is decided by the
        /// control.
        /// </summary>
        public virtual void LinkPoke(short datatype)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("LinkPoke", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LinkPoke(datatype);
        }
        
        /// <summary>
        /// Forwards to the control with no arguments. Any result comes back through the control's
        /// own properties or events, not a return value.
        /// </summary>
        public virtual void LinkRequest()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("LinkRequest", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LinkRequest();
        }

        /// <summary>
        /// Called by AxHost once the control exists, after AttachInterfaces. It builds the
        /// multicaster and attaches it to the _DDLEDMeterEvents connection point.
        /// </summary>
        protected override void CreateSink()
        {
            try
            {
                // The multicaster must be created before the cookie, because the cookie registers
                // this exact object as the sink.
                this.eventMulticaster = new AxDLEDMeterEventMulticaster(this);
                // Connects the sink to the control's connection point for _DDLEDMeterEvents. If
                // this throws, the exception is swallowed, cookie stays null and no events are
                // raised.
                this.cookie = new AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(BelbeLia._DDLEDMeterEvents));
            }
            catch (System.Exception )
            {
            }
        }
        
        /// <summary>
        /// Called by AxHost when the control is being torn down, to stop event delivery.
        /// </summary>
        protected override void DetachSink()
        {
            try
            {
                // If CreateSink failed and cookie is null, the resulting exception is caught here,
                // so teardown continues.
                this.cookie.Disconnect();
            }
            catch (System.Exception )
            {
            }
        }

        /// <summary>
        /// Called by AxHost after creating the control, to obtain its typed interface.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                // GetOcx returns the underlying COM object. If the cast to _DDLEDMeter fails, the
                // exception is swallowed and ocx stays null, so every custom member then throws
                // InvalidActiveXStateException.
                this.ocx = ((BelbeLia._DDLEDMeter)(this.GetOcx()));
            }
            catch (System.Exception )
            {
            }
        }
        
        /// <summary>
        /// Called only by the multicaster. It passes the sender and event object through to every
        /// LinkOpen subscriber.
        /// </summary>
        internal void RaiseOnLinkOpen(object sender, _DDLEDMeterEvents_LinkOpenEvent e)
        {
            // Skips the call when nobody is subscribed, since the backing delegate is null in that
            // case.
            if ((this.linkOpenHandler != null))
            {
                this.linkOpenHandler(sender, e);
            }
        }
        
        /// <summary>
        /// Same pattern for LinkNotify, invoked with the EventArgs the multicaster creates.
        /// </summary>
        internal void RaiseOnLinkNotify(object sender, System.EventArgs e)
        {
            if ((this.linkNotifyHandler != null))
            {
                this.linkNotifyHandler(sender, e);
            }
        }
        
        /// <summary>
        /// Same pattern for LinkError. The subscriber reads the code from e.linkerr.
        /// </summary>
        internal void RaiseOnLinkError(object sender, _DDLEDMeterEvents_LinkErrorEvent e)
        {
            if ((this.linkErrorHandler != null))
            {
                this.linkErrorHandler(sender, e);
            }
        }
        
        /// <summary>
        /// Same pattern for LinkClose, the class's default event.
        /// </summary>
        internal void RaiseOnLinkClose(object sender, System.EventArgs e)
        {
            if ((this.linkCloseHandler != null))
            {
                this.linkCloseHandler(sender, e);
            }
        }
    }
    
    /// <summary>
    /// Argument object for LinkOpen. Its public field is filled from the COM event's parameter.
    /// </summary>
    public class _DDLEDMeterEvents_LinkOpenEvent
    {
        
        /// <summary>
        /// Copied in from the COM event. The control passes it by value, so a handler's change to
        /// this field stays in the event object and is not returned to the control.
        /// </summary>
        public short cancel;
        
        public _DDLEDMeterEvents_LinkOpenEvent(short cancel)
        {
            this.cancel = cancel;
        }
    }

    /// <summary>
    /// Argument object for LinkError, holding the control's short error code.
    /// </summary>
    public class _DDLEDMeterEvents_LinkErrorEvent
    {
        
        public short linkerr;
        
        public _DDLEDMeterEvents_LinkErrorEvent(short linkerr)
        {
            this.linkerr = linkerr;
        }
    }

    /// <summary>
    /// COM event sink for the meter. It implements _DDLEDMeterEvents so the control's connection
    /// point can call it, and it turns each call into a .NET event on the host.
    /// </summary>
    public class AxDLEDMeterEventMulticaster : BelbeLia._DDLEDMeterEvents
    {
        
        /// <summary>
        /// Host whose RaiseOn methods receive the events. It is set once, by the constructor, from
        /// CreateSink.
        /// </summary>
        private AxDLEDMeter parent;
        
        public AxDLEDMeterEventMulticaster(AxDLEDMeter parent)
        {
            this.parent = parent;
        }
        
        /// <summary>
        /// Wraps the incoming value in an event object before raising the event.
        /// </summary>
        public virtual void LinkOpen(short cancel)
        {
            _DDLEDMeterEvents_LinkOpenEvent e = new _DDLEDMeterEvents_LinkOpenEvent(cancel);
            // Passes the host, not this sink, as sender, so subscribers see the control they
            // attached to.
            parent.RaiseOnLinkOpen(parent, e);
        }
        
        /// <summary>
        /// A fresh EventArgs is created for every call. Handlers therefore cannot share state
        /// through it.
        /// </summary>
        public virtual void LinkNotify()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnLinkNotify(parent, e);
        }
        
        /// <summary>
        /// Copies the error code into a new event object on each call.
        /// </summary>
        public virtual void LinkError(short linkerr)
        {
            _DDLEDMeterEvents_LinkErrorEvent e = new _DDLEDMeterEvents_LinkErrorEvent(linkerr);
            parent.RaiseOnLinkError(parent, e);
        }
        
        /// <summary>
        /// Raises LinkClose on the host with fresh EventArgs.
        /// </summary>
        public virtual void LinkClose()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnLinkClose(parent, e);
        }
    }
    
    
    /// <summary>
    /// Event sink for the seven-segment control, implementing _DD7SegmentEvents. It forwards the
    /// same four link events as the meter sink, plus ReadyStateChange, mouse, keyboard, click and
    /// Overflow events, each to a RaiseOn method on its AxD7Segment host.
    /// </summary>
    public class AxD7SegmentEventMulticaster : BelbeLia._DD7SegmentEvents
    {
        
        private AxD7Segment parent;
        
        public AxD7SegmentEventMulticaster(AxD7Segment parent)
        {
            this.parent = parent;
        }
        
        public virtual void LinkOpen(short cancel)
        {
            _DD7SegmentEvents_LinkOpenEvent e = new _DD7SegmentEvents_LinkOpenEvent(cancel);
            parent.RaiseOnLinkOpen(parent, e);
        }
        
        public virtual void LinkNotify()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnLinkNotify(parent, e);
        }
        
        public virtual void LinkError(short linkerr)
        {
            _DD7SegmentEvents_LinkErrorEvent e = new _DD7SegmentEvents_LinkErrorEvent(linkerr);
            parent.RaiseOnLinkError(parent, e);
        }
        
        public virtual void LinkClose()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnLinkClose(parent, e);
        }
        
        /// <summary>
        /// Parameterless notification forwarded to the host with fresh EventArgs.
        /// </summary>
        public virtual void ReadyStateChange()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnReadyStateChange(parent, e);
        }
        
        /// <summary>
        /// Packs button, shift state and coordinates into an event object. These values are copied
        /// in only; nothing is written back to the control.
        /// </summary>
        public virtual void MouseUp(short button, short shift, int x, int y)
        {
            _DD7SegmentEvents_MouseUpEvent e = new _DD7SegmentEvents_MouseUpEvent(button, shift, x, y);
            parent.RaiseOnMouseUpEvent(parent, e);
        }
        
        /// <summary>
        /// Same packing as MouseUp, forwarded to the host's mouse-move raiser.
        /// </summary>
        public virtual void MouseMove(short button, short shift, int x, int y)
        {
            _DD7SegmentEvents_MouseMoveEvent e = new _DD7SegmentEvents_MouseMoveEvent(button, shift, x, y);
            parent.RaiseOnMouseMoveEvent(parent, e);
        }
        
        /// <summary>
        /// Same packing as MouseUp, forwarded to the host's mouse-down raiser.
        /// </summary>
        public virtual void MouseDown(short button, short shift, int x, int y)
        {
            _DD7SegmentEvents_MouseDownEvent e = new _DD7SegmentEvents_MouseDownEvent(button, shift, x, y);
            parent.RaiseOnMouseDownEvent(parent, e);
        }
        
        /// <summary>
        /// keyCode is a ref parameter. The value goes into the event object, handlers may change
        /// e.keyCode, and the result is written back to the control.
        /// </summary>
        public virtual void KeyUp(ref short keyCode, short shift)
        {
            _DD7SegmentEvents_KeyUpEvent e = new _DD7SegmentEvents_KeyUpEvent(keyCode, shift);
            parent.RaiseOnKeyUpEvent(parent, e);
            // Writing back after the handlers have run lets a handler replace the key code, for
            // example setting it to 0. The shift state is not written back.
            keyCode = e.keyCode;
        }
        
        /// <summary>
        /// keyAscii is a ref parameter, handled the same way as keyCode in KeyUp.
        /// </summary>
        public virtual void KeyPress(ref short keyAscii)
        {
            _DD7SegmentEvents_KeyPressEvent e = new _DD7SegmentEvents_KeyPressEvent(keyAscii);
            parent.RaiseOnKeyPressEvent(parent, e);
            // Returns the handler-adjusted character code to the control once the raise call has
            // finished.
            keyAscii = e.keyAscii;
        }
        
        /// <summary>
        /// Same ref round trip as KeyUp: the possibly changed e.keyCode is written back after the
        /// handlers run.
        /// </summary>
        public virtual void KeyDown(ref short keyCode, short shift)
        {
            _DD7SegmentEvents_KeyDownEvent e = new _DD7SegmentEvents_KeyDownEvent(keyCode, shift);
            parent.RaiseOnKeyDownEvent(parent, e);
            keyCode = e.keyCode;
        }
        
        /// <summary>
        /// Double click forwarded with fresh EventArgs.
        /// </summary>
        public virtual void DblClick()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnDblClick(parent, e);
        }
        
        /// <summary>
        /// Routed to the host's RaiseOnClickEvent, with fresh EventArgs.
        /// </summary>
        public virtual void Click()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnClickEvent(parent, e);
        }
        
        /// <summary>
        /// Parameterless event forwarded with fresh EventArgs, like the other notifications.
        /// </summary>
        public virtual void Overflow()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnOverflow(parent, e);
        }
    }
    
    /// <summary>
    /// Mouse event arguments copied from the COM call. The public fields are only read by handlers;
    /// changes are not sent back to the control.
    /// </summary>
    public class _DD7SegmentEvents_MouseUpEvent
    {
        
        public short button;
        
        public short shift;
        
        public int x;
        
        public int y;
        
        public _DD7SegmentEvents_MouseUpEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    /// <summary>
    /// Same layout as the mouse-up arguments, used for mouse-move notifications.
    /// </summary>
    public class _DD7SegmentEvents_MouseMoveEvent
    {
        
        public short button;
        
        public short shift;
        
        public int x;
        
        public int y;
        
        public _DD7SegmentEvents_MouseMoveEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    /// <summary>
    /// Same layout as the mouse-up arguments, used for mouse-down notifications.
    /// </summary>
    public class _DD7SegmentEvents_MouseDownEvent
    {
        
        public short button;
        
        public short shift;
        
        public int x;
        
        public int y;
        
        public _DD7SegmentEvents_MouseDownEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    /// <summary>
    /// Key arguments whose keyCode field is read back by the sink after handlers run, so it works
    /// as an in/out value. The shift field is only an input.
    /// </summary>
    public class _DD7SegmentEvents_KeyUpEvent
    {
        
        public short keyCode;
        
        public short shift;
        
        public _DD7SegmentEvents_KeyUpEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    /// <summary>
    /// Single character code that the KeyPress sink copies back to the control after handlers run.
    /// </summary>
    public class _DD7SegmentEvents_KeyPressEvent
    {
        
        public short keyAscii;
        
        public _DD7SegmentEvents_KeyPressEvent(short keyAscii)
        {
            this.keyAscii = keyAscii;
        }
    }

    /// <summary>
    /// Same in/out keyCode contract as the key-up arguments, used by KeyDown.
    /// </summary>
    public class _DD7SegmentEvents_KeyDownEvent
    {
        
        public short keyCode;
        
        public short shift;
        
        public _DD7SegmentEvents_KeyDownEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    /// <summary>
    /// Handler signatures for the seven-segment control's events. Each takes the host as sender and
    /// the matching argument object.
    /// </summary>
    public delegate void _DD7SegmentEvents_MouseUpEventHandler(object sender, _DD7SegmentEvents_MouseUpEvent e);

    public delegate void _DD7SegmentEvents_MouseMoveEventHandler(object sender, _DD7SegmentEvents_MouseMoveEvent e);

    public delegate void _DD7SegmentEvents_MouseDownEventHandler(object sender, _DD7SegmentEvents_MouseDownEvent e);

    public delegate void _DD7SegmentEvents_KeyUpEventHandler(object sender, _DD7SegmentEvents_KeyUpEvent e);

    public delegate void _DD7SegmentEvents_KeyPressEventHandler(object sender, _DD7SegmentEvents_KeyPressEvent e);

    public delegate void _DD7SegmentEvents_KeyDownEventHandler(object sender, _DD7SegmentEvents_KeyDownEvent e);

    public delegate void _DD7SegmentEvents_LinkOpenEventHandler(object sender, _DD7SegmentEvents_LinkOpenEvent e);

    public delegate void _DD7SegmentEvents_LinkErrorEventHandler(object sender, _DD7SegmentEvents_LinkErrorEvent e);

    /// <summary>
    /// Handler signatures for the events of the _DDBoolean interface. Each follows the same pattern
    /// of a sender plus a typed argument object.
    /// </summary>
    public delegate void _DDBooleanEvents_MouseUpEventHandler(object sender, _DDBooleanEvents_MouseUpEvent e);

    public delegate void _DDBooleanEvents_MouseMoveEventHandler(object sender, _DDBooleanEvents_MouseMoveEvent e);

    public delegate void _DDBooleanEvents_MouseDownEventHandler(object sender, _DDBooleanEvents_MouseDownEvent e);

    public delegate void _DDBooleanEvents_KeyUpEventHandler(object sender, _DDBooleanEvents_KeyUpEvent e);

    public delegate void _DDBooleanEvents_KeyPressEventHandler(object sender, _DDBooleanEvents_KeyPressEvent e);

    public delegate void _DDBooleanEvents_KeyDownEventHandler(object sender, _DDBooleanEvents_KeyDownEvent e);

    public delegate void _DDBooleanEvents_ButtonClickEventHandler(object sender, _DDBooleanEvents_ButtonClickEvent e);

    public delegate void _DDBooleanEvents_LinkOpenEventHandler(object sender, _DDBooleanEvents_LinkOpenEvent e);

    public delegate void _DDBooleanEvents_LinkErrorEventHandler(object sender, _DDBooleanEvents_LinkErrorEvent e);

    /// <summary>
    /// Handler signatures for the events of the _DDKnob interface, including separate argument
    /// types for the link events.
    /// </summary>
    public delegate void _DDKnobEvents_MouseUpEventHandler(object sender, _DDKnobEvents_MouseUpEvent e);

    public delegate void _DDKnobEvents_MouseMoveEventHandler(object sender, _DDKnobEvents_MouseMoveEvent e);

    public delegate void _DDKnobEvents_MouseDownEventHandler(object sender, _DDKnobEvents_MouseDownEvent e);

    public delegate void _DDKnobEvents_KeyUpEventHandler(object sender, _DDKnobEvents_KeyUpEvent e);

    public delegate void _DDKnobEvents_KeyPressEventHandler(object sender, _DDKnobEvents_KeyPressEvent e);

    public delegate void _DDKnobEvents_KeyDownEventHandler(object sender, _DDKnobEvents_KeyDownEvent e);

    public delegate void _DDKnobEvents_ChangeEventHandler(object sender, _DDKnobEvents_ChangeEvent e);

    public delegate void _DDKnobEvents_LinkOpenEventHandler(object sender, _DDKnobEvents_LinkOpenEvent e);

    public delegate void _DDKnobEvents_LinkNotifyEventHandler(object sender, _DDKnobEvents_LinkNotifyEvent e);

    public delegate void _DDKnobEvents_LinkErrorEventHandler(object sender, _DDKnobEvents_LinkErrorEvent e);

    public delegate void _DDKnobEvents_LinkCloseEventHandler(object sender, _DDKnobEvents_LinkCloseEvent e);

    /// <summary>
    /// Handler signatures used by AxDLEDMeter's LinkOpen and LinkError events. LinkNotify and
    /// LinkClose use plain EventHandler instead.
    /// </summary>
    public delegate void _DDLEDMeterEvents_LinkOpenEventHandler(object sender, _DDLEDMeterEvents_LinkOpenEvent e);

    public delegate void _DDLEDMeterEvents_LinkErrorEventHandler(object sender, _DDLEDMeterEvents_LinkErrorEvent e);

    /// <summary>
    /// Handler signatures for the events of the _DDSlide interface, with the same
    /// sender-plus-argument pattern as the other groups.
    /// </summary>
    public delegate void _DDSlideEvents_MouseUpEventHandler(object sender, _DDSlideEvents_MouseUpEvent e);

    public delegate void _DDSlideEvents_MouseMoveEventHandler(object sender, _DDSlideEvents_MouseMoveEvent e);

    public delegate void _DDSlideEvents_MouseDownEventHandler(object sender, _DDSlideEvents_MouseDownEvent e);

    public delegate void _DDSlideEvents_KeyUpEventHandler(object sender, _DDSlideEvents_KeyUpEvent e);

    public delegate void _DDSlideEvents_KeyPressEventHandler(object sender, _DDSlideEvents_KeyPressEvent e);

    public delegate void _DDSlideEvents_KeyDownEventHandler(object sender, _DDSlideEvents_KeyDownEvent e);

    public delegate void _DDSlideEvents_ChangeEventHandler(object sender, _DDSlideEvents_ChangeEvent e);

    public delegate void _DDSlideEvents_LinkOpenEventHandler(object sender, _DDSlideEvents_LinkOpenEvent e);

    public delegate void _DDSlideEvents_LinkNotifyEventHandler(object sender, _DDSlideEvents_LinkNotifyEvent e);

    public delegate void _DDSlideEvents_LinkErrorEventHandler(object sender, _DDSlideEvents_LinkErrorEvent e);

    public delegate void _DDSlideEvents_LinkCloseEventHandler(object sender, _DDSlideEvents_LinkCloseEvent e);
}
