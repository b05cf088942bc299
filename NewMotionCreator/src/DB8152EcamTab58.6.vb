' Form that writes one per-axis output setting to the controller through B_8158_set_home_config
' and loads a built-in 120-point master/slave table into the shared per-card arrays of
' DB8152Operate58a. Code reaches one shared instance through DefInstance, which creates it on
' demand. IsLoaded gates the two option handlers: Load sets it true before DisplayData fills the
' controls, and Close clears it, so only events raised before Load or after Close are ignored. All
' edited state lives in module-level arrays indexed by intChoiceAxisNo or intChoiceCardNo, so
' those indexes must be in range for the arrays before any handler runs.
Option Strict Off
Option Explicit On
Partial Friend Class DB8152EcamTab58
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Returns the single shared form, building a new one when none exists or the previous one has
	''' been disposed, so callers can use it again after the window closes.
	''' </summary>
	Public Shared Property DefInstance() As DB8152EcamTab58
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				' The flag stays true only while the constructor runs, so code inside construction
				' can tell it is being built for DefInstance.
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New DB8152EcamTab58()
				m_InitializingDefInstance = False
			End If
			' Assigning to the property name sets the Get result, which is whatever
			' m_vb6FormDefInstance now holds.
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As DB8152EcamTab58)
			' Replaces the shared reference without disposing or closing the form it held.
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	''' <summary>
	''' Shared flag that the option handlers read, through DefInstance, to decide whether to act on
	''' check changes.
	''' </summary>
	Public Property IsLoaded() As Boolean
		Get
			Return m_IsLoaded
		End Get
		Set(ByVal Value As Boolean)
			m_IsLoaded = Value
		End Set
	End Property	
	
	Private Sub Close_Renamed_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles Close_Renamed.Click
        ' Cleared before Close so check-change events raised while the form shuts down leave the
        ' axis settings alone.
        DB8152EcamTab58.DefInstance.IsLoaded = False
        Me.Close()
	End Sub
	
	Private Sub DB8152EcamTab58_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load
		' Set before DisplayData, so check changes made while DisplayData fills the controls do
		' pass the IsLoaded test in the handlers.
		DB8152EcamTab58.DefInstance.IsLoaded = True
        ' para_flag is 1 only for the duration of DisplayData here and is reset to 0 right after,
        ' so code that reads it during that call sees 1.
        para_flag = 1
		Call DisplayData()
		para_flag = 0
	End Sub
	
	Private Sub grp_ERC_output_1_CheckedChanged (ByVal sender As Object, ByVal e As EventArgs)
        ' Ignores events until the shared form has been loaded, which includes those raised while
        ' controls are first created.
        If DB8152EcamTab58.DefInstance.IsLoaded = False Then Exit Sub
		
		' Acts only on the button becoming checked; the matching uncheck event from the other
		' option is skipped, so one click writes the setting once. Sender is late-bound, which
		' Option Strict Off permits.
		If sender.Checked Then
			
			Operate58a.ERC_Out(intChoiceAxisNo) = 1
			' Resends the whole home configuration for the selected axis, passing the stored mode,
			' logic and count values unchanged so that only the output setting differs from
			' before.
			Call B_8158_set_home_config(intChoiceAxisNo, Operate58a.Home_mode(intChoiceAxisNo), Operate58a.org_logic(intChoiceAxisNo), Operate58a.ez_logic(intChoiceAxisNo), Operate58a.ez_count(intChoiceAxisNo), Operate58a.ERC_Out(intChoiceAxisNo))
		End If
		
	End Sub
	
	Private Sub grp_ERC_output_0_CheckedChanged (ByVal sender As Object, ByVal e As EventArgs)
        If DB8152EcamTab58.DefInstance.IsLoaded = False Then Exit Sub
		
		If sender.Checked Then
			
			' Same path as the other option, but stores 0 for the selected axis before resending
			' the full configuration.
			Operate58a.ERC_Out(intChoiceAxisNo) = 0
			Call B_8158_set_home_config(intChoiceAxisNo, Operate58a.Home_mode(intChoiceAxisNo), Operate58a.org_logic(intChoiceAxisNo), Operate58a.ez_logic(intChoiceAxisNo), Operate58a.ez_count(intChoiceAxisNo), Operate58a.ERC_Out(intChoiceAxisNo))
		End If
		
	End Sub
	
	Private Sub DB8152EcamTab58_Closed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Closed
		
	End Sub
	
	Private Sub Btn_Default_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Default.Click
		
		Dim i As Integer
        ' Both arrays have 120 entries, indexes 0 to 119, matching the count written to the card
        ' table below.
        Dim temp_ecam_table_master(0 To 119), temp_ecam_table_slave(0 To 119) As Integer
		
        ' Entry 0 holds 360 while every later entry i holds 3 times i, so entry 1 is 3 and entry
        ' 119 is 357.
        temp_ecam_table_master(0) = 360
        temp_ecam_table_master(1) = 3
        temp_ecam_table_master(2) = 6
        temp_ecam_table_master(3) = 9
        temp_ecam_table_master(4) = 12
        temp_ecam_table_master(5) = 15
        temp_ecam_table_master(6) = 18
        temp_ecam_table_master(7) = 21
        temp_ecam_table_master(8) = 24
        temp_ecam_table_master(9) = 27
        temp_ecam_table_master(10) = 30
        temp_ecam_table_master(11) = 33
        temp_ecam_table_master(12) = 36
        temp_ecam_table_master(13) = 39
        temp_ecam_table_master(14) = 42
        temp_ecam_table_master(15) = 45
        temp_ecam_table_master(16) = 48
        temp_ecam_table_master(17) = 51
        temp_ecam_table_master(18) = 54
        temp_ecam_table_master(19) = 57
        temp_ecam_table_master(20) = 60
        temp_ecam_table_master(21) = 63
        temp_ecam_table_master(22) = 66
        temp_ecam_table_master(23) = 69
        temp_ecam_table_master(24) = 72
        temp_ecam_table_master(25) = 75
        temp_ecam_table_master(26) = 78
        temp_ecam_table_master(27) = 81
        temp_ecam_table_master(28) = 84
        temp_ecam_table_master(29) = 87
        temp_ecam_table_master(30) = 90
        temp_ecam_table_master(31) = 93
        temp_ecam_table_master(32) = 96
        temp_ecam_table_master(33) = 99
        temp_ecam_table_master(34) = 102
        temp_ecam_table_master(35) = 105
        temp_ecam_table_master(36) = 108
        temp_ecam_table_master(37) = 111
        temp_ecam_table_master(38) = 114
        temp_ecam_table_master(39) = 117
        temp_ecam_table_master(40) = 120
        temp_ecam_table_master(41) = 123
        temp_ecam_table_master(42) = 126
        temp_ecam_table_master(43) = 129
        temp_ecam_table_master(44) = 132
        temp_ecam_table_master(45) = 135
        temp_ecam_table_master(46) = 138
        temp_ecam_table_master(47) = 141
        temp_ecam_table_master(48) = 144
        temp_ecam_table_master(49) = 147
        temp_ecam_table_master(50) = 150
        temp_ecam_table_master(51) = 153
        temp_ecam_table_master(52) = 156
        temp_ecam_table_master(53) = 159
        temp_ecam_table_master(54) = 162
        temp_ecam_table_master(55) = 165
        temp_ecam_table_master(56) = 168
        temp_ecam_table_master(57) = 171
        temp_ecam_table_master(58) = 174
        temp_ecam_table_master(59) = 177
        temp_ecam_table_master(60) = 180
        temp_ecam_table_master(61) = 183
        temp_ecam_table_master(62) = 186
        temp_ecam_table_master(63) = 189
        temp_ecam_table_master(64) = 192
        temp_ecam_table_master(65) = 195
        temp_ecam_table_master(66) = 198
        temp_ecam_table_master(67) = 201
        temp_ecam_table_master(68) = 204
        temp_ecam_table_master(69) = 207
        temp_ecam_table_master(70) = 210
        temp_ecam_table_master(71) = 213
        temp_ecam_table_master(72) = 216
        temp_ecam_table_master(73) = 219
        temp_ecam_table_master(74) = 222
        temp_ecam_table_master(75) = 225
        temp_ecam_table_master(76) = 228
        temp_ecam_table_master(77) = 231
        temp_ecam_table_master(78) = 234
        temp_ecam_table_master(79) = 237
        temp_ecam_table_master(80) = 240
        temp_ecam_table_master(81) = 243
        temp_ecam_table_master(82) = 246
        temp_ecam_table_master(83) = 249
        temp_ecam_table_master(84) = 252
        temp_ecam_table_master(85) = 255
        temp_ecam_table_master(86) = 258
        temp_ecam_table_master(87) = 261
        temp_ecam_table_master(88) = 264
        temp_ecam_table_master(89) = 267
        temp_ecam_table_master(90) = 270
        temp_ecam_table_master(91) = 273
        temp_ecam_table_master(92) = 276
        temp_ecam_table_master(93) = 279
        temp_ecam_table_master(94) = 282
        temp_ecam_table_master(95) = 285
        temp_ecam_table_master(96) = 288
        temp_ecam_table_master(97) = 291
        temp_ecam_table_master(98) = 294
        temp_ecam_table_master(99) = 297
        temp_ecam_table_master(100) = 300
        temp_ecam_table_master(101) = 303
        temp_ecam_table_master(102) = 306
        temp_ecam_table_master(103) = 309
        temp_ecam_table_master(104) = 312
        temp_ecam_table_master(105) = 315
        temp_ecam_table_master(106) = 318
        temp_ecam_table_master(107) = 321
        temp_ecam_table_master(108) = 324
        temp_ecam_table_master(109) = 327
        temp_ecam_table_master(110) = 330
        temp_ecam_table_master(111) = 333
        temp_ecam_table_master(112) = 336
        temp_ecam_table_master(113) = 339
        temp_ecam_table_master(114) = 342
        temp_ecam_table_master(115) = 345
        temp_ecam_table_master(116) = 348
        temp_ecam_table_master(117) = 351
        temp_ecam_table_master(118) = 354
        temp_ecam_table_master(119) = 357
		
        ' The slave values start at 50000, rise to 100000 at index 30, fall back to 50000 at index
        ' 60, reach 0 at index 90, and climb to 47383 at index 119; each half is symmetric, for
        ' example indexes 29 and 31 both hold 99931.
        temp_ecam_table_slave(0) = 50000
        temp_ecam_table_slave(1) = 52617
        temp_ecam_table_slave(2) = 55226
        temp_ecam_table_slave(3) = 57822
        temp_ecam_table_slave(4) = 60396
        temp_ecam_table_slave(5) = 62941
        temp_ecam_table_slave(6) = 65451
        temp_ecam_table_slave(7) = 67918
        temp_ecam_table_slave(8) = 70337
        temp_ecam_table_slave(9) = 72700
        temp_ecam_table_slave(10) = 75000
        temp_ecam_table_slave(11) = 77232
        temp_ecam_table_slave(12) = 79389
        temp_ecam_table_slave(13) = 81466
        temp_ecam_table_slave(14) = 83457
        temp_ecam_table_slave(15) = 85355
        temp_ecam_table_slave(16) = 87157
        temp_ecam_table_slave(17) = 88857
        temp_ecam_table_slave(18) = 90451
        temp_ecam_table_slave(19) = 91934
        temp_ecam_table_slave(20) = 93301
        temp_ecam_table_slave(21) = 94550
        temp_ecam_table_slave(22) = 95677
        temp_ecam_table_slave(23) = 96679
        temp_ecam_table_slave(24) = 97553
        temp_ecam_table_slave(25) = 98296
        temp_ecam_table_slave(26) = 98907
        temp_ecam_table_slave(27) = 99384
        temp_ecam_table_slave(28) = 99726
        temp_ecam_table_slave(29) = 99931
        temp_ecam_table_slave(30) = 100000
        temp_ecam_table_slave(31) = 99931
        temp_ecam_table_slave(32) = 99726
        temp_ecam_table_slave(33) = 99384
        temp_ecam_table_slave(34) = 98907
        temp_ecam_table_slave(35) = 98296
        temp_ecam_table_slave(36) = 97553
        temp_ecam_table_slave(37) = 96679
        temp_ecam_table_slave(38) = 95677
        temp_ecam_table_slave(39) = 94550
        temp_ecam_table_slave(40) = 93301
        temp_ecam_table_slave(41) = 91934
        temp_ecam_table_slave(42) = 90451
        temp_ecam_table_slave(43) = 88857
        temp_ecam_table_slave(44) = 87157
        temp_ecam_table_slave(45) = 85355
        temp_ecam_table_slave(46) = 83457
        temp_ecam_table_slave(47) = 81466
        temp_ecam_table_slave(48) = 79389
        temp_ecam_table_slave(49) = 77232
        temp_ecam_table_slave(50) = 75000
        temp_ecam_table_slave(51) = 72700
        temp_ecam_table_slave(52) = 70337
        temp_ecam_table_slave(53) = 67918
        temp_ecam_table_slave(54) = 65451
        temp_ecam_table_slave(55) = 62941
        temp_ecam_table_slave(56) = 60396
        temp_ecam_table_slave(57) = 57822
        temp_ecam_table_slave(58) = 55226
        temp_ecam_table_slave(59) = 52617
        temp_ecam_table_slave(60) = 50000
        temp_ecam_table_slave(61) = 47383
        temp_ecam_table_slave(62) = 44774
        temp_ecam_table_slave(63) = 42178
        temp_ecam_table_slave(64) = 39604
        temp_ecam_table_slave(65) = 37059
        temp_ecam_table_slave(66) = 34549
        temp_ecam_table_slave(67) = 32082
        temp_ecam_table_slave(68) = 29663
        temp_ecam_table_slave(69) = 27300
        temp_ecam_table_slave(70) = 25000
        temp_ecam_table_slave(71) = 22768
        temp_ecam_table_slave(72) = 20611
        temp_ecam_table_slave(73) = 18534
        temp_ecam_table_slave(74) = 16543
        temp_ecam_table_slave(75) = 14645
        temp_ecam_table_slave(76) = 12843
        temp_ecam_table_slave(77) = 11143
        temp_ecam_table_slave(78) = 9549
        temp_ecam_table_slave(79) = 8066
        temp_ecam_table_slave(80) = 6699
        temp_ecam_table_slave(81) = 5450
        temp_ecam_table_slave(82) = 4323
        temp_ecam_table_slave(83) = 3321
        temp_ecam_table_slave(84) = 2447
        temp_ecam_table_slave(85) = 1704
        temp_ecam_table_slave(86) = 1093
        temp_ecam_table_slave(87) = 616
        temp_ecam_table_slave(88) = 274
        temp_ecam_table_slave(89) = 69
        temp_ecam_table_slave(90) = 0
        temp_ecam_table_slave(91) = 69
        temp_ecam_table_slave(92) = 274
        temp_ecam_table_slave(93) = 616
        temp_ecam_table_slave(94) = 1093
        temp_ecam_table_slave(95) = 1704
        temp_ecam_table_slave(96) = 2447
        temp_ecam_table_slave(97) = 3321
        temp_ecam_table_slave(98) = 4323
        temp_ecam_table_slave(99) = 5450
        temp_ecam_table_slave(100) = 6699
        temp_ecam_table_slave(101) = 8066
        temp_ecam_table_slave(102) = 9549
        temp_ecam_table_slave(103) = 11143
        temp_ecam_table_slave(104) = 12843
        temp_ecam_table_slave(105) = 14645
        temp_ecam_table_slave(106) = 16543
        temp_ecam_table_slave(107) = 18534
        temp_ecam_table_slave(108) = 20611
        temp_ecam_table_slave(109) = 22768
        temp_ecam_table_slave(110) = 25000
        temp_ecam_table_slave(111) = 27300
        temp_ecam_table_slave(112) = 29663
        temp_ecam_table_slave(113) = 32082
        temp_ecam_table_slave(114) = 34549
        temp_ecam_table_slave(115) = 37059
        temp_ecam_table_slave(116) = 39604
        temp_ecam_table_slave(117) = 42178
        temp_ecam_table_slave(118) = 44774
        temp_ecam_table_slave(119) = 47383
		
		
		'Active event camming curve
        DB8152Operate58a.DB8152_Ecam_Table_Count(intChoiceCardNo) = 120
        ' Walks 128 slots, not 120, so the per-card table arrays must allow a second index of at
        ' least 127 for this card.
        For i = 0 To 127
            ' With the count just set to 120, slots 0 to 119 take the default points and slots 120
            ' to 127 fall to the Else branch.
            If i < DB8152Operate58a.DB8152_Ecam_Table_Count(intChoiceCardNo) Then
                DB8152Operate58a.DB8152_Ecam_Table_Master(intChoiceCardNo, i) = temp_ecam_table_master(i)
                DB8152Operate58a.DB8152_Ecam_Table_Slave(intChoiceCardNo, i) = temp_ecam_table_slave(i)
            Else
                ' Zeroes the unused tail so no points from an earlier, longer table stay in the
                ' arrays after the count drops to 120.
                DB8152Operate58a.DB8152_Ecam_Table_Master(intChoiceCardNo, i) = 0
                DB8152Operate58a.DB8152_Ecam_Table_Slave(intChoiceCardNo, i) = 0
            End If
        Next i

        ' Refreshes the controls from the arrays just written. para_flag is not set to 1 around
        ' this call, unlike in Load, so it stays 0 while DisplayData runs here.
        Call DisplayData()
	End Sub
End Class
