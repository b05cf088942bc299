' Declares public text box fields for a Windows Forms window, each named with a table number, so
' that other code can reach each box directly by name. Each field is WithEvents, so methods can
' attach to a box's events through Handles clauses. Option Strict Off allows implicit narrowing
' conversions and late binding. Text read from these boxes can therefore be assigned to numeric
' variables without an explicit conversion, and it fails only at run time if the text is not a
' number.
Option Strict Off
Option Explicit On
Partial Friend Class DB8152EcamTab58
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' Each field starts as Nothing until a control is assigned to it, and reading Text before then
    ''' raises a NullReferenceException. Because the field is WithEvents, assigning a new TextBox
    ''' moves any Handles-bound handlers from the old box to the new one.
    ''' </summary>
    Public WithEvents Ecam_Table_no77 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no76 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no75 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no74 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no73 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The numbers are not contiguous: this group runs from 56 down to 51, after a group ending at
    ''' 73. Code that builds a name from an index must not assume a field exists for every number in
    ''' a range.
    ''' </summary>
    Public WithEvents Ecam_Table_no56 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no55 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no54 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no53 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no52 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no51 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no34 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no33 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no32 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no31 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no30 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no29 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no12 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no11 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no10 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no9 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no8 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no7 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Declaration order is not numeric order: 128 and 127 follow 7, and each group counts
    ''' downward. A box's position in this list says nothing about its number.
    ''' </summary>
    Public WithEvents Ecam_Table_no128 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no127 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no110 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no109 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no108 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no107 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no106 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no105 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no88 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no87 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no86 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no85 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no84 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no83 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no66 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no65 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no64 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no63 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no62 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no61 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no44 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no43 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no42 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no41 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no40 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no39 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no22 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no21 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no20 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no19 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no18 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no17 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' From here the groups shrink to four or three boxes (126 to 123, 104 to 101, 82 to 79, 60 to
    ''' 58), unlike the six-box groups above.
    ''' </summary>
    Public WithEvents Ecam_Table_no126 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no125 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no124 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no123 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no104 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no103 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no102 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no101 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no82 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no81 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no80 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no79 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no60 As System.Windows.Forms.TextBox
    Public WithEvents Ecam_Table_no59 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The fields are Public, so code holding the form can read or replace them. After a rename,
    ''' early-bound references stop compiling, but late-bound ones fail only at run time.
    ''' </summary>
    Public WithEvents Ecam_Table_no58 As System.Windows.Forms.TextBox
#End Region
End Class
