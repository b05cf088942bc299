''' <summary>
''' Each Declare binds its name to an export of 8174.dll. Where there is no Alias, the VB name is
''' the entry point, so renaming it breaks the binding at the first call.
''' </summary>
Module PCI_8174

    ''' <summary>
    ''' Exposes the functions of 8174.dll as VB Declare statements, one per export, with no logic of
    ''' their own. Per-axis calls take an AxisNo, while card-level, gpio and two-axis xy calls take
    ''' a CardNo. Readings come back through ByRef arguments, and each function returns the DLL's
    ''' Integer result unchanged. The set overlaps 8164.dll but is not interchangeable with it:
    ''' commands are Doubles, some settings are split into separate enable and configure calls, and
    ''' argument counts and orders differ in places. The DLL is loaded on the first call, and no
    ''' call order is enforced here.
    ''' </summary>
    Declare Function B_8174_close Lib "8174.dll" () As Integer
    Declare Function B_8174_emg_stop Lib "8174.dll" (ByVal AxisNo As Integer) As Integer
    Declare Function B_8174_enable_sd Lib "8174.dll" (ByVal AxisNo As Integer, ByVal sd_enable As Integer) As Integer
    Declare Function B_8174_enable_soft_limit Lib "8174.dll" (ByVal AxisNo As Integer, ByVal Soft_Limit_mode As Integer) As Integer
    ''' <summary>
    ''' The command value is a Double here, matching set_command below, so pass a Double variable
    ''' for the DLL to write into.
    ''' </summary>
    Declare Function B_8174_get_command Lib "8174.dll" (ByVal AxisNo As Integer, ByRef Cmd As Double) As Integer
    Declare Function B_8174_get_current_speed Lib "8174.dll" (ByVal AxisNo As Integer, ByRef Speed As Double) As Integer
    ''' <summary>
    ''' The result is card-level, not per axis, and arrives as one 32-bit Integer that the caller
    ''' decodes.
    ''' </summary>
    Declare Function B_8174_get_gpio_input Lib "8174.dll" (ByVal CardNo As Integer, ByRef DI_Data As Integer) As Integer
    Declare Function B_8174_get_io_status Lib "8174.dll" (ByVal AxisNo As Integer, ByRef IoSts As Integer) As Integer
    Declare Function B_8174_get_position Lib "8174.dll" (ByVal AxisNo As Integer, ByRef Pos As Double) As Integer
    Declare Function B_8174_get_target_pos Lib "8174.dll" (ByVal AxisNo As Integer, ByRef TargetPos As Double) As Integer
    ''' <summary>
    ''' The second and third arguments receive ldv and then lsv, the reverse of 8164's version_info,
    ''' and because binding is positional the variables must be passed in this order.
    ''' </summary>
    Declare Function B_8174_get_version Lib "8174.dll" (ByVal CardNo As Integer, ByRef lhv As Integer, ByRef ldv As Integer, ByRef lsv As Integer) As Integer
    Declare Function B_8174_home_move Lib "8174.dll" (ByVal AxisNo As Integer, ByVal Single_axis_move_speed_min As Double, ByVal Single_axis_move_speed_max As Double, ByVal Single_axis_move_time_acc As Double) As Integer
    Declare Function B_8174_home_search Lib "8174.dll" (ByVal AxisNo As Integer, ByVal Single_axis_move_speed_min As Double, ByVal arg3 As Double, ByVal Single_axis_move_time_acc As Double, ByVal arg5 As Double) As Integer
    ''' <summary>
    ''' The DLL writes into CardIdInBit through its address and takes two ByVal Integers after it,
    ''' whereas the 8164 initial takes only the ByRef count.
    ''' </summary>
    Declare Function B_8174_initial Lib "8174.dll" (ByRef CardIdInBit As Integer, ByVal arg2 As Integer, ByVal type_of_cards As Integer) As Integer
    Declare Function B_8174_motion_done Lib "8174.dll" (ByVal AxisNo As Integer) As Integer
    Declare Function B_8174_pulser_vmove Lib "8174.dll" (ByVal AxisNo As Integer, ByVal Single_axis_move_speed_max As Double) As Integer
    Declare Function B_8174_reset_error_counter Lib "8174.dll" (ByVal AxisNo As Integer) As Integer
    Declare Function B_8174_reset_target_pos Lib "8174.dll" (ByVal AxisNo As Integer, ByVal arg2 As Double) As Integer
    Declare Function B_8174_sd_stop Lib "8174.dll" (ByVal AxisNo As Integer, ByVal Single_axis_move_time_dec As Double) As Integer
    Declare Function B_8174_set_alm Lib "8174.dll" (ByVal AxisNo As Integer, ByVal alm_logic As Integer, ByVal alm_mode As Integer) As Integer
    Declare Function B_8174_set_command Lib "8174.dll" (ByVal AxisNo As Integer, ByVal arg2 As Double) As Integer
    ''' <summary>
    ''' This version takes four arguments against three on 8164 and adds erc_mode after the pulse
    ''' width.
    ''' </summary>
    Declare Function B_8174_set_erc Lib "8174.dll" (ByVal AxisNo As Integer, ByVal erc_logic As Integer, ByVal ERC_Pulse_Width As Integer, ByVal erc_mode As Integer) As Integer
    Declare Function B_8174_set_fa_speed Lib "8174.dll" (ByVal AxisNo As Integer, ByVal FA_Speed As Double) As Integer
    Declare Function B_8174_set_feedback_src Lib "8174.dll" (ByVal AxisNo As Integer, ByVal Feedback_Src As Integer) As Integer
    ''' <summary>
    ''' This is the only declaration here that takes both a CardNo and an AxisNo, in that order
    ''' ahead of the pin and logic values.
    ''' </summary>
    Declare Function B_8174_set_gpio_input_function Lib "8174.dll" (ByVal CardNo As Integer, ByVal AxisNo As Integer, ByVal PIN23 As Integer, ByVal gpio_logic As Integer) As Integer
    Declare Function B_8174_set_home_config Lib "8174.dll" (ByVal AxisNo As Integer, ByVal Home_mode As Integer, ByVal org_logic As Integer, ByVal ez_logic As Integer, ByVal ez_count As Integer, ByVal ERC_Out As Integer) As Integer
    Declare Function B_8174_set_inp Lib "8174.dll" (ByVal AxisNo As Integer, ByVal inp_enable As Integer, ByVal inp_logic As Integer) As Integer
    Declare Function B_8174_set_latch_source Lib "8174.dll" (ByVal AxisNo As Integer, ByVal ltc_src As Integer) As Integer
    ''' <summary>
    ''' Limit logic and limit mode are set by two separate calls here, while 8164 offers set_el with
    ''' a mode alone.
    ''' </summary>
    Declare Function B_8174_set_limit_logic Lib "8174.dll" (ByVal AxisNo As Integer, ByVal LIMIT_Logic As Integer) As Integer
    Declare Function B_8174_set_limit_mode Lib "8174.dll" (ByVal AxisNo As Integer, ByVal Limit_mode As Integer) As Integer
    Declare Function B_8174_set_ltc_logic Lib "8174.dll" (ByVal AxisNo As Integer, ByVal ltc_logic As Integer) As Integer
    Declare Function B_8174_set_move_ratio Lib "8174.dll" (ByVal AxisNo As Integer, ByVal move_ratio As Double) As Integer
    Declare Function B_8174_set_pcs_logic Lib "8174.dll" (ByVal AxisNo As Integer, ByVal pcs_logic As Integer) As Integer
    Declare Function B_8174_set_pls_iptmode Lib "8174.dll" (ByVal AxisNo As Integer, ByVal PLS_Iptmode As Integer, ByVal PLS_logic As Integer) As Integer
    Declare Function B_8174_set_pls_outmode Lib "8174.dll" (ByVal AxisNo As Integer, ByVal PLS_outmode As Integer) As Integer
    Declare Function B_8174_set_position Lib "8174.dll" (ByVal AxisNo As Integer, ByVal arg2 As Double) As Integer
    ''' <summary>
    ''' Enabling is done by enable_sd above, so this call takes only logic, latch and mode, one
    ''' argument fewer than 8164's set_sd.
    ''' </summary>
    Declare Function B_8174_set_sd Lib "8174.dll" (ByVal AxisNo As Integer, ByVal sd_logic As Integer, ByVal sd_latch As Integer, ByVal sd_mode As Integer) As Integer
    Declare Function B_8174_set_servo Lib "8174.dll" (ByVal AxisNo As Integer, ByVal SVON_logic As Integer) As Integer
    ''' <summary>
    ''' The positive limit comes before the negative one. Both are Doubles, so swapping them
    ''' compiles without complaint and sends the values reversed.
    ''' </summary>
    Declare Function B_8174_set_soft_limit Lib "8174.dll" (ByVal AxisNo As Integer, ByVal PLUS_Limit As Double, ByVal NEG_Limit As Double) As Integer
    ''' <summary>
    ''' The s forms carry two extra Doubles, s_vsacc and s_vsdec, which gives eight arguments
    ''' against six for start_ta_move and start_tr_move.
    ''' </summary>
    Declare Function B_8174_start_sa_move Lib "8174.dll" (ByVal AxisNo As Integer, ByVal Single_axis_move_position_abs1 As Double, ByVal Single_axis_move_speed_min As Double, ByVal Single_axis_move_speed_max As Double, ByVal Single_axis_move_time_acc As Double, ByVal Single_axis_move_time_dec As Double, ByVal Single_axis_move_s_vsacc As Double, ByVal Single_axis_move_s_vsdec As Double) As Integer
    Declare Function B_8174_start_sr_move Lib "8174.dll" (ByVal AxisNo As Integer, ByVal Single_axis_move_position_rel As Double, ByVal Single_axis_move_speed_min As Double, ByVal Single_axis_move_speed_max As Double, ByVal Single_axis_move_time_acc As Double, ByVal Single_axis_move_time_dec As Double, ByVal Single_axis_move_s_vsacc As Double, ByVal Single_axis_move_s_vsdec As Double) As Integer
    Declare Function B_8174_start_ta_move Lib "8174.dll" (ByVal AxisNo As Integer, ByVal Single_axis_move_position_abs1 As Double, ByVal Single_axis_move_speed_min As Double, ByVal Single_axis_move_speed_max As Double, ByVal Single_axis_move_time_acc As Double, ByVal Single_axis_move_time_dec As Double) As Integer
    Declare Function B_8174_start_tr_move Lib "8174.dll" (ByVal AxisNo As Integer, ByVal Single_axis_move_position_rel As Double, ByVal Single_axis_move_speed_min As Double, ByVal Single_axis_move_speed_max As Double, ByVal Single_axis_move_time_acc As Double, ByVal Single_axis_move_time_dec As Double) As Integer
    Declare Function B_8174_sv_move Lib "8174.dll" (ByVal AxisNo As Integer, ByVal Single_axis_move_speed_min As Double, ByVal Single_axis_move_speed_max As Double, ByVal Single_axis_move_time_acc As Double, ByVal Single_axis_move_s_vsacc As Double) As Integer
    Declare Function B_8174_tv_move Lib "8174.dll" (ByVal AxisNo As Integer, ByVal Single_axis_move_speed_min As Double, ByVal Single_axis_move_speed_max As Double, ByVal Single_axis_move_time_acc As Double) As Integer
    ' Called by the family-74 handlers.
    Declare Function B_8174_set_gpio_output Lib "8174.dll" (ByVal CardNo As Integer, ByVal Do_Data As Integer) As Integer
    ''' <summary>
    ''' Both mode arguments are Integers. A Boolean passed for Inverse converts to -1 for True, not
    ''' 1.
    ''' </summary>
    Declare Function B_8174_set_pulser_iptmode Lib "8174.dll" (ByVal AxisNo As Integer, ByVal InputMode As Integer, ByVal Inverse As Integer) As Integer
    Declare Function B_8174_disable_soft_limit Lib "8174.dll" (ByVal AxisNo As Integer) As Integer
    ''' <summary>
    ''' The relative xy forms take distances and the absolute ones take positions, each followed by
    ''' start and maximum velocity and the two times. The s forms append SVacc and SVdec, giving
    ''' nine arguments against seven.
    ''' </summary>
    Declare Function B_8174_start_tr_move_xy Lib "8174.dll" (ByVal CardNo As Integer, ByVal DistX As Double, ByVal DistY As Double, ByVal StrVel As Double, ByVal MaxVel As Double, ByVal Tacc As Double, ByVal Tdec As Double) As Integer
    Declare Function B_8174_start_ta_move_xy Lib "8174.dll" (ByVal CardNo As Integer, ByVal PosX As Double, ByVal PosY As Double, ByVal StrVel As Double, ByVal MaxVel As Double, ByVal Tacc As Double, ByVal Tdec As Double) As Integer
    Declare Function B_8174_start_sr_move_xy Lib "8174.dll" (ByVal CardNo As Integer, ByVal DistX As Double, ByVal DistY As Double, ByVal StrVel As Double, ByVal MaxVel As Double, ByVal Tacc As Double, ByVal Tdec As Double, ByVal SVacc As Double, ByVal SVdec As Double) As Integer
    Declare Function B_8174_start_sa_move_xy Lib "8174.dll" (ByVal CardNo As Integer, ByVal PosX As Double, ByVal PosY As Double, ByVal StrVel As Double, ByVal MaxVel As Double, ByVal Tacc As Double, ByVal Tdec As Double, ByVal SVacc As Double, ByVal SVdec As Double) As Integer
    ''' <summary>
    ''' The relative arcs take centre and end offsets, while the absolute arcs take Cx, Cy, Ex and
    ''' Ey. CW_CCW is the only Integer and sits sixth, between the coordinate Doubles and the speed
    ''' Doubles.
    ''' </summary>
    Declare Function B_8174_start_tr_arc_xy Lib "8174.dll" (ByVal CardNo As Integer, ByVal OffsetCx As Double, ByVal OffsetCy As Double, ByVal OffsetEx As Double, ByVal OffsetEy As Double, ByVal CW_CCW As Integer, ByVal StrVel As Double, ByVal MaxVel As Double, ByVal Tacc As Double, ByVal Tdec As Double) As Integer
    Declare Function B_8174_start_ta_arc_xy Lib "8174.dll" (ByVal CardNo As Integer, ByVal Cx As Double, ByVal Cy As Double, ByVal Ex As Double, ByVal Ey As Double, ByVal CW_CCW As Integer, ByVal StrVel As Double, ByVal MaxVel As Double, ByVal Tacc As Double, ByVal Tdec As Double) As Integer
    ''' <summary>
    ''' The s arcs add SVacc and SVdec after Tdec, twelve arguments in all against ten for the t
    ''' arcs.
    ''' </summary>
    Declare Function B_8174_start_sr_arc_xy Lib "8174.dll" (ByVal CardNo As Integer, ByVal OffsetCx As Double, ByVal OffsetCy As Double, ByVal OffsetEx As Double, ByVal OffsetEy As Double, ByVal CW_CCW As Integer, ByVal StrVel As Double, ByVal MaxVel As Double, ByVal Tacc As Double, ByVal Tdec As Double, ByVal SVacc As Double, ByVal SVdec As Double) As Integer
    Declare Function B_8174_start_sa_arc_xy Lib "8174.dll" (ByVal CardNo As Integer, ByVal Cx As Double, ByVal Cy As Double, ByVal Ex As Double, ByVal Ey As Double, ByVal CW_CCW As Integer, ByVal StrVel As Double, ByVal MaxVel As Double, ByVal Tacc As Double, ByVal Tdec As Double, ByVal SVacc As Double, ByVal SVdec As Double) As Integer

End Module
