' Event handlers for display slots 3 and 4 of a four-slot axis form; the slot-4 maximum velocity
' box also redraws the chart range. TextChanged handlers parse their box into shared per-axis
' arrays indexed only by intChoiceAxisNo3 or intChoiceAxisNo4, and refill the box from the array
' when the text is not numeric. The Next_Card and Next_Axis handlers raise para_flag, move the
' slot to a card/axis pair no other slot holds, reload and redisplay, then lower para_flag. Option
' handlers set Repeat_Mode, Curve_Mode and SVON_State, and GO_UP handlers lock controls before
' calling stratmove.
Option Strict Off
Option Explicit On
Partial Friend Class fouraxisoperate34
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Stores slot 4's maximum velocity, then passes the largest of the four slots' stored
	''' velocities to DChartMaxMin.
	''' </summary>
	Private Sub Maximum_Velocity_4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Maximum_Velocity_4.TextChanged
		
        ' Every handler in this form opens with this gate. It acts only while
        ' DefInstance.IsLoaded is True; otherwise it returns before touching any array or
        ' the driver.
        If Not DefInstance.IsLoaded Then Exit Sub

        ' A conversion failure anywhere below, including in any of the other three velocity boxes,
        ' lands at ErrHandler and shows the message.
        On Error GoTo ErrHandler
		
		' para_flag is 1 while a Next_Card or Next_Axis handler reloads, so text changes raised
		' then write nothing and skip the chart update.
		If para_flag = 1 Then GoTo EventExitSub
		
		If IsNumeric(Maximum_Velocity_4.Text) Then
			MP_Max_vel(intChoiceAxisNo4) = CDbl(Maximum_Velocity_4.Text)
		Else 
			' Empty or non-numeric text, such as an empty box, is replaced by the stored value.
			' Setting Text raises this handler again, and that second pass finds numeric text.
			Maximum_Velocity_4.Text = CStr(MP_Max_vel(intChoiceAxisNo4))
		End If
		' The chain picks the first slot whose box is at least as large as the other three, so
		' ties go to the lower slot. Example: boxes 100, 250, 250, 80 fail the slot-1 test, pass
		' the slot-2 test, and MP_Max_vel(intChoiceAxisNo2) is used. Boxes are compared as text
		' but the value passed comes from the array.
		If CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_2.Text) And CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_3.Text) And CDbl(Maximum_Velocity_1.Text) >= CDbl(Maximum_Velocity_4.Text) Then
			Call DChartMaxMin(CDbl(MP_Max_vel(intChoiceAxisNo1)))
		ElseIf CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_1.Text) And CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_3.Text) And CDbl(Maximum_Velocity_2.Text) >= CDbl(Maximum_Velocity_4.Text) Then 
			Call DChartMaxMin(CDbl(MP_Max_vel(intChoiceAxisNo2)))
		ElseIf CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_1.Text) And CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_2.Text) And CDbl(Maximum_Velocity_3.Text) >= CDbl(Maximum_Velocity_4.Text) Then 
            Call DChartMaxMin(CDbl(MP_Max_vel(intChoiceAxisNo3)))
        Else
            ' Reached only when slots 1 to 3 each lose a comparison, so slot 4 holds the strict
            ' maximum.
            Call DChartMaxMin(CDbl(MP_Max_vel(intChoiceAxisNo4)))
        End If
		Exit Sub
ErrHandler: 
		MsgBox("Float Number required ")
EventExitSub: 
		
	End Sub
	
	''' <summary>
	''' Same pattern as the velocity handler but with no chart update: numeric text goes into
	''' MP_Acceleration for slot 3's axis, other text is overwritten by the stored value.
	''' </summary>
	Private Sub T_Acceleration_3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Acceleration_3.TextChanged
		
        If Not DefInstance.IsLoaded Then Exit Sub

        On Error GoTo ErrHandler
		
		' Jumping to EventExitSub leaves without the message box.
		If para_flag = 1 Then GoTo EventExitSub
		
		If IsNumeric(T_Acceleration_3.Text) Then
			MP_Acceleration(intChoiceAxisNo3) = CDbl(T_Acceleration_3.Text)
		Else 
			T_Acceleration_3.Text = CStr(MP_Acceleration(intChoiceAxisNo3))
		End If
		Exit Sub
ErrHandler: 
		MsgBox("Float Number required ")
EventExitSub: 
		
	End Sub
	
	''' <summary>
	''' Slot 4's copy of the acceleration handler, writing to intChoiceAxisNo4's entry.
	''' </summary>
	Private Sub T_Acceleration_4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Acceleration_4.TextChanged
		
        If Not DefInstance.IsLoaded Then Exit Sub

        On Error GoTo ErrHandler
		
		If para_flag = 1 Then GoTo EventExitSub
		
		If IsNumeric(T_Acceleration_4.Text) Then
			MP_Acceleration(intChoiceAxisNo4) = CDbl(T_Acceleration_4.Text)
		Else 
			T_Acceleration_4.Text = CStr(MP_Acceleration(intChoiceAxisNo4))
		End If
		Exit Sub
ErrHandler: 
		MsgBox("Float Number required ")
EventExitSub: 
		
	End Sub
	
	''' <summary>
	''' Deceleration for slot 3's axis, stored in MP_Deceleration with no scaling.
	''' </summary>
	Private Sub T_Deceleration_3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Deceleration_3.TextChanged
		
        If Not DefInstance.IsLoaded Then Exit Sub

        On Error GoTo ErrHandler
		
		If para_flag = 1 Then GoTo EventExitSub
		
		If IsNumeric(T_Deceleration_3.Text) Then
			MP_Deceleration(intChoiceAxisNo3) = CDbl(T_Deceleration_3.Text)
		Else 
			T_Deceleration_3.Text = CStr(MP_Deceleration(intChoiceAxisNo3))
		End If
		Exit Sub
ErrHandler: 
		MsgBox("Float Number required ")
EventExitSub: 
		
	End Sub
	
	''' <summary>
	''' Slot 4's deceleration handler, indexed by intChoiceAxisNo4.
	''' </summary>
	Private Sub T_Deceleration_4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T_Deceleration_4.TextChanged
		
        If Not DefInstance.IsLoaded Then Exit Sub

        On Error GoTo ErrHandler
		
		If para_flag = 1 Then GoTo EventExitSub
		
		If IsNumeric(T_Deceleration_4.Text) Then
			MP_Deceleration(intChoiceAxisNo4) = CDbl(T_Deceleration_4.Text)
		Else 
			T_Deceleration_4.Text = CStr(MP_Deceleration(intChoiceAxisNo4))
		End If
		Exit Sub
ErrHandler: 
		MsgBox("Float Number required ")
EventExitSub: 
		
	End Sub
	
	''' <summary>
	''' Unlike the other boxes, the delay box shows the stored value divided by 1000.
	''' </summary>
	Private Sub Move_Delay_3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Move_Delay_3.TextChanged
		
        If Not DefInstance.IsLoaded Then Exit Sub

        On Error GoTo ErrHandler
		
		If para_flag = 1 Then GoTo EventExitSub
		
		If IsNumeric(Move_Delay_3.Text) Then
			' Typing 0.5 stores 500 in MP_Delay.
			MP_Delay(intChoiceAxisNo3) = CDbl(Move_Delay_3.Text) * 1000
		Else 
			' Restoring divides back, so a stored 500 reappears as 0.5; both directions must keep
			' the same factor.
			Move_Delay_3.Text = CStr(MP_Delay(intChoiceAxisNo3) / 1000)
		End If
		Exit Sub
ErrHandler: 
		MsgBox("Float Number required ")
EventExitSub: 
		
	End Sub
	
	''' <summary>
	''' Slot 4's delay handler with the same factor of 1000 between box and array.
	''' </summary>
	Private Sub Move_Delay_4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Move_Delay_4.TextChanged
		
        If Not DefInstance.IsLoaded Then Exit Sub

        On Error GoTo ErrHandler
		
		If para_flag = 1 Then GoTo EventExitSub
		
		If IsNumeric(Move_Delay_4.Text) Then
			MP_Delay(intChoiceAxisNo4) = CDbl(Move_Delay_4.Text) * 1000
		Else 
			Move_Delay_4.Text = CStr(MP_Delay(intChoiceAxisNo4) / 1000)
		End If
		Exit Sub
ErrHandler: 
		MsgBox("Float Number required ")
EventExitSub: 
		
	End Sub
	
	''' <summary>
	''' Writes OM_Distance for slot 3's axis, with the same numeric check and restore as the other
	''' boxes.
	''' </summary>
	Private Sub Distance3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Distance3.TextChanged
		
        If Not DefInstance.IsLoaded Then Exit Sub

        On Error GoTo ErrHandler
		
		If para_flag = 1 Then GoTo EventExitSub
		
		If IsNumeric(Distance3.Text) Then
			OM_Distance(intChoiceAxisNo3) = CDbl(Distance3.Text)
		Else 
			Distance3.Text = CStr(OM_Distance(intChoiceAxisNo3))
		End If
		Exit Sub
ErrHandler: 
		MsgBox("Float Number required ")
EventExitSub: 
		
	End Sub
	
	''' <summary>
	''' Slot 4's OM_Distance handler.
	''' </summary>
	Private Sub Distance4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Distance4.TextChanged
		
        If Not DefInstance.IsLoaded Then Exit Sub

        On Error GoTo ErrHandler
		
		If para_flag = 1 Then GoTo EventExitSub
		
		If IsNumeric(Distance4.Text) Then
			OM_Distance(intChoiceAxisNo4) = CDbl(Distance4.Text)
		Else 
			Distance4.Text = CStr(OM_Distance(intChoiceAxisNo4))
		End If
		Exit Sub
ErrHandler: 
		MsgBox("Float Number required ")
EventExitSub: 
		
	End Sub
	
	''' <summary>
	''' First position value for slot 3's axis, stored in OM_Position1.
	''' </summary>
	Private Sub Position3_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position3_1.TextChanged
		
        If Not DefInstance.IsLoaded Then Exit Sub

        On Error GoTo ErrHandler
		
		If para_flag = 1 Then GoTo EventExitSub
		
		If IsNumeric(Position3_1.Text) Then
			OM_Position1(intChoiceAxisNo3) = CDbl(Position3_1.Text)
		Else 
			Position3_1.Text = CStr(OM_Position1(intChoiceAxisNo3))
		End If
		Exit Sub
ErrHandler: 
		MsgBox("Float Number required ")
EventExitSub: 
		
	End Sub
	
	''' <summary>
	''' Slot 4's OM_Position1 handler.
	''' </summary>
	Private Sub Position4_1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position4_1.TextChanged
		
        If Not DefInstance.IsLoaded Then Exit Sub

        On Error GoTo ErrHandler
		
		If para_flag = 1 Then GoTo EventExitSub
		
		If IsNumeric(Position4_1.Text) Then
			OM_Position1(intChoiceAxisNo4) = CDbl(Position4_1.Text)
		Else 
			Position4_1.Text = CStr(OM_Position1(intChoiceAxisNo4))
		End If
		Exit Sub
ErrHandler: 
		MsgBox("Float Number required ")
EventExitSub: 
		
	End Sub
	
	''' <summary>
	''' Second position value for slot 3's axis, stored in OM_Position2.
	''' </summary>
	Private Sub Position3_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position3_2.TextChanged
		
        If Not DefInstance.IsLoaded Then Exit Sub

        On Error GoTo ErrHandler
		
		If para_flag = 1 Then GoTo EventExitSub
		
		If IsNumeric(Position3_2.Text) Then
			OM_Position2(intChoiceAxisNo3) = CDbl(Position3_2.Text)
		Else 
			Position3_2.Text = CStr(OM_Position2(intChoiceAxisNo3))
		End If
		Exit Sub
ErrHandler: 
		MsgBox("Float Number required ")
EventExitSub: 
		
	End Sub
	
	''' <summary>
	''' Slot 4's OM_Position2 handler.
	''' </summary>
	Private Sub Position4_2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Position4_2.TextChanged
		
        If Not DefInstance.IsLoaded Then Exit Sub

        On Error GoTo ErrHandler
		
		If para_flag = 1 Then GoTo EventExitSub
		
		If IsNumeric(Position4_2.Text) Then
			OM_Position2(intChoiceAxisNo4) = CDbl(Position4_2.Text)
		Else 
			Position4_2.Text = CStr(OM_Position2(intChoiceAxisNo4))
		End If
		Exit Sub
ErrHandler: 
		MsgBox("Float Number required ")
EventExitSub: 
		
	End Sub
	
	''' <summary>
	''' Writes MP_S_Acceleration for slot 3. The box is disabled while Curve_Mode is 0, but a
	''' programmatic text change still reaches this handler.
	''' </summary>
	Private Sub S_Acceleration_3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Acceleration_3.TextChanged
		
        If Not DefInstance.IsLoaded Then Exit Sub

        On Error GoTo ErrHandler
		
		If para_flag = 1 Then GoTo EventExitSub
		
		If IsNumeric(S_Acceleration_3.Text) Then
			MP_S_Acceleration(intChoiceAxisNo3) = CDbl(S_Acceleration_3.Text)
		Else 
			S_Acceleration_3.Text = CStr(MP_S_Acceleration(intChoiceAxisNo3))
		End If
		Exit Sub
ErrHandler: 
		MsgBox("Float Number required ")
EventExitSub: 
		
	End Sub
	
	''' <summary>
	''' Slot 4's MP_S_Acceleration handler.
	''' </summary>
	Private Sub S_Acceleration_4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Acceleration_4.TextChanged
		
        If Not DefInstance.IsLoaded Then Exit Sub

        On Error GoTo ErrHandler
		
		If para_flag = 1 Then GoTo EventExitSub
		
		If IsNumeric(S_Acceleration_4.Text) Then
			MP_S_Acceleration(intChoiceAxisNo4) = CDbl(S_Acceleration_4.Text)
		Else 
			S_Acceleration_4.Text = CStr(MP_S_Acceleration(intChoiceAxisNo4))
		End If
		Exit Sub
ErrHandler: 
		MsgBox("Float Number required ")
EventExitSub: 
		
	End Sub
	
	''' <summary>
	''' Writes MP_S_Deceleration for slot 3, following the same enable rule as S_Acceleration_3.
	''' </summary>
	Private Sub S_Deceleration_3_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Deceleration_3.TextChanged
		
        If Not DefInstance.IsLoaded Then Exit Sub

        On Error GoTo ErrHandler
		
		If para_flag = 1 Then GoTo EventExitSub
		
		If IsNumeric(S_Deceleration_3.Text) Then
			MP_S_Deceleration(intChoiceAxisNo3) = CDbl(S_Deceleration_3.Text)
		Else 
			S_Deceleration_3.Text = CStr(MP_S_Deceleration(intChoiceAxisNo3))
		End If
		Exit Sub
ErrHandler: 
		MsgBox("Float Number required ")
EventExitSub: 
		
	End Sub
	
	''' <summary>
	''' Slot 4's MP_S_Deceleration handler.
	''' </summary>
	Private Sub S_Deceleration_4_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles S_Deceleration_4.TextChanged
		
        If Not DefInstance.IsLoaded Then Exit Sub

        On Error GoTo ErrHandler
		
		If para_flag = 1 Then GoTo EventExitSub
		
		If IsNumeric(S_Deceleration_4.Text) Then
			MP_S_Deceleration(intChoiceAxisNo4) = CDbl(S_Deceleration_4.Text)
		Else 
			S_Deceleration_4.Text = CStr(MP_S_Deceleration(intChoiceAxisNo4))
		End If
		Exit Sub
ErrHandler: 
		MsgBox("Float Number required ")
EventExitSub: 
		
	End Sub
	
	''' <summary>
	''' CheckedChanged fires for the option losing its check as well as the one gaining it, so each
	''' option handler acts only when its sender is now checked.
	''' </summary>
	Private Sub Repeat_Mode_OFF_3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Repeat_Mode_OFF_3.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
		' eventSender is typed Object; reading Checked relies on late binding, which Option Strict
		' Off permits.
		If eventSender.Checked Then
			Repeat_Mode(intChoiceAxisNo3) = 0
		End If
	End Sub
	
	''' <summary>
	''' Repeat off for slot 4 stores 0.
	''' </summary>
	Private Sub Repeat_Mode_OFF_4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Repeat_Mode_OFF_4.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
		If eventSender.Checked Then
			Repeat_Mode(intChoiceAxisNo4) = 0
		End If
	End Sub
	
	''' <summary>
	''' Repeat on stores 1; together with the OFF handler it keeps Repeat_Mode at 0 or 1.
	''' </summary>
	Private Sub Repeat_Mode_ON_3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Repeat_Mode_ON_3.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
		If eventSender.Checked Then
			Repeat_Mode(intChoiceAxisNo3) = 1
		End If
	End Sub
	
	Private Sub Repeat_Mode_ON_4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Repeat_Mode_ON_4.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
		If eventSender.Checked Then
			Repeat_Mode(intChoiceAxisNo4) = 1
		End If
	End Sub
	
	''' <summary>
	''' Selecting the T curve stores Curve_Mode 0 for slot 3's axis.
	''' </summary>
	Private Sub Vel_T_Curve_3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_T_Curve_3.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventSender.Checked Then
            Curve_Mode(intChoiceAxisNo3) = 0
            ' Curve_Mode 0 disables slot 3's S-acceleration and S-deceleration boxes, and 1
            ' enables them.
            If Curve_Mode(intChoiceAxisNo3) = 0 Then
                S_Deceleration_3.Enabled = False
                S_Acceleration_3.Enabled = False
            Else
                S_Deceleration_3.Enabled = True
                S_Acceleration_3.Enabled = True
            End If
        End If
	End Sub
	
	''' <summary>
	''' Slot 4's T-curve handler stores 0 and disables its two S boxes.
	''' </summary>
	Private Sub Vel_T_Curve_4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_T_Curve_4.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventSender.Checked Then
            Curve_Mode(intChoiceAxisNo4) = 0
            If Curve_Mode(intChoiceAxisNo4) = 0 Then
                S_Deceleration_4.Enabled = False
                S_Acceleration_4.Enabled = False
            Else
                S_Deceleration_4.Enabled = True
                S_Acceleration_4.Enabled = True
            End If
        End If
	End Sub
	
	''' <summary>
	''' Selecting the S curve stores Curve_Mode 1 for slot 3's axis.
	''' </summary>
	Private Sub Vel_S_Curve_3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_S_Curve_3.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventSender.Checked Then
            Curve_Mode(intChoiceAxisNo3) = 1
            ' With the value just set to 1, the S boxes are enabled.
            If Curve_Mode(intChoiceAxisNo3) = 0 Then
                S_Deceleration_3.Enabled = False
                S_Acceleration_3.Enabled = False
            Else
                S_Deceleration_3.Enabled = True
                S_Acceleration_3.Enabled = True
            End If
        End If
	End Sub
	
	''' <summary>
	''' Slot 4's S-curve handler stores 1 and enables its two S boxes.
	''' </summary>
	Private Sub Vel_S_Curve_4_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Vel_S_Curve_4.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventSender.Checked Then
            Curve_Mode(intChoiceAxisNo4) = 1
            If Curve_Mode(intChoiceAxisNo4) = 0 Then
                S_Deceleration_4.Enabled = False
                S_Acceleration_4.Enabled = False
            Else
                S_Deceleration_4.Enabled = True
                S_Acceleration_4.Enabled = True
            End If
        End If
	End Sub
	
	''' <summary>
	''' Option _0 stores and sends 1, and option _1 stores and sends 0.
	''' </summary>
	Private Sub grp_SVON_logic_C_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_SVON_logic_C_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventSender.Checked Then
            SVON_State(intChoiceAxisNo3) = 1
            ' SVON_State is updated before the driver call, so it holds the value sent even if the
            ' call fails.
            Call W_8134_Set_SVON(intChoiceAxisNo3, 1)
        End If
	End Sub
	
	''' <summary>
	''' Slot 4's _0 option sends 1 for intChoiceAxisNo4.
	''' </summary>
	Private Sub grp_SVON_logic_D_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_SVON_logic_D_0.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventSender.Checked Then
            SVON_State(intChoiceAxisNo4) = 1
            Call W_8134_Set_SVON(intChoiceAxisNo4, 1)
        End If
	End Sub
	
	''' <summary>
	''' Slot 3's _1 option stores and sends 0.
	''' </summary>
	Private Sub grp_SVON_logic_C_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_SVON_logic_C_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventSender.Checked Then
            SVON_State(intChoiceAxisNo3) = 0
            Call W_8134_Set_SVON(intChoiceAxisNo3, 0)
        End If
	End Sub
	
	''' <summary>
	''' Slot 4's _1 option stores and sends 0.
	''' </summary>
	Private Sub grp_SVON_logic_D_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles grp_SVON_logic_D_1.CheckedChanged
        If Not DefInstance.IsLoaded Then Exit Sub
        If eventSender.Checked Then
            SVON_State(intChoiceAxisNo4) = 0
            Call W_8134_Set_SVON(intChoiceAxisNo4, 0)
        End If
	End Sub
	
	''' <summary>
	''' Moves slot 3 to the next card, skipping pairs held by slots 1, 2 and 4.
	''' </summary>
	Private Sub Next_Card_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Card_3.Click
		Dim Index As Integer
		
        If Not DefInstance.IsLoaded Then Exit Sub

        ' Holding para_flag at 1 makes every TextChanged handler skip its write during the reload,
        ' so text changes raised then do not alter the arrays.
        para_flag = 1
		intChoiceCardNo = intChoiceCardNo3
		intChoiceAxisNo = intChoiceAxisNo3
		' NextChoiceCardNo is passed only CARDS_PCI_8134_Status, and the loop below re-reads
		' intChoiceCardNo and intChoiceAxisNo after each call, so those shared globals carry the
		' working pair.
		Call NextChoiceCardNo(CARDS_PCI_8134_Status)
		' Three passes, one per other slot. One pass advances at most once, and a clash with a
		' slot checked earlier in the chain is caught on the next pass. Example: if the first
		' advance lands on slot 1's pair, pass 0 advances again; if that lands on slot 2's pair,
		' pass 1 advances once more.
		For Index = 0 To 2
			If intChoiceCardNo1 = intChoiceCardNo And intChoiceAxisNo1 = intChoiceAxisNo Then
				Call NextChoiceCardNo(CARDS_PCI_8134_Status)
			ElseIf intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo Then 
				Call NextChoiceCardNo(CARDS_PCI_8134_Status)
			ElseIf intChoiceCardNo4 = intChoiceCardNo And intChoiceAxisNo4 = intChoiceAxisNo Then 
				Call NextChoiceCardNo(CARDS_PCI_8134_Status)
			End If
		Next Index
		' The slot-3 selection must be updated before ConfigurateData3 and DisplayData run.
		intChoiceCardNo3 = intChoiceCardNo
		intChoiceAxisNo3 = intChoiceAxisNo
		Call ConfigurateData3()
		Call DisplayData()
		' Lowered last so that only edits made after the redisplay reach the arrays.
		para_flag = 0
		
	End Sub
	
	''' <summary>
	''' Slot 4's version of the card step, checking for clashes with slots 1, 2 and 3.
	''' </summary>
	Private Sub Next_Card_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Card_4.Click
		Dim Index As Integer
		
        If Not DefInstance.IsLoaded Then Exit Sub

        para_flag = 1
		intChoiceCardNo = intChoiceCardNo4
		intChoiceAxisNo = intChoiceAxisNo4
		Call NextChoiceCardNo(CARDS_PCI_8134_Status)
		' Same three-pass clash check as slot 3, run against the other three slots' pairs.
		For Index = 0 To 2
			If intChoiceCardNo1 = intChoiceCardNo And intChoiceAxisNo1 = intChoiceAxisNo Then
				Call NextChoiceCardNo(CARDS_PCI_8134_Status)
			ElseIf intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo Then 
				Call NextChoiceCardNo(CARDS_PCI_8134_Status)
			ElseIf intChoiceCardNo3 = intChoiceCardNo And intChoiceAxisNo3 = intChoiceAxisNo Then 
				Call NextChoiceCardNo(CARDS_PCI_8134_Status)
			End If
		Next Index
		intChoiceCardNo4 = intChoiceCardNo
		intChoiceAxisNo4 = intChoiceAxisNo
		Call ConfigurateData4()
		Call DisplayData()
		para_flag = 0
		
	End Sub
	
	''' <summary>
	''' Steps slot 3 to the next axis using NextCoiceAxisNo, with the same para_flag guard and clash
	''' loop as the card step.
	''' </summary>
	Private Sub Next_Axis_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Axis_3.Click
		Dim Index As Integer
		
        If Not DefInstance.IsLoaded Then Exit Sub

        para_flag = 1
		intChoiceCardNo = intChoiceCardNo3
		intChoiceAxisNo = intChoiceAxisNo3
		' Only the step routine differs from Next_Card_3; the write-back and reload order is the
		' same.
		Call NextCoiceAxisNo(CARDS_PCI_8134_Status)
		For Index = 0 To 2
			If intChoiceCardNo1 = intChoiceCardNo And intChoiceAxisNo1 = intChoiceAxisNo Then
				Call NextCoiceAxisNo(CARDS_PCI_8134_Status)
			ElseIf intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo Then 
				Call NextCoiceAxisNo(CARDS_PCI_8134_Status)
			ElseIf intChoiceCardNo4 = intChoiceCardNo And intChoiceAxisNo4 = intChoiceAxisNo Then 
				Call NextCoiceAxisNo(CARDS_PCI_8134_Status)
			End If
		Next Index
		intChoiceCardNo3 = intChoiceCardNo
		intChoiceAxisNo3 = intChoiceAxisNo
		Call ConfigurateData3()
		Call DisplayData()
		para_flag = 0
		
	End Sub
	
	''' <summary>
	''' Slot 4's axis step, checking for clashes with slots 1, 2 and 3 before ConfigurateData4.
	''' </summary>
	Private Sub Next_Axis_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Next_Axis_4.Click
		Dim Index As Integer
		
        If Not DefInstance.IsLoaded Then Exit Sub

        para_flag = 1
		intChoiceCardNo = intChoiceCardNo4
		intChoiceAxisNo = intChoiceAxisNo4
		Call NextCoiceAxisNo(CARDS_PCI_8134_Status)
		For Index = 0 To 2
			If intChoiceCardNo1 = intChoiceCardNo And intChoiceAxisNo1 = intChoiceAxisNo Then
				Call NextCoiceAxisNo(CARDS_PCI_8134_Status)
			ElseIf intChoiceCardNo2 = intChoiceCardNo And intChoiceAxisNo2 = intChoiceAxisNo Then 
				Call NextCoiceAxisNo(CARDS_PCI_8134_Status)
			ElseIf intChoiceCardNo3 = intChoiceCardNo And intChoiceAxisNo3 = intChoiceAxisNo Then 
				Call NextCoiceAxisNo(CARDS_PCI_8134_Status)
			End If
		Next Index
		intChoiceCardNo4 = intChoiceCardNo
		intChoiceAxisNo4 = intChoiceAxisNo
		Call ConfigurateData4()
		Call DisplayData()
		para_flag = 0
		
	End Sub
	
	''' <summary>
	''' Disables slot 3's navigation, Frame10, both of its GO buttons, Save_Config and Close_Renamed
	''' before the move begins, so those controls cannot be used while stratmove runs.
	''' </summary>
	Private Sub cmd_GO_UP_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_UP_3.Click
		
        If Not DefInstance.IsLoaded Then Exit Sub

        Next_Card_3.Enabled = False
		Next_Axis_3.Enabled = False
		Frame10.Enabled = False
		cmd_GO_UP_3.Enabled = False
		cmd_GO_DOWN_3.Enabled = False
		Save_Config.Enabled = False
		Close_Renamed.Enabled = False
		' Slot 3 passes 2 as the first argument; slot 4 passes 3.
		Call stratmove(2, 1)
	End Sub
	
	''' <summary>
	''' Slot 4's start handler locks Frame12 and slot 4's own buttons instead of slot 3's.
	''' </summary>
	Private Sub cmd_GO_UP_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd_GO_UP_4.Click
		
        If Not DefInstance.IsLoaded Then Exit Sub

        Next_Card_4.Enabled = False
		Next_Axis_4.Enabled = False
		Frame12.Enabled = False
		cmd_GO_UP_4.Enabled = False
		cmd_GO_DOWN_4.Enabled = False
		Save_Config.Enabled = False
		Close_Renamed.Enabled = False
		' The second argument is 1 here, as in slot 3's GO_UP handler.
		Call stratmove(3, 1)
	End Sub
End Class
