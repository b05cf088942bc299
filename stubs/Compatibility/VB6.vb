' Stand-in for Microsoft.VisualBasic.Compatibility, which is not to be had here. The program calls
' only VB6.Format; it hands on to Microsoft.VisualBasic.Strings.Format.
Namespace Microsoft.VisualBasic.Compatibility
    Public Module VB6
        Public Function Format(ByVal Expression As Object, Optional ByVal Style As String = "") As String
            Return Microsoft.VisualBasic.Strings.Format(Expression, Style)
        End Function
    End Module
End Namespace
