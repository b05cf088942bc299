/*
 * Declares delegate signatures for an XY graph's mouse-move, mouse-up and ready-state events,
 * marked invisible to COM, and the integer-valued enumerations used to set its options.
 */
namespace DBGRAPHLib {
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    
    
    /// <summary>
    /// Button and Shift are bit
    /// masks of the pressed buttons and modifier keys, and x and y are container pixels.
    /// </summary>
    [ComVisibleAttribute(false)]
    public delegate void _DDXYGraphEvents_MouseMoveEventHandler(short Button, short Shift, [ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int y);
    
    /// <summary>
    /// Takes the same four arguments as the mouse-move handler, with the coordinates tagged by the
    /// same stdole pixel aliases.
    /// </summary>
    [ComVisibleAttribute(false)]
    public delegate void _DDXYGraphEvents_MouseUpEventHandler(short Button, short Shift, [ComAliasNameAttribute("stdole.OLE_XPOS_PIXELS")] int x, [ComAliasNameAttribute("stdole.OLE_YPOS_PIXELS")] int y);
    
    /// <summary>
    /// Takes no arguments, so a handler learns only that the event fired.
    /// </summary>
    [ComVisibleAttribute(false)]
    public delegate void _DDXYGraphEvents_ReadyStateChangeEventHandler();
    
    /// <summary>
    /// Each member has an explicit value, so reordering members leaves the numbers unchanged.
    /// </summary>
    public enum enumInterp {
        
        dbDirectConnect = 0,
        
        dbXY = 1,
        
        dbYX = 2,
    }
    
    /// <summary>
    /// dbNoneFill is zero, so an unset field of this type reads as dbNoneFill.
    /// </summary>
    public enum enumFillBase {
        
        dbNoneFill = 0,
        
        dbToZero = 1,
        
        dbToNegativeInfinity = 2,
        
        dbToPositiveInfinity = 3,
    }
    
    public enum enumPlotMode {
        
        dbOverlaid = 0,
        
        dbStacked = 1,
    }
    
    public enum enumLineStyle {
        
        dbSolid = 0,
        
        dbDash = 1,
        
        dbDot = 2,
    }
    
    /// <summary>
    /// Nine styles numbered 0 through 8, with dbNone as the default value.
    /// </summary>
    public enum enumPointStyle {
        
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
    
    public enum enumSpacing {
        
        dbAuto = 0,
        
        dbDivide = 1,
        
        dbByUnit = 2,
    }
    
    /// <summary>
    /// dbStrip is zero, so default(enumUpdateMode) is dbStrip.
    /// </summary>
    public enum enumUpdateMode {
        
        dbStrip = 0,
        
        dbScope = 1,
        
        dbSweep = 2,
    }
}
