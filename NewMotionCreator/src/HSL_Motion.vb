''' <summary>
''' Each Declare binds its name to an export of 8102.dll. Where there is no Alias, the VB name is
''' the entry point, so renaming it breaks the binding at the first call.
''' </summary>
Module HSL_Motion

    ''' <summary>
    ''' Every argument below goes to the DLL as a 32-bit Integer or a 64-bit Double, in the order
    ''' listed. The DLL reads arguments by position, so renaming a parameter changes nothing, but
    ''' reordering or retyping one misaligns the call. The Integer each function returns comes
    ''' straight from the DLL.
    ''' </summary>
    Declare Function B_8102_close Lib "8102.dll" () As Integer
    ''' <summary>
    ''' This call takes only an axis number, while others such as get_gpio_input, get_version and
    ''' select_pin23_input take a card number instead. Both are Integer, so passing one where the
    ''' other belongs still compiles.
    ''' </summary>
    Declare Function B_8102_emg_stop Lib "8102.dll" (ByVal AxisNo As Integer) As Integer
    Declare Function B_8102_enable_sd Lib "8102.dll" (ByVal AxisNo As Integer, ByVal sd_enable As Integer) As Integer
    Declare Function B_8102_enable_soft_limit Lib "8102.dll" (ByVal AxisNo As Integer, ByVal Soft_Limit_mode As Integer) As Integer
    ''' <summary>
    ''' ByRef passes the address of the caller's variable, so the DLL writes the reading into it,
    ''' apart from the return value. get_command, get_io_status and the gpio reads fill an Integer,
    ''' while get_position, get_target_pos and get_current_speed fill a Double.
    ''' </summary>
    Declare Function B_8102_get_command Lib "8102.dll" (ByVal AxisNo As Integer, ByRef Cmd As Integer) As Integer
    Declare Function B_8102_get_current_speed Lib "8102.dll" (ByVal AxisNo As Integer, ByRef Speed As Double) As Integer
    Declare Function B_8102_get_gpio_input Lib "8102.dll" (ByVal CardNo As Integer, ByRef DI_Data As Integer) As Integer
    Declare Function B_8102_get_gpio_output Lib "8102.dll" (ByVal CardNo As Integer, ByRef Do_Data As Integer) As Integer
    Declare Function B_8102_get_io_status Lib "8102.dll" (ByVal AxisNo As Integer, ByRef IoSts As Integer) As Integer
    Declare Function B_8102_get_position Lib "8102.dll" (ByVal AxisNo As Integer, ByRef Pos As Double) As Integer
    Declare Function B_8102_get_target_pos Lib "8102.dll" (ByVal AxisNo As Integer, ByRef TargetPos As Double) As Integer
    ''' <summary>
    ''' get_version fills all three ByRef Integers in a single call.
    ''' </summary>
    Declare Function B_8102_get_version Lib "8102.dll" (ByVal CardNo As Integer, ByRef lhv As Integer, ByRef ldv As Integer, ByRef lsv As Integer) As Integer
    ''' <summary>
    ''' CardIdInBit is passed ByRef, so initial can write a value back into the caller's variable,
    ''' while Manual_ID goes in by value. Along with close, this is one of the calls that take no
    ''' axis or card number.
    ''' </summary>
    Declare Function B_8102_initial Lib "8102.dll" (ByRef CardIdInBit As Integer, ByVal Manual_ID As Integer) As Integer
    Declare Function B_8102_int_control Lib "8102.dll" (ByVal AxisNo As Integer, ByVal INT_enable As Integer) As Integer
    Declare Function B_8102_motion_done Lib "8102.dll" (ByVal AxisNo As Integer) As Integer
    Declare Function B_8102_reset_error_counter Lib "8102.dll" (ByVal AxisNo As Integer) As Integer
    ''' <summary>
    ''' reset_target_pos and set_position take their value as a Double, while set_command takes Pos
    ''' as an Integer. A caller holding a Double must convert it before calling set_command.
    ''' </summary>
    Declare Function B_8102_reset_target_pos Lib "8102.dll" (ByVal AxisNo As Integer, ByVal arg2 As Double) As Integer
    Declare Function B_8102_sd_stop Lib "8102.dll" (ByVal AxisNo As Integer, ByVal Single_axis_move_time_dec As Double) As Integer
    ''' <summary>
    ''' set_alm, set_erc and set_inp take two Integers after the axis, set_sd takes three and
    ''' set_home_config takes five. The values pass through as raw Integers, with no range or enum
    ''' check on the VB side.
    ''' </summary>
    Declare Function B_8102_set_alm Lib "8102.dll" (ByVal AxisNo As Integer, ByVal alm_logic As Integer, ByVal alm_mode As Integer) As Integer
    Declare Function B_8102_set_command Lib "8102.dll" (ByVal AxisNo As Integer, ByVal Pos As Integer) As Integer
    Declare Function B_8102_set_erc Lib "8102.dll" (ByVal AxisNo As Integer, ByVal erc_logic As Integer, ByVal ERC_Pulse_Width As Integer) As Integer
    ''' <summary>
    ''' set_fa_speed, set_move_ratio and set_soft_limit take Doubles. set_soft_limit takes the plus
    ''' limit before the negative one, and a call with the two swapped still compiles.
    ''' </summary>
    Declare Function B_8102_set_fa_speed Lib "8102.dll" (ByVal AxisNo As Integer, ByVal FA_Speed As Double) As Integer
    Declare Function B_8102_set_feedback_src Lib "8102.dll" (ByVal AxisNo As Integer, ByVal Feedback_Src As Integer) As Integer
    Declare Function B_8102_set_gpio_int_factor Lib "8102.dll" (ByVal AxisNo As Integer, ByVal int_factor As Integer) As Integer
    Declare Function B_8102_set_home_config Lib "8102.dll" (ByVal AxisNo As Integer, ByVal Home_mode As Integer, ByVal org_logic As Integer, ByVal ez_logic As Integer, ByVal ez_count As Integer, ByVal ERC_Out As Integer) As Integer
    Declare Function B_8102_set_inp Lib "8102.dll" (ByVal AxisNo As Integer, ByVal inp_enable As Integer, ByVal inp_logic As Integer) As Integer
    Declare Function B_8102_set_latch_source Lib "8102.dll" (ByVal AxisNo As Integer, ByVal ltc_src As Integer) As Integer
    Declare Function B_8102_set_limit_logic Lib "8102.dll" (ByVal AxisNo As Integer, ByVal LIMIT_Logic As Integer) As Integer
    Declare Function B_8102_set_limit_mode Lib "8102.dll" (ByVal AxisNo As Integer, ByVal Limit_mode As Integer) As Integer
    Declare Function B_8102_set_ltc_logic Lib "8102.dll" (ByVal AxisNo As Integer, ByVal ltc_logic As Integer) As Integer
    Declare Function B_8102_set_move_ratio Lib "8102.dll" (ByVal AxisNo As Integer, ByVal move_ratio As Double) As Integer
    Declare Function B_8102_set_pcs_logic Lib "8102.dll" (ByVal AxisNo As Integer, ByVal pcs_logic As Integer) As Integer
    Declare Function B_8102_set_pls_iptmode Lib "8102.dll" (ByVal AxisNo As Integer, ByVal PLS_Iptmode As Integer, ByVal PLS_logic As Integer) As Integer
    Declare Function B_8102_set_pls_outmode Lib "8102.dll" (ByVal AxisNo As Integer, ByVal PLS_outmode As Integer) As Integer
    Declare Function B_8102_set_position Lib "8102.dll" (ByVal AxisNo As Integer, ByVal arg2 As Double) As Integer
    ''' <summary>
    ''' The two Integers after the axis are named only arg2 and arg3, so the names give no hint of
    ''' which setting each one carries.
    ''' </summary>
    Declare Function B_8102_set_pulser_iptmode Lib "8102.dll" (ByVal AxisNo As Integer, ByVal arg2 As Integer, ByVal arg3 As Integer) As Integer
    Declare Function B_8102_set_sd Lib "8102.dll" (ByVal AxisNo As Integer, ByVal sd_logic As Integer, ByVal sd_latch As Integer, ByVal sd_mode As Integer) As Integer
    Declare Function B_8102_set_servo Lib "8102.dll" (ByVal AxisNo As Integer, ByVal SVON_logic As Integer) As Integer
    Declare Function B_8102_set_soft_limit Lib "8102.dll" (ByVal AxisNo As Integer, ByVal PLUS_Limit As Double, ByVal NEG_Limit As Double) As Integer
    ''' <summary>
    ''' Each arc move takes a card number, not an axis, then center X and Y, two position values, an
    ''' Integer direction, and the speed and time Doubles. The sa_ and sr_ forms take twelve
    ''' arguments, ending with s_vsacc and s_vsdec. The ta_ and tr_ forms stop after time_dec, with
    ''' ten.
    ''' </summary>
    Declare Function B_8102_start_sa_arc_xy Lib "8102.dll" (ByVal CardNo As Integer, ByVal dblCenterX As Double, ByVal dblCenterY As Double, ByVal Single_axis_move_position_rel As Double, ByVal Single_axis_move_position_rel5 As Double, ByVal srtDIR As Integer, ByVal Single_axis_move_speed_min As Double, ByVal Single_axis_move_speed_max As Double, ByVal Single_axis_move_time_acc As Double, ByVal Single_axis_move_time_dec As Double, ByVal Single_axis_move_s_vsacc As Double, ByVal Single_axis_move_s_vsdec As Double) As Integer
    ''' <summary>
    ''' The straight xy moves take a card number and two position values before the speed and time
    ''' Doubles. The sa_ and sr_ forms take nine arguments, and the ta_ and tr_ forms drop the last
    ''' two, leaving seven.
    ''' </summary>
    Declare Function B_8102_start_sa_move_xy Lib "8102.dll" (ByVal CardNo As Integer, ByVal Single_axis_move_position_rel As Double, ByVal Single_axis_move_position_rel3 As Double, ByVal Single_axis_move_speed_min As Double, ByVal Single_axis_move_speed_max As Double, ByVal Single_axis_move_time_acc As Double, ByVal Single_axis_move_time_dec As Double, ByVal Single_axis_move_s_vsacc As Double, ByVal Single_axis_move_s_vsdec As Double) As Integer
    Declare Function B_8102_start_sr_arc_xy Lib "8102.dll" (ByVal CardNo As Integer, ByVal dblCenterX As Double, ByVal dblCenterY As Double, ByVal Single_axis_move_position_rel As Double, ByVal Single_axis_move_position_rel5 As Double, ByVal srtDIR As Integer, ByVal Single_axis_move_speed_min As Double, ByVal Single_axis_move_speed_max As Double, ByVal Single_axis_move_time_acc As Double, ByVal Single_axis_move_time_dec As Double, ByVal Single_axis_move_s_vsacc As Double, ByVal Single_axis_move_s_vsdec As Double) As Integer
    Declare Function B_8102_start_sr_move_xy Lib "8102.dll" (ByVal CardNo As Integer, ByVal Single_axis_move_position_rel As Double, ByVal Single_axis_move_position_rel3 As Double, ByVal Single_axis_move_speed_min As Double, ByVal Single_axis_move_speed_max As Double, ByVal Single_axis_move_time_acc As Double, ByVal Single_axis_move_time_dec As Double, ByVal Single_axis_move_s_vsacc As Double, ByVal Single_axis_move_s_vsdec As Double) As Integer
    Declare Function B_8102_start_ta_arc_xy Lib "8102.dll" (ByVal CardNo As Integer, ByVal dblCenterX As Double, ByVal dblCenterY As Double, ByVal Single_axis_move_position_rel As Double, ByVal Single_axis_move_position_rel5 As Double, ByVal srtDIR As Integer, ByVal Single_axis_move_speed_min As Double, ByVal Single_axis_move_speed_max As Double, ByVal Single_axis_move_time_acc As Double, ByVal Single_axis_move_time_dec As Double) As Integer
    Declare Function B_8102_start_ta_move_xy Lib "8102.dll" (ByVal CardNo As Integer, ByVal Single_axis_move_position_rel As Double, ByVal Single_axis_move_position_rel3 As Double, ByVal Single_axis_move_speed_min As Double, ByVal Single_axis_move_speed_max As Double, ByVal Single_axis_move_time_acc As Double, ByVal Single_axis_move_time_dec As Double) As Integer
    Declare Function B_8102_start_tr_arc_xy Lib "8102.dll" (ByVal CardNo As Integer, ByVal dblCenterX As Double, ByVal dblCenterY As Double, ByVal Single_axis_move_position_rel As Double, ByVal Single_axis_move_position_rel5 As Double, ByVal srtDIR As Integer, ByVal Single_axis_move_speed_min As Double, ByVal Single_axis_move_speed_max As Double, ByVal Single_axis_move_time_acc As Double, ByVal Single_axis_move_time_dec As Double) As Integer
    Declare Function B_8102_start_tr_move_xy Lib "8102.dll" (ByVal CardNo As Integer, ByVal Single_axis_move_position_rel As Double, ByVal Single_axis_move_position_rel3 As Double, ByVal Single_axis_move_speed_min As Double, ByVal Single_axis_move_speed_max As Double, ByVal Single_axis_move_time_acc As Double, ByVal Single_axis_move_time_dec As Double) As Integer

    ''' <summary>
    ''' disable_soft_limit takes only the axis, whereas enable_soft_limit also takes a mode Integer.
    ''' </summary>
    Declare Function B_8102_disable_soft_limit Lib "8102.dll" (ByVal AxisNo As Integer) As Integer
    ''' <summary>
    ''' home_search takes the same three Doubles as home_move and adds ORGOffset as a fourth.
    ''' </summary>
    Declare Function B_8102_home_move Lib "8102.dll" (ByVal AxisNo As Integer, ByVal svel As Double, ByVal mvel As Double, ByVal Tacc As Double) As Integer
    Declare Function B_8102_home_search Lib "8102.dll" (ByVal AxisNo As Integer, ByVal svel As Double, ByVal mvel As Double, ByVal Tacc As Double, ByVal ORGOffset As Double) As Integer
    Declare Function B_8102_pulser_vmove Lib "8102.dll" (ByVal AxisNo As Integer, ByVal SpeedLimit As Double) As Integer
    ''' <summary>
    ''' select_pin23_input, select_pin57_input and set_gpio_output take a card number.
    ''' set_gpio_output passes Do_Data by value, whereas get_gpio_output receives it ByRef.
    ''' </summary>
    Declare Function B_8102_select_pin23_input Lib "8102.dll" (ByVal CardNo As Integer, ByVal Selection As Integer) As Integer
    Declare Function B_8102_select_pin57_input Lib "8102.dll" (ByVal CardNo As Integer, ByVal Selection As Integer) As Integer
    Declare Function B_8102_set_gpio_output Lib "8102.dll" (ByVal CardNo As Integer, ByVal Do_Data As Integer) As Integer
    ''' <summary>
    ''' sa_move and sr_move take eight arguments, ending with SVacc and SVdec, while ta_move and
    ''' tr_move take six, stopping at Tdec. The second argument is Pos for sa_ and ta_ and Dist for
    ''' sr_ and tr_.
    ''' </summary>
    Declare Function B_8102_start_sa_move Lib "8102.dll" (ByVal AxisNo As Integer, ByVal Pos As Double, ByVal svel As Double, ByVal mvel As Double, ByVal Tacc As Double, ByVal Tdec As Double, ByVal SVacc As Double, ByVal SVdec As Double) As Integer
    Declare Function B_8102_start_sr_move Lib "8102.dll" (ByVal AxisNo As Integer, ByVal Dist As Double, ByVal svel As Double, ByVal mvel As Double, ByVal Tacc As Double, ByVal Tdec As Double, ByVal SVacc As Double, ByVal SVdec As Double) As Integer
    Declare Function B_8102_start_ta_move Lib "8102.dll" (ByVal AxisNo As Integer, ByVal Pos As Double, ByVal svel As Double, ByVal mvel As Double, ByVal Tacc As Double, ByVal Tdec As Double) As Integer
    Declare Function B_8102_start_tr_move Lib "8102.dll" (ByVal AxisNo As Integer, ByVal Dist As Double, ByVal svel As Double, ByVal mvel As Double, ByVal Tacc As Double, ByVal Tdec As Double) As Integer
    ''' <summary>
    ''' sv_move and tv_move take no position or distance. sv_move adds SVacc after Tacc, giving it
    ''' five arguments to tv_move's four.
    ''' </summary>
    Declare Function B_8102_sv_move Lib "8102.dll" (ByVal AxisNo As Integer, ByVal svel As Double, ByVal mvel As Double, ByVal Tacc As Double, ByVal SVacc As Double) As Integer
    Declare Function B_8102_tv_move Lib "8102.dll" (ByVal AxisNo As Integer, ByVal svel As Double, ByVal mvel As Double, ByVal Tacc As Double) As Integer

End Module
