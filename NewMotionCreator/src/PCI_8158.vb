''' <summary>
''' Each Declare binds its name to an export of 8158.dll. Where there is no Alias, the VB name is
''' the entry point, so renaming it breaks the binding at the first call.
''' </summary>
Module PCI_8158

    ' DB-8152 e-cam table: 128 entries, passed whole to B_8158_db52_build_ecam_table.
    Public Structure table128_58
        ''' <summary>
        ''' The fields are 32-bit Integers in declaration order, because a VB Structure is
        ''' sequential by default, so tabledata1 is the first entry at offset zero and each later
        ''' field follows four bytes on.
        ''' </summary>
        Public tabledata1 As Integer
        Public tabledata2 As Integer
        Public tabledata3 As Integer
        Public tabledata4 As Integer
        Public tabledata5 As Integer
        Public tabledata6 As Integer
        Public tabledata7 As Integer
        Public tabledata8 As Integer
        Public tabledata9 As Integer
        Public tabledata10 As Integer
        Public tabledata11 As Integer
        Public tabledata12 As Integer
        Public tabledata13 As Integer
        Public tabledata14 As Integer
        Public tabledata15 As Integer
        Public tabledata16 As Integer
        Public tabledata17 As Integer
        Public tabledata18 As Integer
        Public tabledata19 As Integer
        Public tabledata20 As Integer
        Public tabledata21 As Integer
        Public tabledata22 As Integer
        Public tabledata23 As Integer
        Public tabledata24 As Integer
        Public tabledata25 As Integer
        Public tabledata26 As Integer
        Public tabledata27 As Integer
        Public tabledata28 As Integer
        Public tabledata29 As Integer
        Public tabledata30 As Integer
        Public tabledata31 As Integer
        Public tabledata32 As Integer
        Public tabledata33 As Integer
        Public tabledata34 As Integer
        Public tabledata35 As Integer
        Public tabledata36 As Integer
        Public tabledata37 As Integer
        Public tabledata38 As Integer
        Public tabledata39 As Integer
        Public tabledata40 As Integer
        Public tabledata41 As Integer
        Public tabledata42 As Integer
        Public tabledata43 As Integer
        Public tabledata44 As Integer
        Public tabledata45 As Integer
        Public tabledata46 As Integer
        Public tabledata47 As Integer
        Public tabledata48 As Integer
        Public tabledata49 As Integer
        Public tabledata50 As Integer
        Public tabledata51 As Integer
        Public tabledata52 As Integer
        Public tabledata53 As Integer
        Public tabledata54 As Integer
        Public tabledata55 As Integer
        Public tabledata56 As Integer
        Public tabledata57 As Integer
        Public tabledata58 As Integer
        Public tabledata59 As Integer
        Public tabledata60 As Integer
        Public tabledata61 As Integer
        Public tabledata62 As Integer
        Public tabledata63 As Integer
        Public tabledata64 As Integer
        Public tabledata65 As Integer
        Public tabledata66 As Integer
        Public tabledata67 As Integer
        Public tabledata68 As Integer
        Public tabledata69 As Integer
        Public tabledata70 As Integer
        Public tabledata71 As Integer
        Public tabledata72 As Integer
        Public tabledata73 As Integer
        Public tabledata74 As Integer
        Public tabledata75 As Integer
        Public tabledata76 As Integer
        Public tabledata77 As Integer
        Public tabledata78 As Integer
        Public tabledata79 As Integer
        Public tabledata80 As Integer
        Public tabledata81 As Integer
        Public tabledata82 As Integer
        Public tabledata83 As Integer
        Public tabledata84 As Integer
        Public tabledata85 As Integer
        Public tabledata86 As Integer
        Public tabledata87 As Integer
        Public tabledata88 As Integer
        Public tabledata89 As Integer
        Public tabledata90 As Integer
        Public tabledata91 As Integer
        Public tabledata92 As Integer
        Public tabledata93 As Integer
        Public tabledata94 As Integer
        Public tabledata95 As Integer
        Public tabledata96 As Integer
        Public tabledata97 As Integer
        Public tabledata98 As Integer
        Public tabledata99 As Integer
        Public tabledata100 As Integer
        Public tabledata101 As Integer
        Public tabledata102 As Integer
        Public tabledata103 As Integer
        Public tabledata104 As Integer
        Public tabledata105 As Integer
        Public tabledata106 As Integer
        Public tabledata107 As Integer
        Public tabledata108 As Integer
        Public tabledata109 As Integer
        Public tabledata110 As Integer
        Public tabledata111 As Integer
        Public tabledata112 As Integer
        Public tabledata113 As Integer
        Public tabledata114 As Integer
        Public tabledata115 As Integer
        Public tabledata116 As Integer
        Public tabledata117 As Integer
        Public tabledata118 As Integer
        Public tabledata119 As Integer
        Public tabledata120 As Integer
        Public tabledata121 As Integer
        Public tabledata122 As Integer
        Public tabledata123 As Integer
        Public tabledata124 As Integer
        Public tabledata125 As Integer
        Public tabledata126 As Integer
        Public tabledata127 As Integer
        ''' <summary>
        ''' tabledata128 closes a 512-byte block (128 × 4); any added, removed or reordered field
        ''' shifts the offsets the DLL reads through the ByRef pointer, so the shape must stay as it
        ''' is.
        ''' </summary>
        Public tabledata128 As Integer
    End Structure

    ''' <summary>
    ''' Takes no arguments and acts on the library as a whole, unlike B_8158_db52_close; if 8158.dll
    ''' cannot be found, the first call to any Declare here throws DllNotFoundException.
    ''' </summary>
    Declare Function B_8158_close Lib "8158.dll" () As Integer
    ''' <summary>
    ''' TableMaster and TableSlave go ByRef, so the DLL receives a pointer to each caller-owned
    ''' table128_58; arg1 and arg4 are plain Integers by value in the first and last positions.
    ''' </summary>
    Declare Function B_8158_db52_build_ecam_table Lib "8158.dll" (ByVal arg1 As Integer, ByRef TableMaster As table128_58, ByRef TableSlave As table128_58, ByVal arg4 As Integer) As Integer
    Declare Function B_8158_db52_close Lib "8158.dll" (ByVal CardNo As Integer) As Integer
    Declare Function B_8158_db52_emg_stop Lib "8158.dll" (ByVal CardNo As Integer) As Integer
    Declare Function B_8158_db52_get_command Lib "8158.dll" (ByVal CardNo As Integer, ByRef Cmd As Integer) As Integer
    Declare Function B_8158_db52_get_io_status Lib "8158.dll" (ByVal CardNo As Integer, ByRef IoSts As Integer) As Integer
    Declare Function B_8158_db52_get_master_position Lib "8158.dll" (ByVal CardNo As Integer, ByRef retMasterPosition As Integer) As Integer
    Declare Function B_8158_db52_get_slave_position Lib "8158.dll" (ByVal CardNo As Integer, ByRef retPosition As Integer) As Integer
    ''' <summary>
    ''' arg1 occupies the slot where the other db52 calls take CardNo and, like them, is passed by
    ''' value.
    ''' </summary>
    Declare Function B_8158_db52_initial Lib "8158.dll" (ByVal arg1 As Integer) As Integer
    Declare Function B_8158_db52_int_control Lib "8158.dll" (ByVal CardNo As Integer, ByVal arg2 As Integer) As Integer
    Declare Function B_8158_db52_set_ALM_logic Lib "8158.dll" (ByVal CardNo As Integer, ByVal arg2 As Integer) As Integer
    Declare Function B_8158_db52_set_command Lib "8158.dll" (ByVal CardNo As Integer, ByVal Cmd As Integer) As Integer
    ''' <summary>
    ''' The slot after AxisNo is the unnamed arg3, then DB8152_rcmpa;
    ''' B_8158_db52_set_comparator_mode follows the same pattern with arg3 then DB8152_rcmpamode, so
    ''' the two calls line up argument for argument.
    ''' </summary>
    Declare Function B_8158_db52_set_comparator_data Lib "8158.dll" (ByVal CardNo As Integer, ByVal AxisNo As Integer, ByVal arg3 As Integer, ByVal DB8152_rcmpa As Integer) As Integer
    Declare Function B_8158_db52_set_comparator_do Lib "8158.dll" (ByVal CardNo As Integer, ByVal AxisNo As Integer, ByVal DB8152_cmp_logic As Integer) As Integer
    Declare Function B_8158_db52_set_comparator_mode Lib "8158.dll" (ByVal CardNo As Integer, ByVal AxisNo As Integer, ByVal arg3 As Integer, ByVal DB8152_rcmpamode As Integer) As Integer
    Declare Function B_8158_db52_set_ecam_int_factor Lib "8158.dll" (ByVal CardNo As Integer, ByVal arg2 As Integer) As Integer
    Declare Function B_8158_db52_set_ELL_logic Lib "8158.dll" (ByVal CardNo As Integer, ByVal arg2 As Integer) As Integer
    Declare Function B_8158_db52_set_EMG_logic Lib "8158.dll" (ByVal CardNo As Integer, ByVal arg2 As Integer) As Integer
    ''' <summary>
    ''' This export and B_8158_db52_set_ERC_logic differ in name and casing; export lookup is
    ''' case-sensitive, so both VB names must keep exactly this spelling to bind.
    ''' </summary>
    Declare Function B_8158_db52_set_erc Lib "8158.dll" (ByVal arg1 As Integer, ByVal DB8152_ERC_On As Integer) As Integer
    Declare Function B_8158_db52_set_ERC_logic Lib "8158.dll" (ByVal CardNo As Integer, ByVal arg2 As Integer) As Integer
    Declare Function B_8158_db52_set_EZ_logic Lib "8158.dll" (ByVal CardNo As Integer, ByVal arg2 As Integer) As Integer
    Declare Function B_8158_db52_set_INP_logic Lib "8158.dll" (ByVal CardNo As Integer, ByVal arg2 As Integer) As Integer
    Declare Function B_8158_db52_set_master_pls_iptmode Lib "8158.dll" (ByVal CardNo As Integer, ByVal arg2 As Integer) As Integer
    ''' <summary>
    ''' db52 positions are 32-bit Integers, unlike the per-axis Double positions; CInt on a Double
    ''' outside the Integer range throws OverflowException before the call is made.
    ''' </summary>
    Declare Function B_8158_db52_set_master_position Lib "8158.dll" (ByVal CardNo As Integer, ByVal posi As Integer) As Integer
    Declare Function B_8158_db52_set_ORG_logic Lib "8158.dll" (ByVal CardNo As Integer, ByVal arg2 As Integer) As Integer
    Declare Function B_8158_db52_set_slave_pls_iptmode Lib "8158.dll" (ByVal CardNo As Integer, ByVal arg2 As Integer) As Integer
    Declare Function B_8158_db52_set_slave_pls_outmode Lib "8158.dll" (ByVal CardNo As Integer, ByVal arg2 As Integer) As Integer
    Declare Function B_8158_db52_set_slave_position Lib "8158.dll" (ByVal CardNo As Integer, ByVal posi As Integer) As Integer
    Declare Function B_8158_db52_set_start_position Lib "8158.dll" (ByVal CardNo As Integer, ByVal arg2 As Integer) As Integer
    Declare Function B_8158_db52_slave_home_move Lib "8158.dll" (ByVal CardNo As Integer, ByVal arg2 As Integer) As Integer
    Declare Function B_8158_db52_slave_r_move Lib "8158.dll" (ByVal CardNo As Integer, ByVal arg2 As Integer, ByVal arg3 As Integer) As Integer
    Declare Function B_8158_db52_slave_stop Lib "8158.dll" (ByVal CardNo As Integer) As Integer
    Declare Function B_8158_db52_slave_v_move Lib "8158.dll" (ByVal CardNo As Integer, ByVal arg2 As Integer) As Integer
    Declare Function B_8158_db52_start_ecam Lib "8158.dll" (ByVal CardNo As Integer, ByVal arg2 As Integer) As Integer
    Declare Function B_8158_db52_stop_ecam Lib "8158.dll" (ByVal CardNo As Integer, ByVal arg2 As Integer) As Integer
    Declare Function B_8158_emg_stop Lib "8158.dll" (ByVal AxisNo As Integer) As Integer
    Declare Function B_8158_enable_sd Lib "8158.dll" (ByVal AxisNo As Integer, ByVal sd_enable As Integer) As Integer
    Declare Function B_8158_enable_soft_limit Lib "8158.dll" (ByVal AxisNo As Integer, ByVal Soft_Limit_mode As Integer) As Integer
    ''' <summary>
    ''' Writes a 32-bit Integer through the ByRef pointer, whereas the 8154 get_command writes a
    ''' Double; code ported from that module must change its variable type, because the Declare
    ''' fixes the pointer type passed.
    ''' </summary>
    Declare Function B_8158_get_command Lib "8158.dll" (ByVal AxisNo As Integer, ByRef Cmd As Integer) As Integer
    ''' <summary>
    ''' Speed, position and target position come back through ByRef Doubles into caller-owned
    ''' variables; the Integer result is returned separately.
    ''' </summary>
    Declare Function B_8158_get_current_speed Lib "8158.dll" (ByVal AxisNo As Integer, ByRef Speed As Double) As Integer
    Declare Function B_8158_get_gpio_input Lib "8158.dll" (ByVal CardNo As Integer, ByRef DI_Data As Integer) As Integer
    ''' <summary>
    ''' Reads Do_Data back through a ByRef Integer, and B_8158_set_gpio_output on the next line
    ''' writes the same kind of Integer by value, so a caller can read, change bits with And or Or,
    ''' and write the result back.
    ''' </summary>
    Declare Function B_8158_get_gpio_output Lib "8158.dll" (ByVal CardNo As Integer, ByRef Do_Data As Integer) As Integer
    Declare Function B_8158_set_gpio_output Lib "8158.dll" (ByVal CardNo As Integer, ByVal Do_Data As Integer) As Integer
    Declare Function B_8158_get_io_status Lib "8158.dll" (ByVal AxisNo As Integer, ByRef IoSts As Integer) As Integer
    Declare Function B_8158_get_position Lib "8158.dll" (ByVal AxisNo As Integer, ByRef Pos As Double) As Integer
    Declare Function B_8158_get_target_pos Lib "8158.dll" (ByVal AxisNo As Integer, ByRef TargetPos As Double) As Integer
    ''' <summary>
    ''' Three ByRef Integers are filled in the order lhv, ldv, lsv; the 8144 call puts lsv3 between
    ''' lhv and ldv, so argument lists cannot be shared between the two.
    ''' </summary>
    Declare Function B_8158_get_version Lib "8158.dll" (ByVal CardNo As Integer, ByRef lhv As Integer, ByRef ldv As Integer, ByRef lsv As Integer) As Integer
    ''' <summary>
    ''' CardIdInBit is ByRef, so the DLL can write back into the caller's Integer; arg2 is passed by
    ''' value.
    ''' </summary>
    Declare Function B_8158_initial Lib "8158.dll" (ByRef CardIdInBit As Integer, ByVal arg2 As Integer) As Integer
    Declare Function B_8158_int_control Lib "8158.dll" (ByVal AxisNo As Integer, ByVal INT_enable As Integer) As Integer
    ''' <summary>
    ''' Takes only the axis number, so any result comes back solely as the Integer return value, not
    ''' through an output argument.
    ''' </summary>
    Declare Function B_8158_motion_done Lib "8158.dll" (ByVal AxisNo As Integer) As Integer
    ''' <summary>
    ''' Takes only the axis number and no value to load; B_8158_reset_target_pos below, by contrast,
    ''' takes a Double.
    ''' </summary>
    Declare Function B_8158_reset_error_counter Lib "8158.dll" (ByVal AxisNo As Integer) As Integer
    Declare Function B_8158_reset_target_pos Lib "8158.dll" (ByVal AxisNo As Integer, ByVal arg2 As Double) As Integer
    Declare Function B_8158_sd_stop Lib "8158.dll" (ByVal AxisNo As Integer, ByVal Single_axis_move_time_dec As Double) As Integer
    Declare Function B_8158_set_alm Lib "8158.dll" (ByVal AxisNo As Integer, ByVal alm_logic As Integer, ByVal alm_mode As Integer) As Integer
    ''' <summary>
    ''' Pos here is a 32-bit Integer while B_8158_set_position takes a Double; CInt rounds halves to
    ''' even, so 2.5 becomes 2 and 3.5 becomes 4 before reaching the DLL.
    ''' </summary>
    Declare Function B_8158_set_command Lib "8158.dll" (ByVal AxisNo As Integer, ByVal Pos As Integer) As Integer
    Declare Function B_8158_set_erc Lib "8158.dll" (ByVal AxisNo As Integer, ByVal erc_logic As Integer, ByVal ERC_Pulse_Width As Integer, ByVal erc_mode As Integer) As Integer
    Declare Function B_8158_set_fa_speed Lib "8158.dll" (ByVal AxisNo As Integer, ByVal FA_Speed As Double) As Integer
    Declare Function B_8158_set_feedback_src Lib "8158.dll" (ByVal AxisNo As Integer, ByVal Feedback_Src As Integer) As Integer
    Declare Function B_8158_set_gpio_input_function Lib "8158.dll" (ByVal CardNo As Integer, ByVal AxisNo As Integer, ByVal PIN23 As Integer, ByVal gpio_logic As Integer) As Integer
    ''' <summary>
    ''' Five Integers follow the axis number, in the order mode, ORG logic, EZ logic, EZ count, ERC
    ''' output; all go by value and nothing is written back.
    ''' </summary>
    Declare Function B_8158_set_home_config Lib "8158.dll" (ByVal AxisNo As Integer, ByVal Home_mode As Integer, ByVal org_logic As Integer, ByVal ez_logic As Integer, ByVal ez_count As Integer, ByVal ERC_Out As Integer) As Integer
    Declare Function B_8158_set_inp Lib "8158.dll" (ByVal AxisNo As Integer, ByVal inp_enable As Integer, ByVal inp_logic As Integer) As Integer
    Declare Function B_8158_set_latch_source Lib "8158.dll" (ByVal AxisNo As Integer, ByVal ltc_src As Integer) As Integer
    Declare Function B_8158_set_limit_logic Lib "8158.dll" (ByVal AxisNo As Integer, ByVal LIMIT_Logic As Integer) As Integer
    Declare Function B_8158_set_limit_mode Lib "8158.dll" (ByVal AxisNo As Integer, ByVal Limit_mode As Integer) As Integer
    Declare Function B_8158_set_ltc_logic Lib "8158.dll" (ByVal AxisNo As Integer, ByVal ltc_logic As Integer) As Integer
    Declare Function B_8158_set_motion_int_factor Lib "8158.dll" (ByVal AxisNo As Integer, ByVal int_factor As Integer) As Integer
    Declare Function B_8158_set_move_ratio Lib "8158.dll" (ByVal AxisNo As Integer, ByVal move_ratio As Double) As Integer
    Declare Function B_8158_set_pcs_logic Lib "8158.dll" (ByVal AxisNo As Integer, ByVal pcs_logic As Integer) As Integer
    Declare Function B_8158_set_pls_iptmode Lib "8158.dll" (ByVal AxisNo As Integer, ByVal PLS_Iptmode As Integer, ByVal PLS_logic As Integer) As Integer
    Declare Function B_8158_set_pls_outmode Lib "8158.dll" (ByVal AxisNo As Integer, ByVal PLS_outmode As Integer) As Integer
    Declare Function B_8158_set_position Lib "8158.dll" (ByVal AxisNo As Integer, ByVal arg2 As Double) As Integer
    Declare Function B_8158_set_pulser_iptmode Lib "8158.dll" (ByVal AxisNo As Integer, ByVal arg2 As Integer, ByVal arg3 As Integer) As Integer
    Declare Function B_8158_set_sd Lib "8158.dll" (ByVal AxisNo As Integer, ByVal sd_logic As Integer, ByVal sd_latch As Integer, ByVal sd_mode As Integer) As Integer
    Declare Function B_8158_set_servo Lib "8158.dll" (ByVal AxisNo As Integer, ByVal SVON_logic As Integer) As Integer
    ''' <summary>
    ''' PLUS_Limit precedes NEG_Limit; the DLL takes them by position, so reversing them at a call
    ''' site swaps the two limits silently.
    ''' </summary>
    Declare Function B_8158_set_soft_limit Lib "8158.dll" (ByVal AxisNo As Integer, ByVal PLUS_Limit As Double, ByVal NEG_Limit As Double) As Integer
    ''' <summary>
    ''' The sa and sr single-axis moves share this signature of seven Doubles after the axis,
    ''' differing in export name and in whether the first Double is named absolute or relative.
    ''' </summary>
    Declare Function B_8158_start_sa_move Lib "8158.dll" (ByVal AxisNo As Integer, ByVal Single_axis_move_position_abs1 As Double, ByVal Single_axis_move_speed_min As Double, ByVal Single_axis_move_speed_max As Double, ByVal Single_axis_move_time_acc As Double, ByVal Single_axis_move_time_dec As Double, ByVal Single_axis_move_s_vsacc As Double, ByVal Single_axis_move_s_vsdec As Double) As Integer
    Declare Function B_8158_start_sr_move Lib "8158.dll" (ByVal AxisNo As Integer, ByVal Single_axis_move_position_rel As Double, ByVal Single_axis_move_speed_min As Double, ByVal Single_axis_move_speed_max As Double, ByVal Single_axis_move_time_acc As Double, ByVal Single_axis_move_time_dec As Double, ByVal Single_axis_move_s_vsacc As Double, ByVal Single_axis_move_s_vsdec As Double) As Integer
    ''' <summary>
    ''' The ta and tr moves take five Doubles, without the two s-curve values the sa and sr moves
    ''' add, so switching a call between the families changes the argument count.
    ''' </summary>
    Declare Function B_8158_start_ta_move Lib "8158.dll" (ByVal AxisNo As Integer, ByVal Single_axis_move_position_abs1 As Double, ByVal Single_axis_move_speed_min As Double, ByVal Single_axis_move_speed_max As Double, ByVal Single_axis_move_time_acc As Double, ByVal Single_axis_move_time_dec As Double) As Integer
    Declare Function B_8158_start_tr_move Lib "8158.dll" (ByVal AxisNo As Integer, ByVal Single_axis_move_position_rel As Double, ByVal Single_axis_move_speed_min As Double, ByVal Single_axis_move_speed_max As Double, ByVal Single_axis_move_time_acc As Double, ByVal Single_axis_move_time_dec As Double) As Integer
    ' Called by the family-58 handlers (Operate58 continuous, home and pulser moves; Config58 soft
    ' limit off).
    Declare Function B_8158_tv_move Lib "8158.dll" (ByVal AxisNo As Integer, ByVal StrVel As Double, ByVal MaxVel As Double, ByVal Tacc As Double) As Integer
    ''' <summary>
    ''' Adds SVacc as a fifth argument after the same three Doubles B_8158_tv_move takes.
    ''' </summary>
    Declare Function B_8158_sv_move Lib "8158.dll" (ByVal AxisNo As Integer, ByVal StrVel As Double, ByVal MaxVel As Double, ByVal Tacc As Double, ByVal SVacc As Double) As Integer
    ''' <summary>
    ''' Has the same shape as B_8158_tv_move; B_8158_home_search on the next line adds ORGOffset as
    ''' a fifth Double.
    ''' </summary>
    Declare Function B_8158_home_move Lib "8158.dll" (ByVal AxisNo As Integer, ByVal StrVel As Double, ByVal MaxVel As Double, ByVal Tacc As Double) As Integer
    Declare Function B_8158_home_search Lib "8158.dll" (ByVal AxisNo As Integer, ByVal StrVel As Double, ByVal MaxVel As Double, ByVal Tacc As Double, ByVal ORGOffset As Double) As Integer
    ''' <summary>
    ''' Takes one Double after the axis number, by value, so nothing is written back.
    ''' </summary>
    Declare Function B_8158_pulser_vmove Lib "8158.dll" (ByVal AxisNo As Integer, ByVal SpeedLimit As Double) As Integer
    ''' <summary>
    ''' Takes only the axis number; B_8158_enable_soft_limit is the matching call that also takes a
    ''' mode Integer.
    ''' </summary>
    Declare Function B_8158_disable_soft_limit Lib "8158.dll" (ByVal AxisNo As Integer) As Integer
    ' Called by TwoDMotion58 (line and arc moves of the card's first two axes).
    Declare Function B_8158_start_ta_move_xy Lib "8158.dll" (ByVal CardNo As Integer, ByVal PosX As Double, ByVal PosY As Double, ByVal StrVel As Double, ByVal MaxVel As Double, ByVal Tacc As Double, ByVal Tdec As Double) As Integer
    ''' <summary>
    ''' The xy moves take a card number, not an axis; the two Doubles after it are the X and Y
    ''' values, followed by speeds and times in the same order as the single-axis T-curve moves.
    ''' </summary>
    Declare Function B_8158_start_tr_move_xy Lib "8158.dll" (ByVal CardNo As Integer, ByVal DisX As Double, ByVal DisY As Double, ByVal StrVel As Double, ByVal MaxVel As Double, ByVal Tacc As Double, ByVal Tdec As Double) As Integer
    ''' <summary>
    ''' The sa and sr xy moves take eight Doubles, adding SVacc and SVdec after Tdec to the six that
    ''' the ta and tr xy moves take.
    ''' </summary>
    Declare Function B_8158_start_sa_move_xy Lib "8158.dll" (ByVal CardNo As Integer, ByVal PosX As Double, ByVal PosY As Double, ByVal StrVel As Double, ByVal MaxVel As Double, ByVal Tacc As Double, ByVal Tdec As Double, ByVal SVacc As Double, ByVal SVdec As Double) As Integer
    Declare Function B_8158_start_sr_move_xy Lib "8158.dll" (ByVal CardNo As Integer, ByVal DisX As Double, ByVal DisY As Double, ByVal StrVel As Double, ByVal MaxVel As Double, ByVal Tacc As Double, ByVal Tdec As Double, ByVal SVacc As Double, ByVal SVdec As Double) As Integer
    ''' <summary>
    ''' Centre coordinates come before end coordinates, then the DIR Integer and four Doubles; all
    ''' ten arguments go by value and are read by position.
    ''' </summary>
    Declare Function B_8158_start_ta_arc_xy Lib "8158.dll" (ByVal CardNo As Integer, ByVal Cx As Double, ByVal Cy As Double, ByVal Ex As Double, ByVal Ey As Double, ByVal DIR As Integer, ByVal StrVel As Double, ByVal MaxVel As Double, ByVal Tacc As Double, ByVal Tdec As Double) As Integer
    ''' <summary>
    ''' Same shape as B_8158_start_ta_arc_xy, but the four leading Doubles are named as offsets, not
    ''' absolute points.
    ''' </summary>
    Declare Function B_8158_start_tr_arc_xy Lib "8158.dll" (ByVal CardNo As Integer, ByVal OffsetCx As Double, ByVal OffsetCy As Double, ByVal OffsetEx As Double, ByVal OffsetEy As Double, ByVal DIR As Integer, ByVal StrVel As Double, ByVal MaxVel As Double, ByVal Tacc As Double, ByVal Tdec As Double) As Integer
    ''' <summary>
    ''' Twelve arguments, the ten of the T-curve arc plus SVacc and SVdec at the end;
    ''' B_8158_start_sr_arc_xy has the identical signature under a different export name.
    ''' </summary>
    Declare Function B_8158_start_sa_arc_xy Lib "8158.dll" (ByVal CardNo As Integer, ByVal Cx As Double, ByVal Cy As Double, ByVal Ex As Double, ByVal Ey As Double, ByVal DIR As Integer, ByVal StrVel As Double, ByVal MaxVel As Double, ByVal Tacc As Double, ByVal Tdec As Double, ByVal SVacc As Double, ByVal SVdec As Double) As Integer
    Declare Function B_8158_start_sr_arc_xy Lib "8158.dll" (ByVal CardNo As Integer, ByVal OffsetCx As Double, ByVal OffsetCy As Double, ByVal OffsetEx As Double, ByVal OffsetEy As Double, ByVal DIR As Integer, ByVal StrVel As Double, ByVal MaxVel As Double, ByVal Tacc As Double, ByVal Tdec As Double, ByVal SVacc As Double, ByVal SVdec As Double) As Integer

End Module
