' Loads motion settings for each card whose status flag is True from two INI files in the Windows
' folder, and passes them to the card through the B_8102 calls. The first pass reads 8102.ini into
' card-indexed and axis-indexed arrays, where card i owns axes 2*i and 2*i+1. The second pass
' reads 8102MC.ini into more arrays and then, axis by axis, sends the values gathered from both
' files. The passes must run in this order: the 8102MC.ini Home_mode read falls back on the
' 8102.ini value, and no axis is configured until its values from both files are in place. A wait
' cursor is shown throughout, and the previous cursor comes back on return or on an exception.
Partial Friend Class XYInterpolation02
    Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Takes no arguments and returns nothing. Its results are the filled arrays, the settings sent
  ''' to each configured axis, and DesFile left naming 8102MC.ini.
  ''' </summary>
  Public Sub Load_Config02()

    Dim myCursor As Cursor

    ' The current cursor is kept here so it can be put back when loading ends, also when a read
    ' fails.
    myCursor = Cursor
    ' The wait cursor stays up across both file passes and every card call, since the method
    ' returns only after all of them finish.
    Cursor = Cursors.WaitCursor
    ' The Try has a Finally but no Catch. An exception from a read, a conversion or a card call
    ' still reaches the caller, but only after the cursor is put back, and settings already sent
    ' to earlier axes stay sent.
    Try

    ' DesFile is a field, not a local, and this method sets it twice. It starts as WinDir +
    ' "\8102.ini", and after the method returns it names 8102MC.ini in the same folder.
    DesFile = WinDir + "\8102.ini"
    Dim aHeader As String
    Dim keyname As String
    Dim keyvalue As String
    Dim data As String
    Dim i, j As Integer
    Dim len As Long

    ' Each read gets a fresh buffer of null characters, so a short value never shows leftover
    ' characters from the value read just before it into the same variable.
    data = New String(vbNullChar, 255)
    aHeader = "System"
    keyname = "MOTIONCREATOR_Ver"
    keyvalue = "0"
    ' GetPrivateProfileString looks up the key in the named section of the file and copies its
    ' text into data. When the file, section or key is missing, it copies the default "0" instead,
    ' so every setting read this way falls back to 0. Its return value, the number of characters
    ' copied, goes into len.
    len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)

    data = New String(vbNullChar, 255)
    aHeader = "System"
    keyname = "DRVIER_Ver"
    keyvalue = "0"
    len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)

    data = New String(vbNullChar, 255)
    aHeader = "System"
    keyname = "DLL_Ver"
    keyvalue = "0"
    len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)

    'firmware version
    For i = 0 To MAX_CARDS_PCI_8102 - 1
      ' Cards whose status flag is not True are skipped in both passes. Their entries in the card
      ' and axis arrays keep whatever they held before this call, and nothing is sent to them.
      If CARDS_PCI_8102_Status(i) = True Then
        data = New String(vbNullChar, 255)
        ' Card sections are named by the card index, so card 1 reads section "Card1". PIN23 and
        ' PIN57 are stored per card, not per axis.
        aHeader = "Card" + i.ToString
        keyname = "FIRMWARE_Ver"
        keyvalue = "0"
        len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)

        'pin23,pin57
        data = New String(vbNullChar, 255)
        aHeader = "Card" + i.ToString
        keyname = "PIN23"
        keyvalue = "0"
        len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
        ' Each value is copied out of data right after its read, before data gets a new buffer, so
        ' every array entry holds only its own key's text.
        PIN23(i) = data

        data = New String(vbNullChar, 255)
        aHeader = "Card" + i.ToString
        keyname = "PIN57"
        keyvalue = "0"
        len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
        PIN57(i) = data

        ' Each card owns two consecutive axes: card 0 covers axes 0 and 1, and card 3 covers axes
        ' 6 and 7. The axis arrays therefore need at least 2 * MAX_CARDS_PCI_8102 entries.
        For j = 2 * i To 2 * i + 1
          'alm_logic
          data = New String(vbNullChar, 255)
          ' Axis sections use the global axis number j, not the axis's position on its card, so
          ' the second axis of card 1 reads section "Axis3".
          aHeader = "Axis" + j.ToString
          keyname = "ALM_logic"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          alm_logic(j) = data

          'alm_mode
          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "ALM_Mode"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          alm_mode(j) = data

          'inp_enable
          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "INP_Enable"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          inp_enable(j) = data

          'inp_logic
          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "INP_Logic"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          inp_logic(j) = data

          'LIMIT_Logic
          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "LIMIT_Logic"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          LIMIT_Logic(j) = data

          'pcs_logic
          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "PCS_Logic"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          pcs_logic(j) = data

          'ltc_logic
          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "LTC_Logic"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          ltc_logic(j) = data

          'erc_logic
          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "ERC_Logic"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          erc_logic(j) = data

          'ERC_Pulse_Width
          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "ERC_Pulse_Width"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          ERC_Pulse_Width(j) = data

          'PLS_Iptmode
          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "PLS_Iptmode"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          PLS_Iptmode(j) = data

          'PLS_logic
          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "PLS_logic"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          PLS_logic(j) = data

          'PLS_outmode
          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "PLS_outmode"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          PLS_outmode(j) = data

          'move_ratio
          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "Move_Ratio"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          move_ratio(j) = data

          'latch_soruce  Feedback_Src
          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "LTC_Src"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          ltc_src(j) = data

          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "Feedback_Src"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          Feedback_Src(j) = data

          'HOME config
          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "Home_mode"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          ' This value reaches the card only if 8102MC.ini lacks the key. The Home_mode key of
          ' 8102MC.ini is read into the same entry before B_8102_set_home_config is called.
          Home_mode(j) = data

          'Home_tv_Org_logic
          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "ORG_Logic"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          org_logic(j) = data

          'ez_logic
          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "EZ_Logic"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          ez_logic(j) = data

          'ez_count
          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "EZ_Count"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          ez_count(j) = data

          'erc_ctl
          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "ERC_Out"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          ERC_Out(j) = data

          'PLUS_Limit
          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "PLUS_Limit"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          PLUS_Limit(j) = data

          'NEG_Limit
          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "NEG_Limit"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          NEG_Limit(j) = data

          'fa_Speed
          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "FA_Speed"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          FA_Speed(j) = data

          'sd_mode
          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "SD_Mode"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          sd_mode(j) = data

          'sd_logic
          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "SD_Logic"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          sd_logic(j) = data

          'sd_latchj
          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "SD_Latch"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          sd_latch(j) = data

          ' A missing or zero Move_Ratio becomes 1, so the ratio later passed through CDbl to
          ' B_8102_set_move_ratio is never 0. A stored 2 stays 2.
          If move_ratio(j) = 0 Then move_ratio(j) = 1
          ' Speed_range is not read from 8102.ini, so this check acts on the value the array held
          ' before this call. The second pass reads Speed_range from 8102MC.ini and applies the
          ' same 100000 default again.
          If Speed_range(j) = 0 Then Speed_range(j) = 100000
        Next
      End If
    Next

    ' The second file is read only after every card's 8102.ini values are loaded, which is what
    ' lets the Home_mode read below fall back on them.
    DesFile = WinDir + "\8102MC.ini"
    For i = 0 To MAX_CARDS_PCI_8102 - 1
      ' The same status check as in the first pass picks the same cards, so a card gets both its
      ' 8102.ini and its 8102MC.ini values or neither.
      If CARDS_PCI_8102_Status(i) = True Then
        data = New String(vbNullChar, 255)
        aHeader = "Card" + i.ToString
        keyname = "Two_axis_linear_axis_select"  '0409
        keyvalue = "0"
        len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
        ' The two-axis linear and circular move settings are stored by card index i. This method
        ' passes none of them to a card call; they only fill the arrays.
        Two_axis_linear_axis_select(i) = data

        data = New String(vbNullChar, 255)
        aHeader = "Card" + i.ToString
        keyname = "Two_axis_linear_move_profile"  '0409
        keyvalue = "0"
        len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
        Two_axis_linear_move_profile(i) = data

        data = New String(vbNullChar, 255)
        aHeader = "Card" + i.ToString
        keyname = "Two_axis_linear_move_mode"  '0409
        keyvalue = "0"
        len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
        Two_axis_linear_move_mode(i) = data

        data = New String(vbNullChar, 255)
        aHeader = "Card" + i.ToString
        keyname = "Two_axis_linear_move_position1"  '0409
        keyvalue = "0"
        len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
        Two_axis_linear_move_position1(i) = data

        data = New String(vbNullChar, 255)
        aHeader = "Card" + i.ToString
        keyname = "Two_axis_linear_move_position2"  '0409
        keyvalue = "0"
        len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
        Two_axis_linear_move_position2(i) = data

        data = New String(vbNullChar, 255)
        aHeader = "Card" + i.ToString
        keyname = "Two_axis_linear_move_speed_min"  '0409
        keyvalue = "0"
        len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
        Two_axis_linear_move_speed_min(i) = data

        data = New String(vbNullChar, 255)
        aHeader = "Card" + i.ToString
        keyname = "Two_axis_linear_move_speed_max"  '0409
        keyvalue = "0"
        len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
        Two_axis_linear_move_speed_max(i) = data

        data = New String(vbNullChar, 255)
        aHeader = "Card" + i.ToString
        keyname = "Two_axis_linear_move_time_acc"  '0409
        keyvalue = "0"
        len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
        Two_axis_linear_move_time_acc(i) = data

        data = New String(vbNullChar, 255)
        aHeader = "Card" + i.ToString
        keyname = "Two_axis_linear_move_time_dec"  '0409
        keyvalue = "0"
        len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
        Two_axis_linear_move_time_dec(i) = data

        data = New String(vbNullChar, 255)
        aHeader = "Card" + i.ToString
        keyname = "Two_axis_linear_move_s_vsacc"  '0409
        keyvalue = "0"
        len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
        Two_axis_linear_move_s_vsacc(i) = data

        data = New String(vbNullChar, 255)
        aHeader = "Card" + i.ToString
        keyname = "Two_axis_linear_move_s_vsdec"  '0409
        keyvalue = "0"
        len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
        Two_axis_linear_move_s_vsdec(i) = data

        '--------------------------

        data = New String(vbNullChar, 255)
        aHeader = "Card" + i.ToString
        keyname = "Two_axis_circular_axis_select"  '0409
        keyvalue = "0"
        len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
        Two_axis_circular_axis_select(i) = data

        data = New String(vbNullChar, 255)
        aHeader = "Card" + i.ToString
        keyname = "Two_axis_circular_move_profile"  '0409
        keyvalue = "0"
        len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
        Two_axis_circular_move_profile(i) = data

        data = New String(vbNullChar, 255)
        aHeader = "Card" + i.ToString
        keyname = "Two_axis_circular_move_mode"  '0409
        keyvalue = "0"
        len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
        Two_axis_circular_move_mode(i) = data

        data = New String(vbNullChar, 255)
        aHeader = "Card" + i.ToString
        keyname = "Two_axis_circular_move_direction"  '0409
        keyvalue = "0"
        len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
        Two_axis_circular_move_direction(i) = data

        data = New String(vbNullChar, 255)
        aHeader = "Card" + i.ToString
        keyname = "Two_axis_circular_move_end_pos1"  '0409
        keyvalue = "0"
        len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
        Two_axis_circular_move_end_pos1(i) = data

        data = New String(vbNullChar, 255)
        aHeader = "Card" + i.ToString
        keyname = "Two_axis_circular_move_end_pos2"  '0409
        keyvalue = "0"
        len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
        Two_axis_circular_move_end_pos2(i) = data

        data = New String(vbNullChar, 255)
        aHeader = "Card" + i.ToString
        keyname = "Two_axis_circular_move_center_pos1"  '0409
        keyvalue = "0"
        len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
        Two_axis_circular_move_center_pos1(i) = data

        data = New String(vbNullChar, 255)
        aHeader = "Card" + i.ToString
        keyname = "Two_axis_circular_move_center_pos2"  '0409
        keyvalue = "0"
        len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
        Two_axis_circular_move_center_pos2(i) = data

        data = New String(vbNullChar, 255)
        aHeader = "Card" + i.ToString
        keyname = "Two_axis_circular_move_speed_min"  '0409
        keyvalue = "0"
        len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
        Two_axis_circular_move_speed_min(i) = data

        data = New String(vbNullChar, 255)
        aHeader = "Card" + i.ToString
        keyname = "Two_axis_circular_move_speed_max"  '0409
        keyvalue = "0"
        len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
        Two_axis_circular_move_speed_max(i) = data

        data = New String(vbNullChar, 255)
        aHeader = "Card" + i.ToString
        keyname = "Two_axis_circular_move_time_acc"  '0409
        keyvalue = "0"
        len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
        Two_axis_circular_move_time_acc(i) = data

        data = New String(vbNullChar, 255)
        aHeader = "Card" + i.ToString
        keyname = "Two_axis_circular_move_time_dec"  '0409
        keyvalue = "0"
        len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
        Two_axis_circular_move_time_dec(i) = data

        data = New String(vbNullChar, 255)
        aHeader = "Card" + i.ToString
        keyname = "Two_axis_circular_move_s_vsacc"  '0409
        keyvalue = "0"
        len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
        Two_axis_circular_move_s_vsacc(i) = data

        data = New String(vbNullChar, 255)
        aHeader = "Card" + i.ToString
        keyname = "Two_axis_circular_move_s_vsdec"  '0409
        keyvalue = "0"
        len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
        Two_axis_circular_move_s_vsdec(i) = data

        ' The axis pairs match the first pass, 2 * i and 2 * i + 1. Unlike the first pass, this
        ' loop sends each axis's settings right after reading its last key, so axis 2*i is fully
        ' configured before the keys of axis 2*i+1 are read.
        For j = 2 * i To 2 * i + 1
          'int_factor
          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "int_factor"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          ' int_factor takes effect only through the B_8102_set_gpio_int_factor call at the end of
          ' this axis's iteration.
          int_factor(j) = data

          'soft_limit_enable
          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "Soft_Limit_enable"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          ' Soft_Limit_enable only decides whether the enable call below is made. The limit
          ' positions themselves come from PLUS_Limit and NEG_Limit in 8102.ini.
          Soft_Limit_enable(j) = data
          'soft_limit_mode
          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "Soft_Limit_mode"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          Soft_Limit_mode(j) = data

          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "sd_enable"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          sd_enable(j) = data

          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "Speed_range"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          Speed_range(j) = data
          ' Unlike in the first pass, this check runs on the value just read. A missing key, read
          ' as "0", leaves the axis with a Speed_range of 100000, and no card call in this method
          ' uses it.
          If Speed_range(j) = 0 Then Speed_range(j) = 100000

          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "Fix_speed_flag"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          Fix_speed_flag(j) = data

          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "Single_axis_move_profile"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          ' The single axis move and manual pulser settings are stored per axis j, but this method
          ' sends none of them to the card.
          Single_axis_move_profile(j) = data

          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "Single_axis_move_mode"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          Single_axis_move_mode(j) = data

          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "Single_axis_move_repeat_mode"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          Single_axis_move_repeat_mode(j) = data

          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "Single_axis_move_position_abs1"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          Single_axis_move_position_abs1(j) = data

          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "Single_axis_move_position_abs2"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          Single_axis_move_position_abs2(j) = data

          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "Single_axis_move_position_rel"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          Single_axis_move_position_rel(j) = data

          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "Single_axis_move_speed_min"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          Single_axis_move_speed_min(j) = data

          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "Single_axis_move_speed_max"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          Single_axis_move_speed_max(j) = data

          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "Single_axis_move_time_acc"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          Single_axis_move_time_acc(j) = data

          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "Single_axis_move_time_dec"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          Single_axis_move_time_dec(j) = data

          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "Single_axis_move_s_vsacc"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          Single_axis_move_s_vsacc(j) = data

          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "Single_axis_move_s_vsdec"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          Single_axis_move_s_vsdec(j) = data

          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "Single_axis_move_delay"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          Single_axis_move_delay(j) = data

          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "Manual_Pulser_move_input_mode"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          Manual_Pulser_move_input_mode(j) = data

          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "Manual_Pulser_move_input_inverse"
          keyvalue = "0"
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          Manual_Pulser_move_input_inverse(j) = data

          data = New String(vbNullChar, 255)
          aHeader = "Axis" + j.ToString
          keyname = "Home_mode"
          ' The default handed to the API is the Home_mode already loaded from 8102.ini, turned
          ' into text with CStr because keyvalue is a String. For example, if 8102.ini gives 3 and
          ' 8102MC.ini lacks the key, the entry stays 3.
          keyvalue = CStr(Home_mode(j))
          len = GetPrivateProfileString(aHeader, keyname, keyvalue, data, 256, DesFile)
          ' This read overrides the Home_mode taken from 8102.ini, so this file, where it has the
          ' key, decides the homing mode that is sent to the card.
          Home_mode(j) = data
          '==================================================================

          B_8102_set_limit_logic(j, LIMIT_Logic(j))
          ' Together with the limit logic call just above, these calls send the axis settings
          ' gathered from both files, in a fixed order, each keyed by the global axis number j.
          B_8102_set_pcs_logic(j, pcs_logic(j))
          B_8102_set_ltc_logic(j, ltc_logic(j))
          B_8102_set_inp(j, inp_enable(j), inp_logic(j))
          B_8102_set_erc(j, erc_logic(j), ERC_Pulse_Width(j))
          B_8102_set_alm(j, alm_logic(j), alm_mode(j))
          B_8102_set_pls_iptmode(j, PLS_Iptmode(j), PLS_logic(j))
          B_8102_set_pls_outmode(j, PLS_outmode(j))
          ' CDbl turns the stored value into a Double. If it holds text that is not a number, CDbl
          ' throws InvalidCastException; this stops the load at this axis, leaves later axes
          ' unconfigured, and the Finally still restores the cursor.
          B_8102_set_move_ratio(j, CDbl(move_ratio(j)))
          B_8102_set_latch_source(j, ltc_src(j))
          B_8102_set_feedback_src(j, Feedback_Src(j))
          ' The home configuration mixes both files. Home_mode may come from either, while
          ' ORG_Logic, EZ_Logic, EZ_Count and ERC_Out come only from 8102.ini.
          B_8102_set_home_config(j, Home_mode(j), org_logic(j), ez_logic(j), ez_count(j), ERC_Out(j))
          ' PLUS_Limit and NEG_Limit are converted with CDbl like the move ratio. They are sent
          ' whether or not soft limits are enabled below.
          B_8102_set_soft_limit(j, CDbl(PLUS_Limit(j)), CDbl(NEG_Limit(j)))
          B_8102_set_fa_speed(j, CDbl(FA_Speed(j)))
          B_8102_set_sd(j, sd_logic(j), sd_latch(j), sd_mode(j))

          ' Only a flag equal to 1 enables the soft limit, using the mode read from 8102MC.ini. A
          ' flag of 0, 2 or any other value makes no call here, so nothing in this method turns
          ' soft limits off.
          If Soft_Limit_enable(j) = 1 Then
            B_8102_enable_soft_limit(j, Soft_Limit_mode(j))
          End If
          ' Unlike the soft limit call, this call is made for every axis with the sd_enable value
          ' as read, so a missing key sends 0.
          B_8102_enable_sd(j, sd_enable(j))
          ' SVON_logic is not read from either file in this method; the value already in the array
          ' when the method was called is sent.
          B_8102_set_servo(j, SVON_logic(j))
          B_8102_set_gpio_int_factor(j, int_factor(j))

        Next
        ' The interrupt flag is stored at index 2 * i, the card's first axis, and set to 1
        ' whatever the files contain, but it is passed along with the card index i. For card 2,
        ' this stores 1 in INT_enable(4) and calls B_8102_int_control(2, 1).
        INT_enable(2 * i) = 1
        B_8102_int_control(i, INT_enable(2 * i))
      End If

    Next

    Finally
    ' This runs whether the load finished or threw, so the cursor saved before the wait cursor was
    ' shown is always put back.
    Cursor = myCursor
    End Try

  End Sub

End Class
