/*
 * Hosts a native COM graph control inside a Windows Forms AxHost so .NET code can put it on a form
 * and drive it through ordinary properties, methods and events. AxHost creates the native object
 * from the class id given to the base constructor and calls AttachInterfaces, which casts it to
 * _DDXYGraph and stores it in ocx. It later calls CreateSink, which needs ocx to hook an event
 * sink to the control's connection point. Each property and method that reaches the control checks
 * ocx first and passes values through, so using them before attachment throws
 * InvalidActiveXStateException. BackColor and Font instead fall back to AxHost's own stored
 * values.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using stdole;
using Font = System.Drawing.Font;
using AxDBGRAPHLib;
using DBGRAPHLib;

namespace AxDBGRAPHLib
{
	/// <summary>
	/// DesignTimeVisible lets the Forms designer show and place the control, and the Clsid
	/// attribute gives it the same class id string that the constructor hands to AxHost.
	/// </summary>
	[DesignTimeVisible(true), AxHost.Clsid("{1083e7a9-799f-11d5-9e88-0080ad894b72}")]
	public class AxDXYGraph : AxHost
	{
		/// <summary>
		/// Typed view of the native control; it stays null until AttachInterfaces succeeds, and
		/// every forwarding member tests it before use.
		/// </summary>
		private DBGRAPHLib._DDXYGraph ocx;

		/// <summary>
		/// Sink object built in CreateSink with this control as its argument and registered on the
		/// control's event connection point.
		/// </summary>
		private AxDXYGraphEventMulticaster eventMulticaster;

		/// <summary>
		/// Handle for the event connection made in CreateSink; DetachSink disconnects through it,
		/// and it stays null if CreateSink failed before assigning it.
		/// </summary>
		private AxHost.ConnectionPointCookie cookie;

		/// <summary>
		/// AxHost uses this class id string to create the native object, so it must match the one
		/// in the Clsid attribute.
		/// </summary>
		public AxDXYGraph() : base("1083e7a9-799f-11d5-9e88-0080ad894b72")
		{
			// Registers AboutBox with AxHost so the designer's About action calls it, and through
			// it the native control.
			base.SetAboutBoxDelegate(new AxHost.AboutBoxDelegate(AboutBox));
		}

		/// <summary>
		/// DispId -501 is the standard COM stock back-color id, and the UInt32 alias records that
		/// the native side holds an OLE color number while .NET sees a Color.
		/// </summary>
		[Browsable(true)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[ComAliasName("System.UInt32"), DispId(-501)]
		public override Color BackColor
		{
			get
			{
				// PropsValid is false while AxHost cannot yet read native properties; in that
				// case, or before attachment, the getter returns the base value instead of
				// throwing.
				if (ocx != null && PropsValid())
				{
					return AxHost.GetColorFromOleColor(ocx.BackColor);
				}
				return base.BackColor;
			}
			set
			{
				// Storing the value in the base class first keeps it for the fallback getter even
				// when no native control exists yet; it is pushed to ocx only when one is
				// attached.
				base.BackColor = value;
				if (ocx != null)
				{
					ocx.BackColor = AxHost.GetOleColorFromColor(value);
				}
			}
		}

		/// <summary>
		/// DispId -518 is the stock caption id; unlike BackColor this property has no fallback and
		/// throws when ocx is null, in both getter and setter.
		/// </summary>
		[DispId(-518), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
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
		/// Stock font property (DispId -512) that follows the BackColor pattern: the getter
		/// converts the native IFont to a System.Drawing.Font, and the setter keeps the value in
		/// the base class before converting it back.
		/// </summary>
		[ComAliasName("stdole.StdFont"), Browsable(true), DispId(-512), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override Font Font
		{
			get
			{
				if (ocx != null && PropsValid())
				{
					return AxHost.GetFontFromIFont(ocx.Font);
				}
				return base.Font;
			}
			set
			{
				base.Font = value;
				if (ocx != null)
				{
					// GetIFontFromFont returns an object, and the cast requires that object to be
					// a stdole.StdFont.
					ocx.Font = (stdole.StdFont)AxHost.GetIFontFromFont(value);
				}
			}
		}

		/// <summary>
		/// Converts between Color and the native uint OLE color in each direction, so Color.Red is
		/// written as 255 (red in the low byte) and read back as a Color.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), ComAliasName("System.UInt32"), DispId(1)]
		public virtual Color CaptionColor
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("CaptionColor", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetColorFromOleColor(ocx.CaptionColor);
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("CaptionColor", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.CaptionColor = AxHost.GetOleColorFromColor(value);
			}
		}

		[DispId(2), ComAliasName("System.UInt32"), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual Color PlotAreaColor
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PlotAreaColor", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return AxHost.GetColorFromOleColor(ocx.PlotAreaColor);
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PlotAreaColor", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.PlotAreaColor = AxHost.GetOleColorFromColor(value);
			}
		}

		/// <summary>
		/// Kept as short because the native property is a 16-bit integer; values pass through
		/// without range checks here.
		/// </summary>
		[DispId(3), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual short PlotNum
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PlotNum", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.PlotNum;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PlotNum", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.PlotNum = value;
			}
		}

		/// <summary>
		/// Browsable(false) hides the axis object from the property grid, and the Hidden
		/// serialization setting keeps designers from writing it into generated code; the same
		/// pairing appears on YAxis and on Plot1 through Plot8.
		/// </summary>
		[DispId(4), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public virtual DBGRAPHLib.DAxis XAxis
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("XAxis", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.XAxis;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("XAxis", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.XAxis = value;
			}
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), DispId(5)]
		public virtual DBGRAPHLib.DAxis YAxis
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("YAxis", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.YAxis;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("YAxis", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.YAxis = value;
			}
		}

		/// <summary>
		/// Plot1 through Plot8 are eight separate properties with DispIds 6 to 13, each returning
		/// or replacing the native plot object of the same name.
		/// </summary>
		[Browsable(false), DispId(6), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual DBGRAPHLib.DPlot Plot1
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Plot1", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Plot1;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Plot1", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Plot1 = value;
			}
		}

		[DispId(7), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual DBGRAPHLib.DPlot Plot2
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Plot2", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Plot2;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Plot2", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Plot2 = value;
			}
		}

		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(8)]
		public virtual DBGRAPHLib.DPlot Plot3
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Plot3", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Plot3;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Plot3", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Plot3 = value;
			}
		}

		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(9)]
		public virtual DBGRAPHLib.DPlot Plot4
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Plot4", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Plot4;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Plot4", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Plot4 = value;
			}
		}

		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(10)]
		public virtual DBGRAPHLib.DPlot Plot5
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Plot5", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Plot5;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Plot5", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Plot5 = value;
			}
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), DispId(11)]
		public virtual DBGRAPHLib.DPlot Plot6
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Plot6", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Plot6;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Plot6", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Plot6 = value;
			}
		}

		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(12)]
		public virtual DBGRAPHLib.DPlot Plot7
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Plot7", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Plot7;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Plot7", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Plot7 = value;
			}
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), DispId(13)]
		public virtual DBGRAPHLib.DPlot Plot8
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Plot8", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Plot8;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Plot8", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Plot8 = value;
			}
		}

		/// <summary>
		/// Its DispId, 37, is not next to the plot ids; each DispId must match the native dispatch
		/// table, so renumbering one breaks the binding.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(37)]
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

		/// <summary>
		/// Passes the int to and from the native property unchanged; no range is enforced on this
		/// side.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(43)]
		public virtual int SlideNo
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("SlideNo", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.SlideNo;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("SlideNo", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.SlideNo = value;
			}
		}

		/// <summary>
		/// Also reached through the delegate registered in the constructor; before attachment it
		/// throws instead of showing anything.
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
		/// The index goes to the native method as given, and its double result comes back without
		/// any check.
		/// </summary>
		public virtual double GetSlideValue(int index)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("GetSlideValue", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.GetSlideValue(index);
		}

		/// <summary>
		/// The int status comes back from the native call as is; this wrapper neither interprets it
		/// nor converts it to an exception.
		/// </summary>
		public virtual int SaveImageToFile(string filename)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SaveImageToFile", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.SaveImageToFile(filename);
		}

		/// <summary>
		/// Forwards its single argument unchanged and returns nothing.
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
		/// Both data arguments are passed by reference as COM variants, so callers must supply
		/// variables, typically holding arrays, and the native side may replace their contents; the
		/// short result is returned untouched.
		/// </summary>
		public virtual short AppendXY(ref object xData, ref object yData, short plotNo)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("AppendXY", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.AppendXY(ref xData, ref yData, plotNo);
		}

		/// <summary>
		/// Returns the native bool result directly; a false value is not turned into an exception
		/// here.
		/// </summary>
		public virtual bool PrintXYGraph()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("PrintXYGraph", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.PrintXYGraph();
		}

		public virtual void SetYAxisLabelFormat(string formatString)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SetYAxisLabelFormat", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.SetYAxisLabelFormat(formatString);
		}

		public virtual void SetXAxisLabelFormat(string formatString)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SetXAxisLabelFormat", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.SetXAxisLabelFormat(formatString);
		}

		public virtual void SetYAxisGrid(int majorGrid, int minorGrid)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SetYAxisGrid", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.SetYAxisGrid(majorGrid, minorGrid);
		}

		/// <summary>
		/// Unlike CaptionColor these colors are raw uint OLE values with no Color conversion, so
		/// callers must convert them first, for example with ColorTranslator.ToOle(Color.Red),
		/// which gives 255.
		/// </summary>
		public virtual void SetPlotColor(short plotNumber, uint lineColor, uint pointColor, uint fillColor)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SetPlotColor", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.SetPlotColor(plotNumber, lineColor, pointColor, fillColor);
		}

		/// <summary>
		/// All six style settings are 16-bit shorts handed over in this order, so swapping two
		/// arguments of the same type compiles but changes a different setting.
		/// </summary>
		public virtual void SetPlotParam(short plotNumber, short lineStyle, short lineWidth, short pointStyle, short interpolation, short fillBase)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SetPlotParam", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.SetPlotParam(plotNumber, lineStyle, lineWidth, pointStyle, interpolation, fillBase);
		}

		public virtual void SetXAxisGrid(int majorGrid, int minorGrid)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SetXAxisGrid", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.SetXAxisGrid(majorGrid, minorGrid);
		}

		public virtual void SetYAxisTickLabel(int leftLabel, int rightLabel)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SetYAxisTickLabel", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.SetYAxisTickLabel(leftLabel, rightLabel);
		}

		public virtual void SetXAxisTickLabel(int topLabel, int bottomLabel)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SetXAxisTickLabel", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.SetXAxisTickLabel(topLabel, bottomLabel);
		}

		public virtual void SetYAxisTickMark(int leftTick, int rightTick, int majorTick, int minorTick)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SetYAxisTickMark", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.SetYAxisTickMark(leftTick, rightTick, majorTick, minorTick);
		}

		public virtual void SetXAxisTickMark(int topTick, int bottomTick, int majorTick, int minorTick)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SetXAxisTickMark", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.SetXAxisTickMark(topTick, bottomTick, majorTick, minorTick);
		}

		/// <summary>
		/// The tick mode and the three doubles pass through unchanged; the X-axis version below
		/// takes the same argument layout.
		/// </summary>
		public virtual void SetYAxisTickSpacing(short tickMode, double majorNumber, double minorNumber, double baseNumber)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SetYAxisTickSpacing", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.SetYAxisTickSpacing(tickMode, majorNumber, minorNumber, baseNumber);
		}

		public virtual void SetXAxisTickSpacing(short tickMode, double majorNumber, double minorNumber, double baseNumber)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SetXAxisTickSpacing", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.SetXAxisTickSpacing(tickMode, majorNumber, minorNumber, baseNumber);
		}

		/// <summary>
		/// The mapping flag is an int rather than a bool, matching the native signature, so callers
		/// pass an integer value.
		/// </summary>
		public virtual void SetYAxisMapping(int isMapping, double mappingMin, double mappingMax)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SetYAxisMapping", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.SetYAxisMapping(isMapping, mappingMin, mappingMax);
		}

		public virtual void SetXAxisMapping(int isMapping, double mappingMin, double mappingMax)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SetXAxisMapping", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.SetXAxisMapping(isMapping, mappingMin, mappingMax);
		}

		/// <summary>
		/// The autoscale and log methods take the same int flag style as the mapping methods and
		/// forward it unchanged.
		/// </summary>
		public virtual void SetYAxisAutoscale(int isAutoscale)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SetYAxisAutoscale", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.SetYAxisAutoscale(isAutoscale);
		}

		public virtual void SetXAxisAutoscale(int isAutoscale)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SetXAxisAutoscale", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.SetXAxisAutoscale(isAutoscale);
		}

		public virtual void SetYAxisLog(int isLog)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SetYAxisLog", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.SetYAxisLog(isLog);
		}

		public virtual void SetXAxisLog(int isLog)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SetXAxisLog", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.SetXAxisLog(isLog);
		}

		/// <summary>
		/// Minimum and maximum go over in that order; no check here that min is below max.
		/// </summary>
		public virtual void SetYAxisMinMax(double min, double max)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SetYAxisMinMax", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.SetYAxisMinMax(min, max);
		}

		public virtual void SetXAxisMinMax(double min, double max)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("SetXAxisMinMax", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.SetXAxisMinMax(min, max);
		}

		/// <summary>
		/// Takes no arguments and returns nothing; any effect on the plot properties happens on the
		/// native side.
		/// </summary>
		public virtual void ClearPlots()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("ClearPlots", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.ClearPlots();
		}

		/// <summary>
		/// Unlike PlotXY and AppendXY this takes separate X and Y arrays and no plot number; both
		/// are still passed by reference.
		/// </summary>
		public virtual short PlotXYs(ref object xData, ref object yData)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("PlotXYs", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.PlotXYs(ref xData, ref yData);
		}

		/// <summary>
		/// Takes one combined data variant plus a plot number, both forwarded unchanged, and
		/// returns the native short result.
		/// </summary>
		public virtual short PlotXY(ref object xyData, short plotNo)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("PlotXY", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.PlotXY(ref xyData, plotNo);
		}

		/// <summary>
		/// Named CtlRefresh so it does not hide Control.Refresh; calling Refresh on the wrapper
		/// runs the Windows Forms repaint instead, which does not call the native method.
		/// </summary>
		public virtual void CtlRefresh()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("CtlRefresh", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.Refresh();
		}

		/// <summary>
		/// Fired only through RaiseOnReadyStateChange below; this event is separate from anything
		/// declared on Control.
		/// </summary>
		public event System.EventHandler ReadyStateChange;

		/// <summary>
		/// The Event suffix keeps these names apart from Control's MouseUp, KeyDown, Click and
		/// similar events, which stay separate and use different argument types.
		/// </summary>
		public event _DDXYGraphEvents_MouseUpEventHandler MouseUpEvent;

		public event _DDXYGraphEvents_MouseMoveEventHandler MouseMoveEvent;

		public event _DDXYGraphEvents_MouseDownEventHandler MouseDownEvent;

		public event _DDXYGraphEvents_KeyUpEventHandler KeyUpEvent;

		public event _DDXYGraphEvents_KeyPressEventHandler KeyPressEvent;

		public event _DDXYGraphEvents_KeyDownEventHandler KeyDownEvent;

		public event System.EventHandler DblClick;

		public event System.EventHandler ClickEvent;

		/// <summary>
		/// Called by AxHost to connect events; it relies on ocx already being set, and if anything
		/// throws, the failure is swallowed and the events declared above never fire.
		/// </summary>
		protected override void CreateSink()
		{
			try
			{
				eventMulticaster = new AxDXYGraphEventMulticaster(this);
				// The cookie advises the native object's _DDXYGraphEvents connection point with
				// the multicaster as sink, and the connection lasts until DetachSink disconnects
				// it.
				cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(DBGRAPHLib._DDXYGraphEvents));
			}
			catch (System.Exception)
			{
			}
		}

		/// <summary>
		/// Called by AxHost when events should stop; any exception from Disconnect, or from a
		/// cookie that was never created, is caught so teardown continues.
		/// </summary>
		protected override void DetachSink()
		{
			try
			{
				cookie.Disconnect();
			}
			catch (System.Exception)
			{
			}
		}

		/// <summary>
		/// Called by AxHost once the native object exists; if the cast to _DDXYGraph throws, ocx
		/// stays null and later member calls throw InvalidActiveXStateException.
		/// </summary>
		protected override void AttachInterfaces()
		{
			try
			{
				ocx = (DBGRAPHLib._DDXYGraph)GetOcx();
			}
			catch (System.Exception)
			{
			}
		}

		/// <summary>
		/// Internal, so only code in this assembly can fire the event; handlers run only when at
		/// least one is subscribed, and sender and arguments pass through unchanged. The RaiseOn
		/// methods below follow the same pattern for each remaining event.
		/// </summary>
		internal void RaiseOnReadyStateChange(object sender, System.EventArgs e)
		{
			if (this.ReadyStateChange != null)
			{
				this.ReadyStateChange(sender, e);
			}
		}

		internal void RaiseOnMouseUpEvent(object sender, _DDXYGraphEvents_MouseUpEvent e)
		{
			if (this.MouseUpEvent != null)
			{
				this.MouseUpEvent(sender, e);
			}
		}

		internal void RaiseOnMouseMoveEvent(object sender, _DDXYGraphEvents_MouseMoveEvent e)
		{
			if (this.MouseMoveEvent != null)
			{
				this.MouseMoveEvent(sender, e);
			}
		}

		internal void RaiseOnMouseDownEvent(object sender, _DDXYGraphEvents_MouseDownEvent e)
		{
			if (this.MouseDownEvent != null)
			{
				this.MouseDownEvent(sender, e);
			}
		}

		internal void RaiseOnKeyUpEvent(object sender, _DDXYGraphEvents_KeyUpEvent e)
		{
			if (this.KeyUpEvent != null)
			{
				this.KeyUpEvent(sender, e);
			}
		}

		internal void RaiseOnKeyPressEvent(object sender, _DDXYGraphEvents_KeyPressEvent e)
		{
			if (this.KeyPressEvent != null)
			{
				this.KeyPressEvent(sender, e);
			}
		}

		internal void RaiseOnKeyDownEvent(object sender, _DDXYGraphEvents_KeyDownEvent e)
		{
			if (this.KeyDownEvent != null)
			{
				this.KeyDownEvent(sender, e);
			}
		}

		internal void RaiseOnDblClick(object sender, System.EventArgs e)
		{
			if (this.DblClick != null)
			{
				this.DblClick(sender, e);
			}
		}

		internal void RaiseOnClickEvent(object sender, System.EventArgs e)
		{
			if (this.ClickEvent != null)
			{
				this.ClickEvent(sender, e);
			}
		}
	}
}
