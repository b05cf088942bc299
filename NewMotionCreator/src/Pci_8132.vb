''' <summary>
''' Each Declare binds its name to an export of 8132.dll. Where there is no Alias, the VB name is
''' the entry point, so renaming it breaks the binding at the first call.
''' </summary>
Module Pci_8132

    ''' <summary>
    ''' Every argument is passed ByVal, so the DLL gets copies of the axis number and the four
    ''' Doubles, and only the Integer result comes back to the caller.
    ''' </summary>
    Declare Function B_8132_a_move Lib "8132.dll" (ByVal AxisNo As Integer, ByVal OM_Position1 As Double, ByVal MP_Start_vel As Double, ByVal MP_Max_vel As Double, ByVal MP_Acceleration As Double) As Integer
    ''' <summary>
    ''' The card queries below take CardNo, but this close call's single argument is declared as
    ''' AxisNo.
    ''' </summary>
    Declare Function B_8132_Close Lib "8132.dll" (ByVal AxisNo As Integer) As Integer
    ''' <summary>
    ''' ByRef passes the address of each caller variable, so the DLL writes straight into baseaddr
    ''' and baseaddr2. VB.NET Integer is 32 bits wide.
    ''' </summary>
    Declare Function B_8132_Get_Base_Addr Lib "8132.dll" (ByVal CardNo As Integer, ByRef baseaddr As Integer, ByRef baseaddr2 As Integer) As Integer
    ''' <summary>
    ''' Reads the value that B_8132_set_command writes. B_8132_get_position and B_8132_set_position
    ''' handle a separate value.
    ''' </summary>
    Declare Function B_8132_get_command Lib "8132.dll" (ByVal AxisNo As Integer, ByRef Cmd As Double) As Integer
    Declare Function B_8132_get_current_speed Lib "8132.dll" (ByVal AxisNo As Integer, ByRef Speed As Double) As Integer
    Declare Function B_8132_get_io_status Lib "8132.dll" (ByVal AxisNo As Integer, ByRef IoSts As Integer) As Integer
    Declare Function B_8132_Get_IRQ_Channel Lib "8132.dll" (ByVal CardNo As Integer, ByRef irqlevel As Integer) As Integer
    Declare Function B_8132_get_position Lib "8132.dll" (ByVal AxisNo As Integer, ByRef Pos As Double) As Integer
    ''' <summary>
    ''' Reports the card count through TotalCards. Only Get_Base_Addr, Get_IRQ_Channel and
    ''' version_info take a CardNo; every other declaration in this module takes AxisNo.
    ''' </summary>
    Declare Function B_8132_InitialA Lib "8132.dll" (ByRef TotalCards As Integer) As Integer
    ''' <summary>
    ''' Returns its answer as the function result, because there is no ByRef output to read.
    ''' </summary>
    Declare Function B_8132_motion_done Lib "8132.dll" (ByVal AxisNo As Integer) As Integer
    Declare Function B_8132_r_move Lib "8132.dll" (ByVal AxisNo As Integer, ByVal arg2 As Double, ByVal MP_Start_vel As Double, ByVal MP_Max_vel As Double, ByVal arg5 As Double) As Integer
    ''' <summary>
    ''' Has the same shape as B_8132_r_move plus one extra Double, arg6, so a call site that
    ''' switches between them must supply that argument.
    ''' </summary>
    Declare Function B_8132_rs_move Lib "8132.dll" (ByVal AxisNo As Integer, ByVal arg2 As Double, ByVal MP_Start_vel As Double, ByVal MP_Max_vel As Double, ByVal arg5 As Double, ByVal arg6 As Double) As Integer
    ''' <summary>
    ''' Has the same six-parameter list as B_8132_rs_move, except that the second argument is named
    ''' OM_Position1 rather than arg2.
    ''' </summary>
    Declare Function B_8132_s_move Lib "8132.dll" (ByVal AxisNo As Integer, ByVal OM_Position1 As Double, ByVal MP_Start_vel As Double, ByVal MP_Max_vel As Double, ByVal arg5 As Double, ByVal arg6 As Double) As Integer
    Declare Function B_8132_set_alm_logic Lib "8132.dll" (ByVal AxisNo As Integer, ByVal ALM_logic_320 As Integer, ByVal ALM_mode_320 As Integer) As Integer
    Declare Function B_8132_set_cnt_src Lib "8132.dll" (ByVal AxisNo As Integer, ByVal CNT_src_320 As Integer) As Integer
    Declare Function B_8132_set_command Lib "8132.dll" (ByVal AxisNo As Integer, ByVal arg2 As Double) As Integer
    Declare Function B_8132_set_home_config Lib "8132.dll" (ByVal AxisNo As Integer, ByVal HOME_mode_320 As Integer, ByVal ORG_logic_320 As Integer, ByVal ORG_Latch_320 As Integer, ByVal EZ_logic_320 As Integer) As Integer
    Declare Function B_8132_set_inp_logic Lib "8132.dll" (ByVal AxisNo As Integer, ByVal INP_logic_320 As Integer, ByVal INP_Enable_320 As Integer) As Integer
    Declare Function B_8132_set_int_factor Lib "8132.dll" (ByVal AxisNo As Integer, ByVal INT_factor_320 As Integer) As Integer
    Declare Function B_8132_set_manu_iptmode Lib "8132.dll" (ByVal AxisNo As Integer, ByVal MANU_iptmode_320 As Integer, ByVal arg3 As Integer) As Integer
    ''' <summary>
    ''' Takes a Double where most of the neighbouring configuration setters take Integer codes.
    ''' </summary>
    Declare Function B_8132_set_move_ratio Lib "8132.dll" (ByVal AxisNo As Integer, ByVal SCALING_factor_ratio_320 As Double) As Integer
    Declare Function B_8132_set_pls_iptmode Lib "8132.dll" (ByVal AxisNo As Integer, ByVal PLS_iptmode_320 As Integer) As Integer
    Declare Function B_8132_set_pls_outmode Lib "8132.dll" (ByVal AxisNo As Integer, ByVal PLS_outmode_320 As Integer) As Integer
    Declare Function B_8132_set_position Lib "8132.dll" (ByVal AxisNo As Integer, ByVal arg2 As Double) As Integer
    ''' <summary>
    ''' Takes three Integers after AxisNo, and the middle one is named arg3.
    ''' </summary>
    Declare Function B_8132_set_sd_logic Lib "8132.dll" (ByVal AxisNo As Integer, ByVal SD_logic_320 As Integer, ByVal arg3 As Integer, ByVal SD_Enable_320 As Integer) As Integer
    Declare Function B_8132_Set_SVON Lib "8132.dll" (ByVal AxisNo As Integer, ByVal arg2 As Integer) As Integer
    ''' <summary>
    ''' Each start_ declaration from here to start_tas_move has the same parameter types, in the
    ''' same order, as the form without the prefix: a_move, r_move, rs_move, s_move, t_move, ta_move
    ''' and tas_move.
    ''' </summary>
    Declare Function B_8132_start_a_move Lib "8132.dll" (ByVal AxisNo As Integer, ByVal OM_Position1 As Double, ByVal MP_Start_vel As Double, ByVal MP_Max_vel As Double, ByVal arg5 As Double) As Integer
    Declare Function B_8132_start_r_move Lib "8132.dll" (ByVal AxisNo As Integer, ByVal arg2 As Double, ByVal MP_Start_vel As Double, ByVal MP_Max_vel As Double, ByVal arg5 As Double) As Integer
    Declare Function B_8132_start_rs_move Lib "8132.dll" (ByVal AxisNo As Integer, ByVal arg2 As Double, ByVal MP_Start_vel As Double, ByVal MP_Max_vel As Double, ByVal arg5 As Double, ByVal arg6 As Double) As Integer
    Declare Function B_8132_start_s_move Lib "8132.dll" (ByVal AxisNo As Integer, ByVal OM_Position1 As Double, ByVal MP_Start_vel As Double, ByVal MP_Max_vel As Double, ByVal arg5 As Double, ByVal arg6 As Double) As Integer
    ''' <summary>
    ''' Carries two trailing Doubles, MP_Acceleration and MP_Deceleration, where start_r_move
    ''' carries a single arg5.
    ''' </summary>
    Declare Function B_8132_start_t_move Lib "8132.dll" (ByVal AxisNo As Integer, ByVal arg2 As Double, ByVal MP_Start_vel As Double, ByVal MP_Max_vel As Double, ByVal MP_Acceleration As Double, ByVal MP_Deceleration As Double) As Integer
    Declare Function B_8132_start_ta_move Lib "8132.dll" (ByVal AxisNo As Integer, ByVal OM_Position1 As Double, ByVal MP_Start_vel As Double, ByVal MP_Max_vel As Double, ByVal arg5 As Double, ByVal arg6 As Double) As Integer
    ''' <summary>
    ''' Takes eight arguments in this order, all ByVal: AxisNo, OM_Position1, the two velocities,
    ''' and four more Doubles, arg5 to arg8.
    ''' </summary>
    Declare Function B_8132_start_tas_move Lib "8132.dll" (ByVal AxisNo As Integer, ByVal OM_Position1 As Double, ByVal MP_Start_vel As Double, ByVal MP_Max_vel As Double, ByVal arg5 As Double, ByVal arg6 As Double, ByVal arg7 As Double, ByVal arg8 As Double) As Integer
    Declare Function B_8132_t_move Lib "8132.dll" (ByVal AxisNo As Integer, ByVal arg2 As Double, ByVal MP_Start_vel As Double, ByVal MP_Max_vel As Double, ByVal MP_Acceleration As Double, ByVal MP_Deceleration As Double) As Integer
    Declare Function B_8132_ta_move Lib "8132.dll" (ByVal AxisNo As Integer, ByVal OM_Position1 As Double, ByVal MP_Start_vel As Double, ByVal MP_Max_vel As Double, ByVal arg5 As Double, ByVal arg6 As Double) As Integer
    Declare Function B_8132_tas_move Lib "8132.dll" (ByVal AxisNo As Integer, ByVal OM_Position1 As Double, ByVal MP_Start_vel As Double, ByVal MP_Max_vel As Double, ByVal arg5 As Double, ByVal arg6 As Double, ByVal arg7 As Double, ByVal arg8 As Double) As Integer
    ''' <summary>
    ''' Takes one Double after AxisNo and no velocity arguments.
    ''' </summary>
    Declare Function B_8132_v_stop Lib "8132.dll" (ByVal AxisNo As Integer, ByVal arg2 As Double) As Integer
    ''' <summary>
    ''' All three outputs are ByRef Integer, 32 bits each in VB.NET. version_info in Pci_8134
    ''' declares two of its outputs as Long instead.
    ''' </summary>
    Declare Function B_8132_version_info Lib "8132.dll" (ByVal CardNo As Integer, ByRef lhv As Integer, ByRef lsv As Integer, ByRef ldv As Integer) As Integer

    ' Called by Operate32 (continuous, pulser and home moves, fix / unfix speed).
    Declare Function B_8132_v_move Lib "8132.dll" (ByVal AxisNo As Integer, ByVal str_vel As Double, ByVal max_vel As Double, ByVal Tacc As Double) As Integer
    ''' <summary>
    ''' Has the same four-argument signature as B_8132_v_move just above.
    ''' </summary>
    Declare Function B_8132_home_move Lib "8132.dll" (ByVal AxisNo As Integer, ByVal str_vel As Double, ByVal max_vel As Double, ByVal Tacc As Double) As Integer
    ''' <summary>
    ''' Only max_vel is passed, with no start velocity or Tacc.
    ''' </summary>
    Declare Function B_8132_manu_move Lib "8132.dll" (ByVal AxisNo As Integer, ByVal max_vel As Double) As Integer
    Declare Function B_8132_fix_max_speed Lib "8132.dll" (ByVal AxisNo As Integer, ByVal max_vel As Double) As Integer
    ''' <summary>
    ''' Takes an Integer arg2 besides AxisNo, so it is not a one-argument call like unfix_max_speed
    ''' in Pci_8134.
    ''' </summary>
    Declare Function B_8132_unfix_speed_range Lib "8132.dll" (ByVal AxisNo As Integer, ByVal arg2 As Integer) As Integer

End Module
