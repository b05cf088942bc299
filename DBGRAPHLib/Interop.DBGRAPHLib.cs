namespace DBGRAPHLib
{
	using System.Runtime.InteropServices;
	
	
	/// <summary>
	/// Delegate declaration.
	/// </summary>
	[ComVisible(false)]
	public delegate void _DDXYGraphEvents_MouseMoveEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
	
	/// <summary>
	/// Delegate declaration.
	/// </summary>
	[ComVisible(false)]
	public delegate void _DDXYGraphEvents_MouseUpEventHandler(short Button, short Shift, [ComAliasName("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasName("stdole.OLE_YPOS_PIXELS")] int y);
	
	/// <summary>
	/// Delegate declaration.
	/// </summary>
	[ComVisible(false)]
	public delegate void _DDXYGraphEvents_ReadyStateChangeEventHandler();
	
	/// <summary>
	/// Enumerator DBGRAPHLib.enumFillBase.
	/// </summary>
	public enum enumFillBase
	{
		
		/// <summary>
		/// Values match the type library numbering, so they must not be renumbered; the control
		/// receives the raw integer.
		/// </summary>
		dbNoneFill = 0,
		
		dbToZero = 1,
		
		dbToNegativeInfinity = 2,
		
		dbToPositiveInfinity = 3,
	}
	
	/// <summary>
	/// Enumerator DBGRAPHLib.enumInterp.
	/// </summary>
	public enum enumInterp
	{
		
		/// <summary>
		/// dbXY and dbYX name the order of axes in each step between points; keep the numeric
		/// values as declared by the control.
		/// </summary>
		dbDirectConnect = 0,
		
		dbXY = 1,
		
		dbYX = 2,
	}
	
	/// <summary>
	/// Enumerator DBGRAPHLib.enumLineStyle.
	/// </summary>
	public enum enumLineStyle
	{
		
		dbSolid = 0,
		
		dbDash = 1,
		
		dbDot = 2,
	}
	
	/// <summary>
	/// Enumerator DBGRAPHLib.enumPlotMode.
	/// </summary>
	public enum enumPlotMode
	{
		
		/// <summary>
		/// Overlaid is the zero default; stacked is 1.
		/// </summary>
		dbOverlaid = 0,
		
		dbStacked = 1,
	}
	
	/// <summary>
	/// Enumerator DBGRAPHLib.enumPointStyle.
	/// </summary>
	public enum enumPointStyle
	{
		
		/// <summary>
		/// Zero means no marker, so an unset point style draws lines only.
		/// </summary>
		dbNone = 0,
		
		dbEmptySquare = 1,
		
		dbSolidSquare = 2,
		
		dbEmptyDiamond = 3,
		
		dbSolidDiamond = 4,
		
		dbEmptyCircle = 5,
		
		dbSolidCircle = 6,
		
		dbX = 7,
		
		dbCross = 8,
	}
	
	/// <summary>
	/// Enumerator DBGRAPHLib.enumSpacing.
	/// </summary>
	public enum enumSpacing
	{
		
		/// <summary>
		/// Auto is zero, so a default field selects automatic axis spacing.
		/// </summary>
		dbAuto = 0,
		
		dbDivide = 1,
		
		dbByUnit = 2,
	}
	
	/// <summary>
	/// Enumerator DBGRAPHLib.enumUpdateMode.
	/// </summary>
	public enum enumUpdateMode
	{
		
		/// <summary>
		/// Strip is value zero, the default an uninitialised field passes to the control.
		/// </summary>
		dbStrip = 0,
		
		dbScope = 1,
		
		dbSweep = 2,
	}
}
