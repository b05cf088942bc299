Option Strict Off
Option Explicit On

Partial Friend Class Operate74
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' GPIO output: lamp i of DO_B_Set is output bit i of the card (as Operate44's DO_B_Set).
    ''' </summary>
    Private Sub DO_B_Set_ButtonClick(ByVal sender As System.Object, ByVal e As AxBelbeLia._DDBooleanEvents_ButtonClickEvent) Handles DO_B_Set.ButtonClick
        If Not DefInstance.IsLoaded Then Exit Sub
        If e.state <> 0 Then
            Do_Data = Do_Data Or (2 ^ e.buttonNo)
        Else
            Do_Data = Do_Data And Not (2 ^ e.buttonNo)
        End If
        B_8174_set_gpio_output(intChoiceCardNo, Do_Data)
    End Sub
End Class
