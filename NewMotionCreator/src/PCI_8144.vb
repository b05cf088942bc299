''' <summary>
''' Each Declare binds its name to an export of 8144.dll. Where there is no Alias, the VB name is
''' the entry point, so renaming it breaks the binding at the first call.
''' </summary>
Module PCI_8144

    ''' <summary>
    ''' Takes no card or axis number, so it acts on the whole library; if 8144.dll cannot be found,
    ''' the first call to any Declare here throws DllNotFoundException instead of returning a value.
    ''' </summary>
    Declare Function B_8144_close Lib "8144.dll" () As Integer
    Declare Function B_8144_emg_stop Lib "8144.dll" (ByVal AxisNo As Integer) As Integer
    Declare Function B_8144_enable_org_stop Lib "8144.dll" (ByVal AxisNo As Integer, ByVal org_enable As Integer) As Integer
    Declare Function B_8144_enable_sd_signal Lib "8144.dll" (ByVal AxisNo As Integer, ByVal sd_enable As Integer) As Integer
    ''' <summary>
    ''' The DLL writes the command through the ByRef pointer into a 32-bit Integer, the same type
    ''' that B_8144_set_command takes, so a value read here can be written back unchanged.
    ''' </summary>
    Declare Function B_8144_get_command Lib "8144.dll" (ByVal AxisNo As Integer, ByRef Cmd As Integer) As Integer
    Declare Function B_8144_get_gpio_input Lib "8144.dll" (ByVal CardNo As Integer, ByRef di_data As Integer) As Integer
    Declare Function B_8144_get_mio_status Lib "8144.dll" (ByVal AxisNo As Integer, ByRef mio As Integer) As Integer
    ''' <summary>
    ''' Reads into a 64-bit Double, while B_8144_set_remaining_pulse takes a 32-bit Integer, so a
    ''' value read here must be converted before it is written back.
    ''' </summary>
    Declare Function B_8144_get_remaining_pulse Lib "8144.dll" (ByVal AxisNo As Integer, ByRef remainpulse As Double) As Integer
    ''' <summary>
    ''' Four ByRef Integers are filled in the order lhv, lsv3, ldv, lsv; arguments are matched by
    ''' position, so reordering these parameters changes which variable receives which value.
    ''' </summary>
    Declare Function B_8144_get_version Lib "8144.dll" (ByVal CardNo As Integer, ByRef lhv As Integer, ByRef lsv3 As Integer, ByRef ldv As Integer, ByRef lsv As Integer) As Integer
    ''' <summary>
    ''' CardIdInBit is ByRef, so the DLL can write a value back into the caller's Integer; arg2 is
    ''' passed by value.
    ''' </summary>
    Declare Function B_8144_initial Lib "8144.dll" (ByRef CardIdInBit As Integer, ByVal arg2 As Integer) As Integer
    Declare Function B_8144_motion_done Lib "8144.dll" (ByVal AxisNo As Integer, ByRef mdd As Integer) As Integer
    Declare Function B_8144_motion_status Lib "8144.dll" (ByVal AxisNo As Integer, ByRef mds As Integer) As Integer
    Declare Function B_8144_set_gpio_interrupt_factor Lib "8144.dll" (ByVal CardNo As Integer, ByVal di_int_factor As Integer) As Integer
    Declare Function B_8144_set_limit_logic Lib "8144.dll" (ByVal AxisNo As Integer, ByVal LIMIT_Logic As Integer) As Integer
    Declare Function B_8144_set_mio_sensitivity Lib "8144.dll" (ByVal AxisNo As Integer, ByVal io_sensitivity As Integer) As Integer
    Declare Function B_8144_set_motion_interrupt_factor Lib "8144.dll" (ByVal AxisNo As Integer, ByVal int_factor As Integer) As Integer
    Declare Function B_8144_set_pls_outmode Lib "8144.dll" (ByVal AxisNo As Integer, ByVal PLS_output_logic As Integer) As Integer
    Declare Function B_8144_set_pls_outmode2 Lib "8144.dll" (ByVal AxisNo As Integer, ByVal PLS_outmode As Integer, ByVal PLS_output_logic As Integer) As Integer
    Declare Function B_8144_set_remaining_pulse Lib "8144.dll" (ByVal AxisNo As Integer, ByVal arg2 As Integer) As Integer
    ''' <summary>
    ''' Arguments are matched by position, not by name: the four Doubles go in the order their names
    ''' give, and swapping two at a call site passes one as the other without any error.
    ''' </summary>
    Declare Function B_8144_start_sr_move Lib "8144.dll" (ByVal AxisNo As Integer, ByVal Single_axis_move_position_rel As Double, ByVal Single_axis_move_speed_min As Double, ByVal Single_axis_move_speed_max As Double, ByVal Single_axis_move_time_acc As Double) As Integer
    Declare Function B_8144_start_tr_move Lib "8144.dll" (ByVal AxisNo As Integer, ByVal Single_axis_move_position_rel As Double, ByVal Single_axis_move_speed_min As Double, ByVal Single_axis_move_speed_max As Double, ByVal Single_axis_move_time_acc As Double) As Integer
    ''' <summary>
    ''' sv_move and tv_move each take three Doubles; the unnamed arg3 sits between the minimum speed
    ''' and the acceleration time and reaches the DLL in that position.
    ''' </summary>
    Declare Function B_8144_sv_move Lib "8144.dll" (ByVal AxisNo As Integer, ByVal Single_axis_move_speed_min As Double, ByVal arg3 As Double, ByVal Single_axis_move_time_acc As Double) As Integer
    Declare Function B_8144_tv_move Lib "8144.dll" (ByVal AxisNo As Integer, ByVal Single_axis_move_speed_min As Double, ByVal arg3 As Double, ByVal Single_axis_move_time_acc As Double) As Integer
    ' Called by the family-44 handlers.
    Declare Function B_8144_set_gpio_output Lib "8144.dll" (ByVal CardNo As Integer, ByVal Do_Data As Integer) As Integer
    Declare Function B_8144_set_command Lib "8144.dll" (ByVal AxisNo As Integer, ByVal Cmd As Integer) As Integer

End Module
