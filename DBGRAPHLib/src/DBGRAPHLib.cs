/*
 * Declares managed classes that stand for two COM classes, so .NET code can create a chart control
 * and a color map object and call into them through COM interop. Every member is an extern
 * declaration with no managed body, so each call goes to the COM object, and each carries the
 * DispId it is dispatched under. DChartClass also names _DDChartEvents as its event source
 * interface, which lets managed handlers be attached to events the control raises.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace DBGRAPHLib
{
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
	[Guid("1083E7A6-799F-11D5-9E88-0080AD894B72")]
	[ClassInterface(ClassInterfaceType.None)]
	[ComSourceInterfaces(typeof(_DDChartEvents))]
	public partial class DChartClass : _DDChart, DChart, _DDChartEvents_Event
	{
		/// <summary>
		/// -550 is the standard OLE stock Refresh dispatch ID, so a container that invokes stock
		/// Refresh lands on this method.
		/// </summary>
		[DispId(-550)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		public extern virtual void Refresh();

		/// <summary>
		/// UnmanagedType.Struct marshals the object as a VARIANT, so an array or boxed value placed
		/// in Data is passed by reference and the control may write back into it. The meaning of
		/// the short result is set by the control.
		/// </summary>
		[DispId(18)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		public extern virtual short PlotChart([MarshalAs(UnmanagedType.Struct)] ref object Data);

		[DispId(19)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		public extern virtual void ClearPlots();

		/// <summary>
		/// bInvertedOrder is marked Optional, so callers may leave it out and the control then
		/// receives the argument as missing. PlotNum is passed as a plain short alongside the same
		/// by-ref VARIANT data as PlotChart.
		/// </summary>
		[DispId(20)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		public extern virtual short PlotCharts([MarshalAs(UnmanagedType.Struct)] ref object Data, short PlotNum, [Optional][MarshalAs(UnmanagedType.Struct)] object bInvertedOrder);

		[DispId(21)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		public extern virtual void SetXAxisViewNumber(int ViewNumber);

		[DispId(22)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		public extern virtual void SetYAxisMinMax(double Min, double Max);

		[DispId(23)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		public extern virtual void SetYAxisLog(int IsLog);

		[DispId(24)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		public extern virtual void SetYAxisMapping(int IsMapping, double MappingMin, double MappingMax);

		[DispId(25)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		public extern virtual void SetXAxisTickSpacing(short TickMode, double MajorNumer, double MinorNumber, double BaseNember);

		[DispId(26)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		public extern virtual void SetYAxisTickSpacing(short TickMode, double MajorNumber, double MinorNumber, double BaseNumber);

		[DispId(27)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		public extern virtual void SetXAxisTickMark(int TopTick, int BottomTick, int MajorTick, int MinorTick);

		[DispId(28)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		public extern virtual void SetYAxisTickMark(int LeftTick, int RightTick, int MajorTick, int MinorTick);

		[DispId(29)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		public extern virtual void SetXAxisTickLabel(int TopLabel, int BottomLabel);

		[DispId(30)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		public extern virtual void SetYAxisTickLabel(int LeftLabel, int RightLabel);

		[DispId(31)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		public extern virtual void SetXAxisGrid(int MajorGrid, int MinorGrid);

		[DispId(32)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		public extern virtual void SetYAxisGrid(int MajorGrid, int MinorGrid);

		[DispId(33)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		public extern virtual void SetPlotParam(short PlotNumber, short LineStyle, short LineWidth, short PointStyle, short Interpolation, short FillBase);

		/// <summary>
		/// OLE_COLOR values use the standard 0x00BBGGRR layout, so pure red is 0x000000FF and pure
		/// blue is 0x00FF0000. ComAliasName only records that type name for tools.
		/// </summary>
		[DispId(34)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		public extern virtual void SetPlotColor(short PlotNumber, [ComAliasName("stdole.OLE_COLOR")] uint LineColor, [ComAliasName("stdole.OLE_COLOR")] uint PointColor, [ComAliasName("stdole.OLE_COLOR")] uint FillColor);

		/// <summary>
		/// The format string is marshalled as a BSTR for the duration of the call.
		/// </summary>
		[DispId(35)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		public extern virtual void SetXAxisLabelFormat([MarshalAs(UnmanagedType.BStr)] string FormatString);

		[DispId(36)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		public extern virtual void SetYAxisLabelFormat([MarshalAs(UnmanagedType.BStr)] string FormatString);

		[DispId(37)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		public extern virtual void LinkRequest();

		[DispId(38)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		public extern virtual void ConnectDde();

		[DispId(39)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		public extern virtual void DisconnectDde();

		[DispId(40)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		public extern virtual int PrintHistoryChart([MarshalAs(UnmanagedType.BStr)] string Caption, short GridArrangement);

		[DispId(41)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		public extern virtual int PrintScreenChart();

		[DispId(47)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		public extern virtual void InternalTest(int ADLINK);

		/// <summary>
		/// -552 is the standard OLE stock AboutBox dispatch ID.
		/// </summary>
		[DispId(-552)]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		public extern virtual void AboutBox();
	}

	/// <summary>
	/// Marked creatable but not as a control, and it declares no event source, so no event provider
	/// is attached to it.
	/// </summary>
	[Guid("1083E7A0-799F-11D5-9E88-0080AD894B72")]
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[ClassInterface(ClassInterfaceType.None)]
	public class DColorMapClass : IDColorMap, DColorMap
	{
		/// <summary>
		/// The getter and setter share DispId 2 and SpecialName, which pairs them as accessors of
		/// one indexed property, UserMark. The setter writes p1 at the given index, and the getter
		/// reads it back.
		/// </summary>
		[DispId(2)]
		[SpecialName]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		public extern virtual void set_UserMark(short index, short p1);

		[DispId(2)]
		[SpecialName]
		[MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
		public extern virtual short get_UserMark(short index);
	}
}
