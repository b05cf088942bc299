''' <summary>
''' Each Declare binds its name to an export of 8164.dll. Where there is no Alias, the VB name is
''' the entry point, so renaming it breaks the binding at the first call.
''' </summary>
Module PCI_8164

    ''' <summary>
    ''' Exposes the functions of 8164.dll to the rest of the program as VB Declare statements, one
    ''' per native export, with no logic of its own. Per-axis calls take an AxisNo, while card-level
    ''' and two-axis xy calls take a CardNo. Readings come back through ByRef arguments that the DLL
    ''' writes into, and each function hands the DLL's Integer result straight back to the caller.
    ''' The DLL is loaded on the first call to any of these names, and nothing here enforces an
    ''' order between calls, so any sequence the DLL needs is up to the callers.
    ''' </summary>
    Declare Function B_8164_close Lib "8164.dll" () As Integer
    Declare Function B_8164_emg_stop Lib "8164.dll" (ByVal AxisNo As Integer) As Integer
    Declare Function B_8164_fix_speed_range Lib "8164.dll" (ByVal AxisNo As Integer, ByVal Speed_range As Double) As Integer
    ''' <summary>
    ''' Integer is 32 bits and Double 64 bits in VB.NET, and each width must match the native
    ''' parameter. Changing one to Long or Single shifts every later argument, and the DLL then
    ''' reads the wrong bytes. A ByRef argument passes the address of the caller's storage, so pass
    ''' a variable rather than an expression, or the value written is lost in a temporary.
    ''' </summary>
    Declare Function B_8164_get_base_addr Lib "8164.dll" (ByVal CardNo As Integer, ByRef baseaddr As Integer) As Integer
    ''' <summary>
    ''' The command value comes back as a 32-bit Integer here, while the 8174 declaration returns a
    ''' Double, so code that handles both cards needs a conversion between the two.
    ''' </summary>
    Declare Function B_8164_get_command Lib "8164.dll" (ByVal AxisNo As Integer, ByRef Cmd As Integer) As Integer
    Declare Function B_8164_get_current_speed Lib "8164.dll" (ByVal AxisNo As Integer, ByRef Speed As Double) As Integer
    Declare Function B_8164_get_error_counter Lib "8164.dll" (ByVal AxisNo As Integer, ByRef errCount As Integer) As Integer
    Declare Function B_8164_get_io_status Lib "8164.dll" (ByVal AxisNo As Integer, ByRef IoSts As Integer) As Integer
    Declare Function B_8164_get_irq_channel Lib "8164.dll" (ByVal CardNo As Integer, ByRef baseaddr As Integer) As Integer
    Declare Function B_8164_get_position Lib "8164.dll" (ByVal AxisNo As Integer, ByRef Pos As Double) As Integer
    Declare Function B_8164_get_target_pos Lib "8164.dll" (ByVal AxisNo As Integer, ByRef TargetPos As Double) As Integer
    Declare Function B_8164_home_move Lib "8164.dll" (ByVal AxisNo As Integer, ByVal Single_axis_move_speed_min As Double, ByVal Single_axis_move_speed_max As Double, ByVal Single_axis_move_time_acc As Double) As Integer
    ''' <summary>
    ''' The four Doubles after the axis are matched purely by position, so arg3 and arg5 carry
    ''' whatever the caller places in those slots.
    ''' </summary>
    Declare Function B_8164_home_search Lib "8164.dll" (ByVal AxisNo As Integer, ByVal Single_axis_move_speed_min As Double, ByVal arg3 As Double, ByVal Single_axis_move_time_acc As Double, ByVal arg5 As Double) As Integer
    ''' <summary>
    ''' The card count arrives through the ByRef argument and the status through the return value,
    ''' so a caller needs to keep both the variable and the result.
    ''' </summary>
    Declare Function B_8164_initial Lib "8164.dll" (ByRef TotalCards As Integer) As Integer
    Declare Function B_8164_int_control Lib "8164.dll" (ByVal CardNo As Integer, ByVal arg2 As Integer) As Integer
    ''' <summary>
    ''' Unlike the getters, motion_done has no out argument, so the Integer it returns is the whole
    ''' answer and callers compare that value directly.
    ''' </summary>
    Declare Function B_8164_motion_done Lib "8164.dll" (ByVal AxisNo As Integer) As Integer
    Declare Function B_8164_p_change Lib "8164.dll" (ByVal AxisNo As Integer, ByVal Single_axis_move_position_abs2 As Double) As Integer
    Declare Function B_8164_pulser_vmove Lib "8164.dll" (ByVal AxisNo As Integer, ByVal Single_axis_move_speed_max As Double) As Integer
    Declare Function B_8164_reset_error_counter Lib "8164.dll" (ByVal AxisNo As Integer) As Integer
    Declare Function B_8164_reset_target_pos Lib "8164.dll" (ByVal AxisNo As Integer, ByVal arg2 As Double) As Integer
    Declare Function B_8164_sd_stop Lib "8164.dll" (ByVal AxisNo As Integer, ByVal Single_axis_move_time_dec As Double) As Integer
    ''' <summary>
    ''' The first argument is named arg1 instead of AxisNo but is passed the same way, as a 32-bit
    ''' Integer. The same holds for set_el, set_erc, set_feedback_src, set_inp, set_move_ratio,
    ''' set_pls_iptmode, set_pls_outmode and set_sd.
    ''' </summary>
    Declare Function B_8164_set_alm Lib "8164.dll" (ByVal arg1 As Integer, ByVal alm_logic As Integer, ByVal alm_mode As Integer) As Integer
    ''' <summary>
    ''' The position here is an Integer, matching get_command. With Option Strict off, a Double
    ''' argument is rounded to even by implicit conversion, so 2.5 is sent as 2 and 3.5 as 4. With
    ''' Option Strict on, the call does not compile.
    ''' </summary>
    Declare Function B_8164_set_command Lib "8164.dll" (ByVal AxisNo As Integer, ByVal Pos As Integer) As Integer
    Declare Function B_8164_set_el Lib "8164.dll" (ByVal arg1 As Integer, ByVal el_mode As Integer) As Integer
    Declare Function B_8164_set_erc Lib "8164.dll" (ByVal arg1 As Integer, ByVal erc_logic As Integer, ByVal ERC_time As Integer) As Integer
    Declare Function B_8164_set_feedback_src Lib "8164.dll" (ByVal arg1 As Integer, ByVal Pulse_input_source As Integer) As Integer
    Declare Function B_8164_set_home_config Lib "8164.dll" (ByVal AxisNo As Integer, ByVal home_move_mode As Integer, ByVal org_logic As Integer, ByVal ez_logic As Integer, ByVal ez_count As Integer, ByVal ERC_output As Integer) As Integer
    Declare Function B_8164_set_inp Lib "8164.dll" (ByVal arg1 As Integer, ByVal inp_enable As Integer, ByVal inp_logic As Integer) As Integer
    Declare Function B_8164_set_int_factor Lib "8164.dll" (ByVal AxisNo As Integer, ByVal int_factor As Integer) As Integer
    Declare Function B_8164_set_ltc_logic Lib "8164.dll" (ByVal AxisNo As Integer, ByVal ltc_logic As Integer) As Integer
    Declare Function B_8164_set_move_ratio Lib "8164.dll" (ByVal arg1 As Integer, ByVal move_ratio As Double) As Integer
    Declare Function B_8164_set_pls_iptmode Lib "8164.dll" (ByVal arg1 As Integer, ByVal Pulse_input_mode As Integer, ByVal Pulse_input_logic As Integer) As Integer
    Declare Function B_8164_set_pls_outmode Lib "8164.dll" (ByVal arg1 As Integer, ByVal Pulse_output_mode As Integer) As Integer
    Declare Function B_8164_set_position Lib "8164.dll" (ByVal AxisNo As Integer, ByVal arg2 As Double) As Integer
    Declare Function B_8164_set_pulser_iptmode Lib "8164.dll" (ByVal AxisNo As Integer, ByVal arg2 As Integer, ByVal arg3 As Integer) As Integer
    ''' <summary>
    ''' sd_enable travels in the same call as the logic, latch and mode, whereas the 8174 library
    ''' puts enabling in a function of its own.
    ''' </summary>
    Declare Function B_8164_set_sd Lib "8164.dll" (ByVal arg1 As Integer, ByVal sd_enable As Integer, ByVal sd_logic As Integer, ByVal sd_latch As Integer, ByVal sd_mode As Integer) As Integer
    ''' <summary>
    ''' Both arguments are Integers. A Boolean passed for On_Off converts to -1 for True and 0 for
    ''' False, not 1, and the DLL receives that value as is.
    ''' </summary>
    Declare Function B_8164_set_error_counter_check Lib "8164.dll" (ByVal AxisNo As Integer, ByVal Tolerance As Integer, ByVal On_Off As Integer) As Integer
    Declare Function B_8164_set_servo Lib "8164.dll" (ByVal AxisNo As Integer, ByVal SVON_logic As Integer) As Integer
    ''' <summary>
    ''' Twelve arguments: CardNo, four Doubles, arg6 as the only Integer, then six Doubles. Because
    ''' binding is positional, dropping or reordering one shifts every later value. The ta and tr
    ''' arc forms below stop after arg10, two Doubles shorter.
    ''' </summary>
    Declare Function B_8164_start_sa_arc_xy Lib "8164.dll" (ByVal CardNo As Integer, ByVal dblCenterX As Double, ByVal dblCenterY As Double, ByVal arg4 As Double, ByVal arg5 As Double, ByVal arg6 As Integer, ByVal arg7 As Double, ByVal arg8 As Double, ByVal arg9 As Double, ByVal arg10 As Double, ByVal arg11 As Double, ByVal arg12 As Double) As Integer
    ''' <summary>
    ''' The s variants take two more Doubles than the matching t variants, s_vsacc and s_vsdec,
    ''' which gives eight arguments here against six for start_ta_move. Switching a call between the
    ''' two profiles means adding or removing those trailing values.
    ''' </summary>
    Declare Function B_8164_start_sa_move Lib "8164.dll" (ByVal AxisNo As Integer, ByVal Single_axis_move_position_abs1 As Double, ByVal Single_axis_move_speed_min As Double, ByVal Single_axis_move_speed_max As Double, ByVal Single_axis_move_time_acc As Double, ByVal Single_axis_move_time_dec As Double, ByVal Single_axis_move_s_vsacc As Double, ByVal Single_axis_move_s_vsdec As Double) As Integer
    ''' <summary>
    ''' The xy moves are addressed by CardNo rather than an axis and take two position values, one
    ''' per axis, ahead of the speed and time arguments.
    ''' </summary>
    Declare Function B_8164_start_sa_move_xy Lib "8164.dll" (ByVal CardNo As Integer, ByVal Single_axis_move_position_rel As Double, ByVal Single_axis_move_position_rel3 As Double, ByVal Single_axis_move_speed_min As Double, ByVal Single_axis_move_speed_max As Double, ByVal Single_axis_move_time_acc As Double, ByVal Single_axis_move_time_dec As Double, ByVal Single_axis_move_s_vsacc As Double, ByVal Single_axis_move_s_vsdec As Double) As Integer
    Declare Function B_8164_start_sr_arc_xy Lib "8164.dll" (ByVal CardNo As Integer, ByVal dblCenterX As Double, ByVal dblCenterY As Double, ByVal arg4 As Double, ByVal arg5 As Double, ByVal arg6 As Integer, ByVal arg7 As Double, ByVal arg8 As Double, ByVal arg9 As Double, ByVal arg10 As Double, ByVal arg11 As Double, ByVal arg12 As Double) As Integer
    Declare Function B_8164_start_sr_move Lib "8164.dll" (ByVal AxisNo As Integer, ByVal Single_axis_move_position_rel As Double, ByVal Single_axis_move_speed_min As Double, ByVal Single_axis_move_speed_max As Double, ByVal Single_axis_move_time_acc As Double, ByVal Single_axis_move_time_dec As Double, ByVal Single_axis_move_s_vsacc As Double, ByVal Single_axis_move_s_vsdec As Double) As Integer
    Declare Function B_8164_start_sr_move_xy Lib "8164.dll" (ByVal CardNo As Integer, ByVal Single_axis_move_position_rel As Double, ByVal Single_axis_move_position_rel3 As Double, ByVal Single_axis_move_speed_min As Double, ByVal Single_axis_move_speed_max As Double, ByVal Single_axis_move_time_acc As Double, ByVal Single_axis_move_time_dec As Double, ByVal Single_axis_move_s_vsacc As Double, ByVal Single_axis_move_s_vsdec As Double) As Integer
    Declare Function B_8164_start_ta_arc_xy Lib "8164.dll" (ByVal CardNo As Integer, ByVal dblCenterX As Double, ByVal dblCenterY As Double, ByVal arg4 As Double, ByVal arg5 As Double, ByVal arg6 As Integer, ByVal arg7 As Double, ByVal arg8 As Double, ByVal arg9 As Double, ByVal arg10 As Double) As Integer
    Declare Function B_8164_start_ta_move Lib "8164.dll" (ByVal AxisNo As Integer, ByVal Single_axis_move_position_abs1 As Double, ByVal Single_axis_move_speed_min As Double, ByVal Single_axis_move_speed_max As Double, ByVal Single_axis_move_time_acc As Double, ByVal Single_axis_move_time_dec As Double) As Integer
    Declare Function B_8164_start_ta_move_xy Lib "8164.dll" (ByVal CardNo As Integer, ByVal Single_axis_move_position_rel As Double, ByVal Single_axis_move_position_rel3 As Double, ByVal Single_axis_move_speed_min As Double, ByVal Single_axis_move_speed_max As Double, ByVal Single_axis_move_time_acc As Double, ByVal Single_axis_move_time_dec As Double) As Integer
    Declare Function B_8164_start_tr_arc_xy Lib "8164.dll" (ByVal CardNo As Integer, ByVal dblCenterX As Double, ByVal dblCenterY As Double, ByVal arg4 As Double, ByVal arg5 As Double, ByVal arg6 As Integer, ByVal arg7 As Double, ByVal arg8 As Double, ByVal arg9 As Double, ByVal arg10 As Double) As Integer
    Declare Function B_8164_start_tr_move Lib "8164.dll" (ByVal AxisNo As Integer, ByVal Single_axis_move_position_rel As Double, ByVal Single_axis_move_speed_min As Double, ByVal Single_axis_move_speed_max As Double, ByVal Single_axis_move_time_acc As Double, ByVal Single_axis_move_time_dec As Double) As Integer
    Declare Function B_8164_start_tr_move_xy Lib "8164.dll" (ByVal CardNo As Integer, ByVal Single_axis_move_position_rel As Double, ByVal Single_axis_move_position_rel3 As Double, ByVal Single_axis_move_speed_min As Double, ByVal Single_axis_move_speed_max As Double, ByVal Single_axis_move_time_acc As Double, ByVal Single_axis_move_time_dec As Double) As Integer
    ''' <summary>
    ''' sv_move and tv_move share their first four arguments, sv_move adds s_vsacc as a fifth, and
    ''' neither takes a target position.
    ''' </summary>
    Declare Function B_8164_sv_move Lib "8164.dll" (ByVal AxisNo As Integer, ByVal Single_axis_move_speed_min As Double, ByVal Single_axis_move_speed_max As Double, ByVal Single_axis_move_time_acc As Double, ByVal Single_axis_move_s_vsacc As Double) As Integer
    Declare Function B_8164_tv_move Lib "8164.dll" (ByVal AxisNo As Integer, ByVal Single_axis_move_speed_min As Double, ByVal Single_axis_move_speed_max As Double, ByVal Single_axis_move_time_acc As Double) As Integer
    Declare Function B_8164_unfix_speed_range Lib "8164.dll" (ByVal AxisNo As Integer) As Integer
    Declare Function B_8164_v_change Lib "8164.dll" (ByVal AxisNo As Integer, ByVal Single_axis_move_speed_max As Double, ByVal Single_axis_move_time_acc As Double) As Integer
    ''' <summary>
    ''' The three numbers arrive in the order lhv, lsv, ldv, while 8174's get_version lists lhv,
    ''' ldv, lsv. Code shared between the two receives the second and third values swapped unless it
    ''' follows each order.
    ''' </summary>
    Declare Function B_8164_version_info Lib "8164.dll" (ByVal CardNo As Integer, ByRef lhv As Integer, ByRef lsv As Integer, ByRef ldv As Integer) As Integer

End Module
