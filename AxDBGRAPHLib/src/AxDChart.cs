/*
 * Exposes the native DChart control as a Windows Forms control through AxHost. AttachInterfaces
 * casts the native object to _DDChart and stores it in ocx. Every call reaches the control through
 * a member that checks ocx first, throws InvalidActiveXStateException when it is null, and
 * otherwise forwards the arguments and returns the result unchanged. No event sink is connected,
 * so calls flow only from .NET to the control.
 */
namespace AxDBGRAPHLib
{
    using System;
    using System.ComponentModel;
    using System.Windows.Forms;
    using DBGRAPHLib;

    /// <summary>
    /// This class wraps the ActiveX control DBGRAPHLib.DChart and exposes it as a .NET control,
    /// with the members the program uses.
    /// </summary>
    [DesignTimeVisible(true)]
    [AxHost.Clsid("{1083e7a6-799f-11d5-9e88-0080ad894b72}")]
    public class AxDChart : AxHost
    {
        /// <summary>
        /// Stays null until AttachInterfaces succeeds, and stays null for good if its cast fails.
        /// </summary>
        private DBGRAPHLib._DDChart ocx = null;

        /// <summary>
        /// The GUID here has to match the Clsid attribute above, because AxHost creates the native
        /// object from it.
        /// </summary>
        public AxDChart() : base("1083e7a6-799f-11d5-9e88-0080ad894b72")
        {
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        virtual public DBGRAPHLib.DAxis YAxis
        {
            get
            {
                if (ocx == null)
                    throw new AxHost.InvalidActiveXStateException("YAxis", AxHost.ActiveXInvokeKind.PropertyGet);
                return ocx.YAxis;
            }
            set
            {
                if (ocx == null)
                    throw new AxHost.InvalidActiveXStateException("YAxis", AxHost.ActiveXInvokeKind.PropertySet);
                ocx.YAxis = value;
            }
        }

        public virtual void InternalTest(int fenveVia)
        {
            if (ocx == null)
                throw new AxHost.InvalidActiveXStateException("InternalTest", AxHost.ActiveXInvokeKind.MethodInvoke);
            ocx.InternalTest(fenveVia);
        }

        public virtual void ClearPlots()
        {
            if (ocx == null)
                throw new AxHost.InvalidActiveXStateException("ClearPlots", AxHost.ActiveXInvokeKind.MethodInvoke);
            ocx.ClearPlots();
        }

        /// <summary>
        /// data is passed by ref, so the control may hand back a different object through it. The
        /// short result is returned as the control gives it.
        /// </summary>
        public virtual short PlotChart(ref object data)
        {
            if (ocx == null)
                throw new AxHost.InvalidActiveXStateException("PlotChart", AxHost.ActiveXInvokeKind.MethodInvoke);
            return ocx.PlotChart(ref data);
        }

        public virtual short PlotCharts(ref object data, short plotNum, object bInvertedOrder)
        {
            if (ocx == null)
                throw new AxHost.InvalidActiveXStateException("PlotCharts", AxHost.ActiveXInvokeKind.MethodInvoke);
            return ocx.PlotCharts(ref data, plotNum, bInvertedOrder);
        }

        /// <summary>
        /// Passes Missing.Value rather than null so COM treats bInvertedOrder as omitted and the
        /// control applies its own default. A null would arrive as an empty value instead.
        /// </summary>
        public virtual short PlotCharts(ref object data, short plotNum)
        {
            return PlotCharts(ref data, plotNum, System.Reflection.Missing.Value);
        }

        /// Get called when the native COM object gets attached to the aximp wrapper
        protected override void AttachInterfaces()
        {
            // Any failure to get or cast the native object is swallowed and leaves ocx null. Later
            // calls then throw InvalidActiveXStateException instead of the original error.
            try
            {
                ocx = (DBGRAPHLib._DDChart)GetOcx();
            }
            catch (System.Exception)
            {
            }
        }
    }
}
