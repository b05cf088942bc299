' Adds two public TextBox fields, for X and Y values, to the TwoDMotion02 form.
Option Strict Off
Option Explicit On

Partial Friend Class TwoDMotion02
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' WithEvents lets Handles clauses bind methods to these boxes' events.
    ''' </summary>
    Public WithEvents labPos_Center_X As System.Windows.Forms.TextBox
    Public WithEvents labPos_Center_Y As System.Windows.Forms.TextBox
End Class
