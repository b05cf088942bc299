/*
 * Declares ten enumerations of display and behaviour options: link mode, direction, border, index
 * direction, control mode, pointer style, spacing, fill style, label type and back style, each
 * numbered explicitly from zero.
 */
namespace BelbeLia {
    /// <summary>
    /// Casting an integer to these enums maps by these fixed numbers, so renumbering changes what
    /// stored integers mean.
    /// </summary>
    public enum enumLinkMode
    {
        
        /// <summary>
        /// Zero is the default, so an unassigned field of this type reads as db_None.
        /// </summary>
        db_None = 0,
        
        db_Automatic = 1,
        
        db_Manual = 2,
        
        db_Notify = 3,
    }
    
    public enum enumDirection
    {
        
        dbHorizonal = 0,
        
        dbVertical = 1,
    }
    
    public enum enumBorder
    {
        
        dbNone = 0,
        
        dbFlat = 1,
        
        dbInset = 2,
        
        dbRaised = 3,
        
        dbStandard = 4,
    }
    
    public enum enumIndexDir
    {
        
        dbFromRightBootom = 0,
        
        dbFromLeftTop = 1,
    }
    
    public enum enumCtrlMode
    {
        
        dbIndicator = 0,
        
        dbControl = 1,
    }
    
    public enum enumPointerStyle
    {
        
        dbThin = 0,
        
        db3D = 1,
        
        dbNoneStyle = 2,
    }
    
    public enum enumSpacing
    {
        
        dbAuto = 0,
        
        dbDivide = 1,
        
        dbByUnit = 2,
    }
    
    public enum enumFillStyle
    {
        
        /// <summary>
        /// An unassigned fill style defaults to this zero member.
        /// </summary>
        dbNoneFill = 0,
        
        dbFillToMaximum = 1,
        
        dbFillToMinimum = 2,
        
        dbFillToValueGreater = 3,
        
        dbFillToValueLess = 4,
    }
    
    public enum enumLabelType
    {
        
        dbName = 0,
        
        dbValue = 1,
    }
    
    public enum enumBackStyle
    {
        
        /// <summary>
        /// Transparent is zero, so it is the default back style.
        /// </summary>
        Transparent = 0,
        
        Opaque = 1,
    }
}
