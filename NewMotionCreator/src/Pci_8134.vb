' Declares the native functions of 8134.dll and the constants used with them: error codes,
' input-status bit masks and all-done state codes. Each Declare forwards a call to the DLL. ByVal
' parameters pass values in, and ByRef parameters receive values that the DLL writes back. The
' declarations fall into families: single-axis moves; xy/zu two-axis calls that take a card
' number; multi-axis calls driven by arrays and a length; per-axis configuration setters; and
' interrupt hooks. PCI_INFO holds per-card address and IRQ tables, and Initialize must run before
' its arrays are used.
Imports System.Runtime.InteropServices

''' <summary>
''' Because this is a Module, every member is shared and can be called by bare name anywhere in the
''' assembly. Renaming a declaration therefore touches every caller.
''' </summary>
Module Pci_8134

#Region "Version"
    ' Function: version_info, 8134_version
    Declare Function version_info Lib "8134.dll" (ByVal CardNo As Integer, ByRef HardwareInfo As Integer, ByRef SoftwareInfo As Long, ByRef DriverInfo As Long) As Integer

#End Region

#Region "Constant"

    'The Max Pci Cards, for Daq system
    Public Const MAX_PCI_CARDS As Integer = 12
    'High/Low Voltage, used in DA function
    Public Const HIGH As Integer = 1
    Public Const LOW As Integer = 0

    ' '----Error_Code----

    Public Const ERR_NoError As Integer = 0
    ''' <summary>
    ''' After ERR_NoError (0), the codes run consecutively from 1 to 20. They are not bit flags: 3
    ''' equals 1 Or 2, yet means ERR_InitializedBoardNumber. Compare them by equality, never with
    ''' And.
    ''' </summary>
    Public Const ERR_BoardNoInit As Integer = 1
    Public Const ERR_InvalidBoardNumber As Integer = 2
    Public Const ERR_InitializedBoardNumber As Integer = 3
    Public Const ERR_BaseAddressError As Integer = 4
    Public Const ERR_BaseAddressConflict As Integer = 5
    Public Const ERR_DuplicateBoardSetting As Integer = 6
    Public Const ERR_DuplicateIrqSetting As Integer = 7
    Public Const ERR_PCIBiosNotExist As Integer = 8
    Public Const ERR_PCIIrqNotExist As Integer = 9
    Public Const ERR_PCICardNotExist As Integer = 10
    Public Const ERR_InputAxisError As Integer = 11
    Public Const ERR_SetVelError As Integer = 12
    Public Const ERR_SetAccError As Integer = 13
    Public Const ERR_SetDecError As Integer = 14
    Public Const ERR_SetPosError As Integer = 15
    Public Const ERR_SetRMDError As Integer = 16
    Public Const ERR_ClrPlsError As Integer = 17
    Public Const ERR_MoveError As Integer = 18
    Public Const ERR_GoHomeError As Integer = 19
    Public Const ERR_GetIntError As Integer = 20

    'Input: Pos limit
    Public Const pos_limit As Integer = &H1
    'Input: Neg limit
    Public Const neg_limit As Integer = &H2
    'Input: psd switch
    Public Const psd_switch As Integer = &H4
    'Input: nsd switch
    Public Const nsd_switch As Integer = &H8
    'Input: Home/Origin signal
    Public Const org_limit As Integer = &H10
    'Input: Index signal
    Public Const idx_switch As Integer = &H20
    'Input: Alarm signal
    Public Const alm_switch As Integer = &H40
    'Input: Servo_on  status
    Public Const svon_sts As Integer = &H80
    'Input: Ready/In_position signal
    Public Const rdy_sts As Integer = &H100
    'Input: Interrupt status
    Public Const int_sts As Integer = &H200
    'Input: error count status
    Public Const erc_sts As Integer = &H400
    'Input: INP in-position signal
    Public Const inp_sts As Integer = &H800

    ' Constant declaration for the all_done output valuable
    'The status of motion card is busy
    Public Const BUSY As Integer = 0
    'The status of motion card is done
    Public Const DONE As Integer = 1
    'The status of positive limit switch is on
    Public Const POS_LIM As Integer = 2
    'The status of negative limit switch is on
    Public Const NEG_LIM As Integer = 3
    'The status of origin switch is on
    Public Const ORG_LIM As Integer = 4
    'The status of alarm switch is on
    Public Const ALARM As Integer = 5

#End Region

#Region "Structure"

    ' REPT struct: save all of Pci motion cards information
    <StructLayout(LayoutKind.Sequential)> Public Structure PCI_INFO
        ''' <summary>
        ''' VBFixedArray(MAX_PCI_CARDS) gives an upper bound of 12, so there are 13 slots (indices 0
        ''' to 12). The attribute only affects VB file I/O; the field stays Nothing until Initialize
        ''' runs.
        ''' </summary>
        <VBFixedArray(MAX_PCI_CARDS)> Public baseAddr() As Integer
        ''' <summary>
        ''' lcrAddr and irqNo use the same bound as baseAddr, so one card index reaches the matching
        ''' entry in all three arrays.
        ''' </summary>
        <VBFixedArray(MAX_PCI_CARDS)> Public lcrAddr() As Integer
        <VBFixedArray(MAX_PCI_CARDS)> Public irqNo() As Integer

        ''' <summary>
        ''' A structure cannot initialize its array fields itself. Call Initialize on every new
        ''' PCI_INFO before indexing, or access throws NullReferenceException. Assigning the
        ''' structure copies only the array references, so the copies share the same arrays.
        ''' </summary>
        Public Sub Initialize()
            ' ReDim takes an upper bound here, so each array gets 13 elements. Because there is no
            ' Preserve, calling Initialize a second time discards all stored values.
            ReDim baseAddr(MAX_PCI_CARDS)
            ReDim lcrAddr(MAX_PCI_CARDS)
            ReDim irqNo(MAX_PCI_CARDS)
        End Sub

    End Structure

#End Region

#Region "Configuration"

    'Function: 8134 initial, 8134 close,
    Declare Function W_8134_InitialA Lib "8134.dll" (ByRef TotalCards As Integer) As Integer

    '-------------------------------------------------------------------------
    '   Function: 8134 close
    '-------------------------------------------------------------------------
    Declare Function W_8134_Close Lib "8134.dll" (ByVal existCards As Integer) As Integer
    '  Function:  8134_set_security_key

    Declare Function W_8134_set_security_key Lib "8134.dll" Alias "_8134_set_security_key" (ByVal card_id As Integer, ByVal old_secu_code As Integer, ByVal new_secu_code As Integer) As Int16
    '  Function:  8134_check_security_key

    Declare Function W_8134_check_security_key Lib "8134.dll" Alias "_8134_check_security_key" (ByVal card_id As Integer, ByVal secu_code As Integer) As Int16

    '  Function:  8134_reset_security_key

    Declare Function W_8134_reset_security_key Lib "8134.dll" Alias "_8134_reset_security_key" (ByVal card_id As Integer) As Int16

    '  Function: Servo  on

    Declare Function W_8134_Set_SVON Lib "8134.dll" (ByVal axis As Integer, ByVal on_off As Integer) As Integer

    ' Function: Get IRQ ststus (Enabled/Disabled)

    Declare Sub W_8134_Get_IRQ_Status Lib "8134.dll" (ByVal cardNo As Integer, ByRef ch1 As Integer)


    ' Function: Get IRQ Channel

    Declare Sub W_8134_Get_IRQ_Channel Lib "8134.dll" (ByVal cardNo As Integer, ByRef irq_no As Integer)

    ' Function: Get Base Address

    Declare Sub W_8134_Get_Base_Addr Lib "8134.dll" (ByVal cardNo As Integer, ByRef base_addr As Integer)

    ' Function: Set IRQ Control

    Declare Sub W_8134_Set_INT_Control Lib "8134.dll" (ByVal cardNo As Integer, ByVal intFlag As Integer)

    ' Function: To set the 8134 cards share the same IRQ_No

    Declare Function W_8134_Set_Config Lib "8134.dll" _
    (ByVal fileName As String) As Integer

#End Region

#Region "Continue_Move"
    ' SubFunction: Star Motion
    Declare Function start_a_move Lib "8134.dll" _
    (ByVal axis As Integer, ByVal pos As Double, ByVal str_vel As Double, _
     ByVal max_vel As Double, ByVal accel As Double) As Integer

    ' Function: Start a Absoulte move
    Declare Function a_move Lib "8134.dll" _
    (ByVal axis As Integer, ByVal pos As Double, ByVal str_vel As Double, _
     ByVal max_vel As Double, ByVal accel As Double) As Integer

    ' SubFunction: Start Motion by using the referenced point
    Declare Function start_r_move Lib "8134.dll" _
    (ByVal axis As Integer, ByVal distance As Double, ByVal str_vel As Double, _
     ByVal max_vel As Double, ByVal accel As Double) As Integer

    ' Function: Start a relative move by using the referenced point
    Declare Function r_move Lib "8134.dll" _
    (ByVal axis As Integer, ByVal distance As Double, ByVal str_vel As Double, _
     ByVal max_vel As Double, ByVal accel As Double) As Integer

    ''' <summary>
    ''' Same parameters as start_r_move plus a separate decel. All motion arguments are Double, so a
    ''' swapped pair still compiles and only shows up in the motion.
    ''' </summary>
    Declare Function start_t_move Lib "8134.dll" _
    (ByVal axis As Integer, ByVal distance As Double, ByVal str_vel As Double, _
     ByVal max_vel As Double, ByVal accel As Double, ByVal decel As Double) As Integer


    ''' <summary>
    ''' Same parameter list and order as start_t_move above. Keep the two in step if either is
    ''' changed.
    ''' </summary>
    Declare Function t_move Lib "8134.dll" _
    (ByVal axis As Integer, ByVal distance As Double, ByVal str_vel As Double, _
     ByVal max_vel As Double, ByVal accel As Double, ByVal decel As Double) As Integer


    Declare Function wait_for_done Lib "8134.dll" (ByVal axis As Integer) As Integer

    Declare Function set_move_ratio Lib "8134.dll" _
    (ByVal axis As Integer, ByVal ratio As Double) As Integer

#End Region

#Region " Base Functions "

    ' Function: Set current position , and get current position
    Declare Function get_position Lib "8134.dll" _
    (ByVal axis As Integer, ByRef pos As Double) As Integer
    ''' <summary>
    ''' get_position above writes through a ByRef Double, so the caller must pass a Double variable.
    ''' A literal or expression compiles, but the value written back is lost.
    ''' </summary>
    Declare Function set_position Lib "8134.dll" _
    (ByVal axis As Integer, ByVal pos As Double) As Integer

    ' SubFunction: Set or Get current command position,
    Declare Function get_command Lib "8134.dll" (ByVal axis As Integer, ByRef pos As Double) As Integer

    ''' <summary>
    ''' Same shape as set_position, but a separate entry point. The caller's choice between the two
    ''' decides which value is changed.
    ''' </summary>
    Declare Function set_command Lib "8134.dll" (ByVal axis As Integer, ByVal pos As Double) As Integer

#End Region

#Region "Speed_Mode"

    ' Function: Start a simple Velocity Mode
    Declare Function v_move Lib "8134.dll" _
    (ByVal axis As Integer, ByVal str_vel As Double, ByVal max_vel As Double, ByVal accel As Double) As Integer

    ' Function: Start a simple Velocity Mode
    Declare Function sv_move Lib "8134.dll" _
    (ByVal axis As Integer, ByVal str_vel As Double, ByVal max_vel As Double, ByVal Tlacc As Double _
    , ByVal Tsacc As Double) As Integer

    'Velocity Mode: Dec Stop
    Declare Function v_stop Lib "8134.dll" _
    (ByVal axis As Integer, ByVal decel As Double) As Integer


#End Region

    ' Function: get all Input status at once 
    Declare Function get_io_status Lib "8134.dll" (ByVal axis As Integer, ByRef io_sts As Integer) As Integer

    'Function: Check  if Motion AXIS is stopped
    Declare Function motion_done Lib "8134.dll" (ByVal axis As Integer) As Integer

    'SubFunction: map multi_axes
    Declare Function map_axes Lib "8134.dll" (ByVal n_axes As Integer, ByRef map_array As Integer) As Integer

    'SubFunction: set moving speed
    Declare Function set_move_speed Lib "8134.dll" (ByVal str_vel As Double, ByVal max_vel As Double) As Integer

    'SubFunction: set moving accel
    Declare Function set_move_accel Lib "8134.dll" (ByVal accel As Double) As Integer

    'Set Arc Move Parameter 
    Declare Function set_arc_division Lib "8134.dll" (ByVal axis As Integer, ByVal degrees As Double) As Integer
    ''' <summary>
    ''' Takes only an Integer flag, with no axis or card argument, unlike set_arc_division above,
    ''' which takes an axis.
    ''' </summary>
    Declare Function arc_optimization Lib "8134.dll" (ByVal optimize As Integer) As Integer


    'Function: Interpolation
    Declare Function move_xy Lib "8134.dll" (ByVal cardNo As Integer, ByVal x As Double, ByVal y As Double) As Integer
    ''' <summary>
    ''' Interpolation calls take a card number, not an axis number. Both are Integer, so passing an
    ''' axis number here compiles and silently addresses a different target.
    ''' </summary>
    Declare Function move_zu Lib "8134.dll" (ByVal cardNo As Integer, ByVal z As Double, ByVal u As Double) As Integer

    ''' <summary>
    ''' Takes centre coordinates and an angle rather than an end point. arc_zu below has the same
    ''' order for the z/u pair.
    ''' </summary>
    Declare Function arc_xy Lib "8134.dll" (ByVal cardNo As Integer, ByVal x_center As Double, ByVal y_center As Double, ByVal angle As Double) As Integer
    Declare Function arc_zu Lib "8134.dll" (ByVal cardNo As Integer, ByVal z_center As Double, ByVal u_center As Double, ByVal angle As Double) As Integer

    ''' <summary>
    ''' start_move_xy has the same parameters as move_xy; only the native entry point differs.
    ''' </summary>
    Declare Function start_move_xy Lib "8134.dll" (ByVal cardNo As Integer, ByVal x As Double, ByVal y As Double) As Integer
    Declare Function start_move_zu Lib "8134.dll" (ByVal cardNo As Integer, ByVal z As Double, ByVal u As Double) As Integer

    ''' <summary>
    ''' Takes nothing but the card number; recover_zu below is its z/u counterpart.
    ''' </summary>
    Declare Function recover_xy Lib "8134.dll" (ByVal cardNo As Integer) As Integer
    Declare Function recover_zu Lib "8134.dll" (ByVal cardNo As Integer) As Integer

    'Function: GoHome Move
    Declare Function set_home_config Lib "8134.dll" _
    (ByVal axis As Integer, ByVal home_mode As Integer, _
     ByVal org_logic As Integer, ByVal org_latch As Integer, ByVal EZ_logic As Integer) As Integer

    ''' <summary>
    ''' set_home_config above takes the mode and logic settings, while home_move takes only speeds
    ''' and accel. Those settings are not passed to home_move, so they can only come from the
    ''' separate call.
    ''' </summary>
    Declare Function home_move Lib "8134.dll" _
    (ByVal axis As Integer, ByVal str_vel As Double, _
     ByVal max_vel As Double, ByVal accel As Double) As Integer

    'Function: Manu_Mode Move
    Declare Function set_manu_iptmode Lib "8134.dll" (ByVal axis As Integer, _
    ByVal manu_iptmode As Integer, ByVal op_mode As Integer) As Integer
    ''' <summary>
    ''' As with homing, the input mode is set through set_manu_iptmode above. manu_move itself
    ''' receives only the axis and max_vel.
    ''' </summary>
    Declare Function manu_move Lib "8134.dll" _
    (ByVal axis As Integer, ByVal max_vel As Double) As Integer

    'Function: Configration
    Declare Function set_pls_outmode Lib "8134.dll" (ByVal axis As Integer, ByVal pls_outmode As Integer) As Integer
    ''' <summary>
    ''' Each configuration setter takes an axis plus plain Integer codes. No constants for these
    ''' codes are declared in this module, so any Integer passes through unchecked.
    ''' </summary>
    Declare Function set_pls_iptmode Lib "8134.dll" (ByVal axis As Integer, ByVal pls_iptmode As Integer) As Integer
    ''' <summary>
    ''' set_cnt_src follows the same axis-plus-Integer pattern; the logic setters below add extra
    ''' Integer flags, in a fixed order.
    ''' </summary>
    Declare Function set_cnt_src Lib "8134.dll" (ByVal axis As Integer, ByVal cnt_src As Integer) As Integer
    Declare Function set_alm_logic Lib "8134.dll" (ByVal axis As Integer, ByVal alm_logic As Integer, ByVal alm_mode As Integer) As Integer
    ''' <summary>
    ''' The two Integers are separate logic and enable values. Swapping them compiles, since both
    ''' are Integer.
    ''' </summary>
    Declare Function set_inp_logic Lib "8134.dll" (ByVal axis As Integer, _
                                                   ByVal inp_logic As Integer, ByVal inp_enable As Integer) As Integer

    ''' <summary>
    ''' Takes three Integer flags after the axis, in the order logic, latch, enable.
    ''' </summary>
    Declare Function set_sd_logic Lib "8134.dll" (ByVal axis As Integer, _
                                                 ByVal sd_logic As Integer, ByVal sd_latch As Integer, ByVal sd_enable As Integer) As Integer

    'Function: Set Interrupt Factor
    Declare Function set_int_factor Lib "8134.dll" (ByVal axis As Integer, ByVal int_factor As Integer) As Integer

    'Function: get Interrupt StatusS
    Declare Function get_int_status Lib "8134.dll" (ByVal axis As Integer, ByRef int_status As Integer) As Integer

    'Function: INT Enable/Disable
    Declare Function W_8134_INT_Enable Lib "8134.dll" (ByVal card_number As Integer, ByRef phEvent As Integer) As Integer
    ''' <summary>
    ''' Takes only the card number. W_8134_INT_Enable above also takes a card number and writes an
    ''' event value into a ByRef Integer, so the caller must pass a variable there.
    ''' </summary>
    Declare Function W_8134_INT_Disable Lib "8134.dll" (ByVal card_number As Integer) As Integer

    ''' <summary>
    ''' Takes pos where start_t_move takes distance, and Tacc/Tdec where start_t_move takes
    ''' accel/decel. The argument count is the same, so confusing the two compiles.
    ''' </summary>
    Declare Function start_ta_move Lib "8134.dll" _
    (ByVal axis As Integer, ByVal pos As Double, ByVal str_vel As Double, _
     ByVal max_vel As Double, ByVal Tacc As Double, ByVal Tdec As Double) As Integer
    ''' <summary>
    ''' ta_move repeats the parameter list of start_ta_move.
    ''' </summary>
    Declare Function ta_move Lib "8134.dll" _
    (ByVal axis As Integer, ByVal pos As Double, ByVal str_vel As Double, _
     ByVal max_vel As Double, ByVal Tacc As Double, ByVal Tdec As Double) As Integer

    ''' <summary>
    ''' Takes two timing arguments, Tlacc and Tsacc, for the acceleration phase, with no separate
    ''' deceleration arguments.
    ''' </summary>
    Declare Function start_s_move Lib "8134.dll" _
    (ByVal axis As Integer, ByVal pos As Double, ByVal str_vel As Double, _
 ByVal max_vel As Double, ByVal Tlacc As Double, ByVal Tsacc As Double) As Integer

    ''' <summary>
    ''' s_move repeats the parameter list of start_s_move.
    ''' </summary>
    Declare Function s_move Lib "8134.dll" _
    (ByVal axis As Integer, ByVal pos As Double, ByVal str_vel As Double, _
     ByVal max_vel As Double, ByVal Tlacc As Double, ByVal Tsacc As Double) As Integer

    ''' <summary>
    ''' Same as start_s_move, except the second argument is a distance instead of pos.
    ''' </summary>
    Declare Function start_rs_move Lib "8134.dll" _
    (ByVal axis As Integer, ByVal distance As Double, ByVal str_vel As Double, _
     ByVal max_vel As Double, ByVal Tlacc As Double, ByVal Tsacc As Double) As Integer

    ''' <summary>
    ''' rs_move repeats the parameter list of start_rs_move.
    ''' </summary>
    Declare Function rs_move Lib "8134.dll" _
    (ByVal axis As Integer, ByVal distance As Double, ByVal str_vel As Double, _
 ByVal max_vel As Double, ByVal Tlacc As Double, ByVal Tsacc As Double) As Integer

    ''' <summary>
    ''' Takes eight arguments: a Tlacc/Tsacc pair for acceleration followed by a Tldec/Tsdec pair
    ''' for deceleration. All are Double, so their order is the only guard.
    ''' </summary>
    Declare Function start_tas_move Lib "8134.dll" _
    (ByVal axis As Integer, ByVal pos As Double, ByVal str_vel As Double, _
    ByVal max_vel As Double, ByVal Tlacc As Double, ByVal Tsacc As Double, ByVal Tldec As Double, ByVal Tsdec As Double) As Integer

    ''' <summary>
    ''' tas_move repeats the parameter list of start_tas_move.
    ''' </summary>
    Declare Function tas_move Lib "8134.dll" _
   (ByVal axis As Integer, ByVal pos As Double, ByVal str_vel As Double, _
   ByVal max_vel As Double, ByVal Tlacc As Double, ByVal Tsacc As Double, ByVal Tldec As Double, ByVal Tsdec As Double) As Integer

    'SubFunction: Set all axes start
    Declare Function start_move_all Lib "8134.dll" _
    (ByVal length As Integer, ByRef map_array As Integer, ByRef pos As Double, ByRef str_vel As Double, _
     ByRef max_vel As Double, ByRef Tacc As Double) As Integer
    ''' <summary>
    ''' move_all and start_move_all take a length plus ByRef first elements: pass map_array(0) of an
    ''' Integer array and pos(0), str_vel(0), max_vel(0) and Tacc(0) of Double arrays. A ByRef
    ''' element hands the DLL a pointer into the array, so each array needs at least length entries.
    ''' For example, length 2 needs map_array(0..1) and pos(0..1).
    ''' </summary>
    Declare Function move_all Lib "8134.dll" _
    (ByVal length As Integer, ByRef map_array As Integer, ByRef pos As Double, ByRef str_vel As Double, _
     ByRef max_vel As Double, ByRef Tacc As Double) As Integer
    ''' <summary>
    ''' Uses the same length and map_array pair as move_all. Pass the same array and count that
    ''' started the move.
    ''' </summary>
    Declare Function wait_for_all Lib "8134.dll" (ByVal length As Integer, ByRef map_array As Integer) As Integer

    'On the flying modification/
    Declare Function v_change Lib "8134.dll" (ByVal axis As Integer, ByVal max_vel As Double, ByVal accel As Double) As Integer
    ''' <summary>
    ''' fix_max_speed and unfix_max_speed form a per-axis pair. The unfix call takes only the axis.
    ''' </summary>
    Declare Function fix_max_speed Lib "8134.dll" (ByVal axis As Integer, ByVal max_vel As Double) As Integer
    ''' <summary>
    ''' unfix_max_speed carries no speed argument, so nothing from fix_max_speed is passed back to
    ''' it.
    ''' </summary>
    Declare Function unfix_max_speed Lib "8134.dll" (ByVal axis As Integer) As Integer

    'Modify
    Declare Function set_move_mode Lib "8134.dll" Alias "set_move_mode" (ByVal mode As Integer) As Integer
    ''' <summary>
    ''' Here each Alias equals the VB name, so a VB-side rename keeps the binding. A Declare without
    ''' Alias binds by its VB name, and the security-key functions above alias to names with a
    ''' leading underscore. These setters take no axis or card argument.
    ''' </summary>
    Declare Function set_move_pos Lib "8134.dll" Alias "set_move_pos" (ByVal pos As Double) As Integer
    ''' <summary>
    ''' Uses the same Tlacc/Tsacc pair as the s-curve moves, but with no axis argument.
    ''' </summary>
    Declare Function set_move_saccel Lib "8134.dll" Alias "set_move_saccel" (ByVal Tlacc As Double, ByVal Tsacc As Double) As Integer
    ''' <summary>
    ''' Takes no arguments at all; its only output is the Integer return.
    ''' </summary>
    Declare Function start_motion Lib "8134.dll" Alias "start_motion" () As Integer
    ''' <summary>
    ''' Inserts sliding_vel between max_vel and accel, so its argument positions differ from
    ''' home_move.
    ''' </summary>
    Declare Function special_home_move Lib "8134.dll" Alias "special_home_move" (ByVal axis As Integer, ByVal str_vel As Double, ByVal max_vel As Double, ByVal sliding_vel As Double, ByVal accel As Double) As Integer
    ''' <summary>
    ''' The sa and ta variants take target positions (PosX, PosY); the sr and tr variants below take
    ''' distances (DistX, DistY). All of them take the card number first.
    ''' </summary>
    Declare Function start_sa_move_xy Lib "8134.dll" Alias "start_sa_move_xy" (ByVal cardNo As Integer, ByVal PosX As Double, ByVal PosY As Double, ByVal StrVel As Double, ByVal MaxVel As Double, ByVal Tacc As Double, ByVal Tdec As Double) As Integer
    Declare Function start_ta_move_xy Lib "8134.dll" Alias "start_ta_move_xy" (ByVal cardNo As Integer, ByVal PosX As Double, ByVal PosY As Double, ByVal StrVel As Double, ByVal MaxVel As Double, ByVal Tacc As Double, ByVal Tdec As Double) As Integer
    Declare Function start_sr_move_xy Lib "8134.dll" Alias "start_sr_move_xy" (ByVal cardNo As Integer, ByVal DistX As Double, ByVal DistY As Double, ByVal StrVel As Double, ByVal MaxVel As Double, ByVal Tacc As Double, ByVal Tdec As Double) As Integer
    Declare Function start_tr_move_xy Lib "8134.dll" Alias "start_tr_move_xy" (ByVal cardNo As Integer, ByVal DistX As Double, ByVal DistY As Double, ByVal StrVel As Double, ByVal MaxVel As Double, ByVal Tacc As Double, ByVal Tdec As Double) As Integer
    ''' <summary>
    ''' The zu variants reuse the PosX/PosY names for the z/u pair. Marshalling depends only on
    ''' order and type, so the names have no effect.
    ''' </summary>
    Declare Function start_sa_move_zu Lib "8134.dll" Alias "start_sa_move_zu" (ByVal cardNo As Integer, ByVal PosX As Double, ByVal PosY As Double, ByVal StrVel As Double, ByVal MaxVel As Double, ByVal Tacc As Double, ByVal Tdec As Double) As Integer
    Declare Function start_ta_move_zu Lib "8134.dll" Alias "start_ta_move_zu" (ByVal cardNo As Integer, ByVal PosX As Double, ByVal PosY As Double, ByVal StrVel As Double, ByVal MaxVel As Double, ByVal Tacc As Double, ByVal Tdec As Double) As Integer
    Declare Function start_sr_move_zu Lib "8134.dll" Alias "start_sr_move_zu" (ByVal cardNo As Integer, ByVal DistX As Double, ByVal DistY As Double, ByVal StrVel As Double, ByVal MaxVel As Double, ByVal Tacc As Double, ByVal Tdec As Double) As Integer
    Declare Function start_tr_move_zu Lib "8134.dll" Alias "start_tr_move_zu" (ByVal cardNo As Integer, ByVal DistX As Double, ByVal DistY As Double, ByVal StrVel As Double, ByVal MaxVel As Double, ByVal Tacc As Double, ByVal Tdec As Double) As Integer
    ''' <summary>
    ''' Follows the same array pattern as move_all, but with two timing arrays, Tlacc and Tsacc.
    ''' Each array needs at least length entries starting at the element passed.
    ''' </summary>
    Declare Function start_sa_move_all Lib "8134.dll" Alias "start_sa_move_all" (ByVal length As Integer, ByRef map_array As Integer, ByRef pos As Double, ByRef str_vel As Double, ByRef max_vel As Double, ByRef Tlacc As Double, ByRef Tsacc As Double) As Integer

    ''' <summary>
    ''' The VB name differs from the export it binds to, so the Alias string must keep matching
    ''' get_current_speed. The speed comes back through the ByRef Double.
    ''' </summary>
    Declare Function B_8134_get_current_speed Lib "8134.dll" Alias "get_current_speed" (ByVal axis As Integer, ByRef Speed As Double) As Integer
    ''' <summary>
    ''' The callback is passed as a raw IntPtr, for example from
    ''' Marshal.GetFunctionPointerForDelegate. The delegate must stay referenced for as long as the
    ''' DLL may call it; otherwise garbage collection frees it and the native call jumps into
    ''' released memory.
    ''' </summary>
    Declare Function B_8134_link_axis_interrupt Lib "8134.dll" Alias "link_axis_interrupt" (ByVal AxisNo As Integer, ByVal lpCallBackProc As IntPtr) As Integer

End Module
