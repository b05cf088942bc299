''' <summary>
''' Holds the state and helpers shared by every screen of the motion tool. It defines controller
''' error codes, I/O status bits, motion-done states and move modes, and declares the Win32 INI-file
''' and thread functions. For each card model it keeps counts, a per-slot presence table and a
''' detection switch. It creates one instance of each screen up front, with a matching open flag for
''' each. The current card and axis are kept as numbers and as display strings. The helpers step
''' that selection across present cards, show the selected card's addresses and versions, turn
''' status codes into text, pump messages only on the UI thread, and build and fill the speed
''' profile windows.
''' </summary>
Module [Global]
    ''' <summary>
    ''' Twelve matches the element count of each PCI_INFO array, whose upper bound is 11.
    ''' </summary>
    Public Const MAX_PCI_CARDS As Integer = 12
    Public Const HIGH As Integer = 1
    Public Const LOW As Integer = 0
    ''' <summary>
    ''' Shared mutable status word, visible to every screen and thread that touches this module.
    ''' </summary>
    Public io_sts As Integer
    ''' <summary>
    ''' Error codes run from 0 to 20, and ERR_NoError (0) is the only success value, so a result can
    ''' be tested with a plain equality check.
    ''' </summary>
    Public Const ERR_NoError As Integer = 0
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
    ''' <summary>
    ''' Each I/O status flag is a distinct power of two, so several can be packed into one status
    ''' word and tested with And; for example 2049 is inp_sts (2048) plus pos_limit (1).
    ''' </summary>
    Public Const pos_limit As Integer = 1
    Public Const neg_limit As Integer = 2
    Public Const psd_switch As Integer = 4
    Public Const nsd_switch As Integer = 8
    Public Const org_limit As Integer = 16
    Public Const idx_switch As Integer = 32
    Public Const alm_switch As Integer = 64
    Public Const svon_sts As Integer = 128
    Public Const rdy_sts As Integer = 256
    Public Const int_sts As Integer = 512
    Public Const erc_sts As Integer = 1024
    Public Const inp_sts As Integer = 2048
    ''' <summary>
    ''' The motion-done states run 0 to 5 and are not bit flags, so they are compared with = rather
    ''' than masked.
    ''' </summary>
    Public Const BUSY As Integer = 0
    Public Const DONE As Integer = 1
    Public Const POS_LIM As Integer = 2
    Public Const NEG_LIM As Integer = 3
    Public Const ORG_LIM As Integer = 4
    Public Const ALARM As Integer = 5
    ''' <summary>
    ''' The move mode values run 1 to 5, and none of them is 0.
    ''' </summary>
    Public Const ABSOLUTE_MODE As Integer = 1
    Public Const RELATIVE_MODE As Integer = 2
    Public Const CONTINUOUS_MOVE_MODE As Integer = 3
    Public Const MANUAL_MOVE_MODE As Integer = 4
    Public Const home_move_mode2 As Integer = 5
    ''' <summary>
    ''' The ANSI profile and directory functions fill a String passed ByVal in place, so the caller
    ''' must pre-size that buffer (for example with Space) and pass its length as nSize.
    ''' </summary>
    Public Declare Function GetSystemDirectory Lib "kernel32" Alias "GetSystemDirectoryA" (ByVal lpBuffer As String, ByVal nSize As Integer) As Integer
    Public Declare Function GetPrivateProfileSectionNames Lib "kernel32" Alias "GetPrivateProfileSectionNamesA" (ByVal lpszReturnBuffer As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    Public Declare Function GetPrivateProfileSection Lib "kernel32" Alias "GetPrivateProfileSectionA" (ByVal lpAppName As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    Public Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' This overload takes the key as an Integer so that 0 goes to Win32 as a null key, which makes
    ''' GetPrivateProfileString return every key name in the section.
    ''' </summary>
    Public Declare Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As Integer, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    Public Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' Passing 0 as the Integer value marshals a null string, which makes Win32 delete the key; the
    ''' overload with both key and value as Integer 0 deletes the whole section.
    ''' </summary>
    Public Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As Integer, ByVal lpFileName As String) As Integer
    Public Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As Integer, ByVal lpString As Integer, ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' lpHandles is ByRef, so the caller passes the first element of an array of event handles, and
    ''' nCount says how many follow.
    ''' </summary>
    Public Declare Function WaitForMultipleObjects Lib "kernel32" (ByVal nCount As Integer, ByRef lpHandles As Integer, ByVal bWaitAll As Integer, ByVal dwMilliseconds As Integer) As Integer
    Public Declare Sub ExitThread Lib "kernel32" (ByVal dwExitCode As Integer)
    Public Declare Function ResetEvent Lib "kernel32" (ByVal hEvent As Integer) As Integer
    ''' <summary>
    ''' The delegate passed as lpStartAddress is only a marshalled function pointer, so the caller
    ''' must hold a reference to it for as long as the native thread runs, or the garbage collector
    ''' may collect it.
    ''' </summary>
    Public Declare Function CreateThread Lib "kernel32" (ByVal lpThreadAttributes As Integer, ByVal dwStackSize As Integer, ByVal lpStartAddress As ProcWaitThreadDelegate, ByVal lpParameter As Integer, ByVal dwCreationFlags As Integer, ByRef lpThreadId As Integer) As Integer
    Public Declare Function CloseHandle Lib "kernel32" (ByVal hObject As Integer) As Integer
    Public Delegate Function ProcWaitThreadDelegate(ByVal temp As Integer) As Integer
    ''' <summary>
    ''' In VB.NET a shared As clause types every name in the list, so all of these are Integer. Per
    ''' model, a Max value, a Total value and a Status table line up with CARDS_Status's ByRef
    ''' highest-slot output, its returned count and its status array.
    ''' </summary>
    Public MAX_CARDS_PCI_8132, MAX_CARDS_PCI_8134, MAX_CARDS_PCI_8102, MAX_CARDS_PCI_8144, MAX_CARDS_PCI_8164, MAX_CARDS_PCI_8158, MAX_CARDS_PCI_8154, MAX_CARDS_PCI_8174 As Integer
    Public Total_CARDS_PCI_8132, Total_CARDS_PCI_8134, Total_CARDS_PCI_8102, Total_CARDS_PCI_8144, Total_CARDS_PCI_8164, Total_CARDS_PCI_8158, Total_CARDS_PCI_8154, Total_CARDS_PCI_8174 As Integer
    ''' <summary>
    ''' A bound of 16 gives 17 elements (0 to 16), while CARDS_Status writes only indexes 0 to 15.
    ''' </summary>
    Public CARDS_PCI_8132_Status(16), CARDS_PCI_8134_Status(16), CARDS_PCI_8102_Status(16), CARDS_PCI_8144_Status(16), CARDS_PCI_8164_Status(16), CARDS_PCI_8158_Status(16), CARDS_PCI_8154_Status(16), CARDS_PCI_8174_Status(16) As Boolean
    ''' <summary>
    ''' Detection switches start True, so every model is included unless something clears its flag.
    ''' </summary>
    Public Detect_CARDS_PCI_8132 As Boolean = True
    Public Detect_CARDS_PCI_8134 As Boolean = True
    Public Detect_CARDS_PCI_8102 As Boolean = True
    Public Detect_CARDS_PCI_8144 As Boolean = True
    Public Detect_CARDS_PCI_8164 As Boolean = True
    Public Detect_CARDS_PCI_8158 As Boolean = True
    Public Detect_CARDS_PCI_8154 As Boolean = True
    Public Detect_CARDS_PCI_8174 As Boolean = True
    ''' <summary>
    ''' Each screen is created once when the module loads and then reused. The bol* flags further
    ''' down record whether the matching screen is currently open.
    ''' </summary>
    Public frmTreeView0 As New frmTreeView
    Public frmhelpa As New frmHelp
    Public Config32a As New Config32
    Public Config34a As New Config34
    Public Config02a As New Config02
    Public Config44a As New Config44
    Public Config64a As New Config64
    Public Config58a As New Config58
    Public Config54a As New Config54
    Public Config74a As New Config74
    Public Operate32a As New Operate32
    Public Operate34a As New Operate34
    Public Operate02a As New Operate02
    Public Operate44a As New Operate44
    Public Operate64a As New Operate64
    Public Operate58a As New Operate58
    Public Operate54a As New Operate54
    Public Operate74a As New Operate74
    Public twoaxisoperate02a As New twoaxisoperate02
    Public twoaxisoperate32a As New twoaxisoperate32
    Public twoaxisoperate34a As New twoaxisoperate34
    Public twoaxisoperate58a As New twoaxisoperate58
    Public twoaxisoperate64a As New twoaxisoperate64
    Public twoaxisoperate54a As New twoaxisoperate54
    Public fouraxisoperate34a As New fouraxisoperate34
    Public fouraxisoperate44a As New fouraxisoperate44
    Public fouraxisoperate58a As New fouraxisoperate58
    Public fouraxisoperate64a As New fouraxisoperate64
    ''' <summary>
    ''' Unlike its neighbours this field has no New, so it holds Nothing until a form is assigned;
    ''' the same applies to XYInterpolation02a.
    ''' </summary>
    Public XYInterpolation64a As XYInterpolation64
    Public fouraxisoperate54a As New fouraxisoperate54
    Public TwoDMotion32a As New TwoDMotion32
    Public TwoDMotion02a As New TwoDMotion02
    Public XYInterpolation02a As XYInterpolation02
    Public TwoDMotion58a As New TwoDMotion58
    Public TwoDMotion54a As New TwoDMotion54
    Public TwoDMotion74a As New TwoDMotion74
    Public bolCallBackProc As Boolean = False
    Public frmPic32a As New frmPic32
    Public frmPic34a As New frmPic34
    Public frmPic02a As New frmPic02
    Public frmPic44a As New frmPic44
    Public frmPic64a As New frmPic64
    Public frmPic58a As New frmPic58
    Public frmPic54a As New frmPic54
    Public frmPic74a As New frmPic74
    Public DB8152Operate58a As New DB8152Operate58
    Public DB8152Operate54a As New DB8152Operate54
    ''' <summary>
    ''' Every open flag starts False, meaning the matching screen is not shown.
    ''' </summary>
    Public bolfrmhelpa As Boolean = False
    Public bolpulsecontinuous58 As Boolean = False
    Public bolpulsecontinuous54 As Boolean = False
    Public bolConfig32a As Boolean = False
    Public bolConfig34a As Boolean = False
    Public bolConfig02a As Boolean = False
    Public bolConfig44a As Boolean = False
    Public bolConfig58a As Boolean = False
    Public bolConfig64a As Boolean = False
    Public bolConfig54a As Boolean = False
    Public bolConfig74a As Boolean = False
    Public bolOperate32a As Boolean = False
    Public bolOperate34a As Boolean = False
    Public bolOperate02a As Boolean = False
    Public bolOperate44a As Boolean = False
    Public bolOperate64a As Boolean = False
    Public bolOperate58a As Boolean = False
    Public bolOperate54a As Boolean = False
    Public bolOperate74a As Boolean = False
    Public boltwoaxisoperate02a As Boolean = False
    Public boltwoaxisoperate32a As Boolean = False
    Public boltwoaxisoperate34a As Boolean = False
    Public boltwoaxisoperate64a As Boolean = False
    Public boltwoaxisoperate58a As Boolean = False
    Public boltwoaxisoperate54a As Boolean = False
    Public bolfouraxisoperate34a As Boolean = False
    Public bolfouraxisoperate44a As Boolean = False
    Public bolfouraxisoperate58a As Boolean = False
    Public bolfouraxisoperate64a As Boolean = False
    Public bolfouraxisoperate54a As Boolean = False
    Public bolXYInterpolation02a As Boolean = False
    Public bolXYInterpolation64a As Boolean = False
    Public bolXYInterpolation54a As Boolean = False
    Public bolTwoDMotion32a As Boolean = False
    Public bolTwoDMotion02a As Boolean = False
    Public bolTwoDMotion58a As Boolean = False
    Public bolTwoDMotion54a As Boolean = False
    Public bolTwoDMotion74a As Boolean = False
    Public bolfrmPic32a As Boolean = False
    Public bolfrmPic34a As Boolean = False
    Public bolfrmPic02a As Boolean = False
    Public bolfrmPic44a As Boolean = False
    Public bolfrmPic64a As Boolean = False
    Public bolfrmPic58a As Boolean = False
    Public bolfrmPic54a As Boolean = False
    Public bolfrmPic74a As Boolean = False
    Public bolDB8152Operate58a As Boolean = False
    Public bolDB8152Operate54a As Boolean = False

    ''' <summary>
    ''' The VBFixedArray attributes do not allocate anything, so all three arrays stay Nothing until
    ''' Initialize runs. Call Initialize on every new PCI_INFO before indexing it.
    ''' </summary>
    Public Structure PCI_INFO
        <VBFixedArray(11)> Public baseAddr() As Integer
        <VBFixedArray(11)> Public lcrAddr() As Integer
        <VBFixedArray(11)> Public irqNo() As Integer

        ''' <summary>
        ''' Allocates the three arrays with 12 elements each (indexes 0 to 11).
        ''' </summary>
        Public Sub Initialize()
            baseAddr = New Integer(11) {}
            lcrAddr = New Integer(11) {}
            irqNo = New Integer(11) {}
        End Sub
    End Structure

    Public WinDir As String
    ''' <summary>
    ''' The TreeView* strings hold the node picked in the tree view. The Choice* strings hold the
    ''' card type, card and axis that the helpers below read and update.
    ''' </summary>
    Public TreeViewCardType As String = ""
    Public TreeViewCardNo As String = ""
    Public TreeViewAxisNo As String = ""
    Public ChoiceCardType As String = ""
    Public ChoiceCardNo As String = ""
    Public choiceAxisNo As String = ""
    ''' <summary>
    ''' intChoiceAxisNo is a global axis number across cards: card × intMaxChoiceAxis + local axis.
    ''' With 4 axes per card, card 2 local axis 1 is axis 9.
    ''' </summary>
    Public intChoiceCardNo As Integer = 0
    Public intChoiceAxisNo As Integer = 0
    ''' <summary>
    ''' intMaxChoiceCard is the number of card slots the selection cycles through, and
    ''' intMaxChoiceAxis is the number of axes per card; both must be set before either Next helper
    ''' is called.
    ''' </summary>
    Public intMaxChoiceCard As Integer = 0
    Public intMaxChoiceAxis As Integer = 0
    Public DesFile As String
    Public Size_Renamed As Integer
    Public txtfrmhelp As String
    Public MOTIONCREATOR_Ver As String = "1.17"
    ''' <summary>
    ''' Moves the selection to the next present card while keeping the same local axis. Each step
    ''' adds one card stride to the global axis, and wrapping to card 0 subtracts all strides taken.
    ''' For example, with 4 axes per card and 3 cards, card 1 axis 6 becomes card 2 axis 10; the
    ''' next step wraps to card 0 axis 10 + 4 − 12 = 2. At least one of the first intMaxChoiceCard
    ''' status entries must be True for the loop to end.
    ''' </summary>
    Public Sub NextChoiceCardNo(ByVal CARDS_PCI_Status() As Boolean)
        Do
            intChoiceCardNo += +1
            intChoiceAxisNo += intMaxChoiceAxis
            If intChoiceCardNo >= intMaxChoiceCard Then
                intChoiceCardNo = 0
                intChoiceAxisNo -= (intMaxChoiceAxis * intMaxChoiceCard)
            End If
        Loop While CARDS_PCI_Status(intChoiceCardNo) = False
        ' Only the card string is refreshed here, and the numeric axis has already been moved by
        ' whole card strides.
        ChoiceCardNo = "Card " & intChoiceCardNo
    End Sub

    ''' <summary>
    ''' Advances the global axis by one and derives its card by integer division. With 4 axes per
    ''' card and 3 cards, axis 7 becomes 8 on card 8 \ 4 = 2, and axis 11 wraps to 12 ≥ 12, giving
    ''' card 0 axis 0. If the derived card is absent, control passes to NextChoiceCardNo, which
    ''' keeps the local axis offset and skips to the next present card.
    ''' </summary>
    Public Sub NextCoiceAxisNo(ByVal CARDS_PCI_Status() As Boolean)
        intChoiceAxisNo += 1
        If intChoiceAxisNo >= (intMaxChoiceAxis * intMaxChoiceCard) Then
            intChoiceCardNo = 0
            intChoiceAxisNo = 0
        End If
        ' Integer division by zero throws in VB.NET, so an unset axes-per-card value falls back to
        ' card 0.
        If intMaxChoiceAxis <> 0 Then
            intChoiceCardNo = intChoiceAxisNo \ intMaxChoiceAxis
        Else
            intChoiceCardNo = 0
        End If
        If CARDS_PCI_Status(intChoiceCardNo) = True Then
            ChoiceCardNo = "Card " & intChoiceCardNo
            choiceAxisNo = "Axis " & intChoiceAxisNo
        Else
            NextChoiceCardNo(CARDS_PCI_Status)
        End If
    End Sub
    ''' <summary>
    ''' Clears the address, IRQ and version labels, then fills them from the driver calls for the
    ''' selected card type. Models without base-address or IRQ queries leave those fields blank, and
    ''' a card type with no matching Case leaves everything blank. Hex shows addresses in
    ''' hexadecimal, and Str puts a leading space before non-negative numbers.
    ''' </summary>
    Public Sub DisplayCardInfo()
        Dim baseaddr, baseaddr2, irqlevel As Integer
        Dim lhv As Integer
        Dim lsv As Integer
        Dim ldv As Integer
        Dim lsv3 As Integer

        '   Address Init
        frmTreeView0.Base_Address.Text = ""
        frmTreeView0.Base_Address2.Text = ""
        frmTreeView0.IRQ_Level.Text = ""
        frmTreeView0.HV_Label.Text = ""
        frmTreeView0.SV_Label.Text = ""
        frmTreeView0.DV_Label.Text = ""
        Select Case ChoiceCardType
            Case "PCI-8132"
                ' Each driver call returns its values through ByRef arguments into the local
                ' variables, and those variables are then shown.
                B_8132_Get_IRQ_Channel(intChoiceCardNo, irqlevel)
                B_8132_Get_Base_Addr(intChoiceCardNo, baseaddr, baseaddr2)
                frmTreeView0.Base_Address.Text = (Hex(baseaddr))
                frmTreeView0.Base_Address2.Text = (Hex(baseaddr2))
                frmTreeView0.IRQ_Level.Text = (Str(irqlevel))
                B_8132_version_info(intChoiceCardNo, lhv, lsv, ldv)
                frmTreeView0.HV_Label.Text = (Str(lhv))
                frmTreeView0.SV_Label.Text = (Str(lsv))
                frmTreeView0.DV_Label.Text = (Str(ldv))
                frmTreeView0.SV_Label3.Text = ("")
            Case "PCI-8134"
                W_8134_Get_IRQ_Channel(intChoiceCardNo, irqlevel)
                W_8134_Get_Base_Addr(intChoiceCardNo, baseaddr)
                frmTreeView0.Base_Address.Text = (Hex(baseaddr))
                frmTreeView0.Base_Address2.Text = ("")
                frmTreeView0.IRQ_Level.Text = (Str(irqlevel))
                version_info(intChoiceCardNo, lhv, lsv, ldv)
                frmTreeView0.HV_Label.Text = (Str(lhv))
                frmTreeView0.SV_Label.Text = (Str(lsv))
                frmTreeView0.DV_Label.Text = (Str(ldv))
                frmTreeView0.SV_Label3.Text = ("")
            Case "PCI-8102"
                frmTreeView0.Base_Address.Text = ("")
                frmTreeView0.Base_Address2.Text = ("")
                frmTreeView0.IRQ_Level.Text = ("")
                ' The order of the version outputs differs between models' driver calls. The
                ' variable names, not their positions, decide which label each value lands in.
                B_8102_get_version(intChoiceCardNo, lhv, ldv, lsv)
                frmTreeView0.HV_Label.Text = (Str(lhv))
                frmTreeView0.SV_Label.Text = (Str(lsv))
                frmTreeView0.DV_Label.Text = (Str(ldv))
                frmTreeView0.SV_Label3.Text = ("")
            Case "PCI-8144"
                frmTreeView0.Base_Address.Text = ("")
                frmTreeView0.Base_Address2.Text = ("")
                frmTreeView0.IRQ_Level.Text = ("")
                ' For this model the labels are mapped differently from the others: HV shows ldv,
                ' SV shows lhv, DV shows lsv, and only this case fills SV_Label3.
                B_8144_get_version(intChoiceCardNo, lhv, lsv3, ldv, lsv)
                frmTreeView0.HV_Label.Text = (Str(ldv))
                frmTreeView0.SV_Label.Text = (Str(lhv))
                frmTreeView0.SV_Label3.Text = (Str(lsv3))
                frmTreeView0.DV_Label.Text = (Str(lsv))
            Case "PCI-8158"
                frmTreeView0.Base_Address.Text = ("")
                frmTreeView0.Base_Address2.Text = ("")
                frmTreeView0.IRQ_Level.Text = ("")
                B_8158_get_version(intChoiceCardNo, lhv, ldv, lsv)
                frmTreeView0.HV_Label.Text = (Str(lhv))
                frmTreeView0.SV_Label.Text = (Str(lsv))
                frmTreeView0.DV_Label.Text = (Str(ldv))
                frmTreeView0.SV_Label3.Text = ("")
            Case "PCI-8154"
                frmTreeView0.Base_Address.Text = ("")
                frmTreeView0.Base_Address2.Text = ("")
                frmTreeView0.IRQ_Level.Text = ("")
                B_8154_get_version(intChoiceCardNo, lhv, ldv, lsv)
                frmTreeView0.HV_Label.Text = (Str(lhv))
                frmTreeView0.SV_Label.Text = (Str(lsv))
                frmTreeView0.DV_Label.Text = (Str(ldv))
                frmTreeView0.SV_Label3.Text = ("")
            Case "PCI-8164"
                B_8164_get_base_addr(intChoiceCardNo, baseaddr)
                frmTreeView0.Base_Address.Text = (Hex(baseaddr))
                frmTreeView0.Base_Address2.Text = ("")
                ' baseaddr is reused here to receive the IRQ channel. This is only correct because
                ' the address was already written to its label on the line above, so those two
                ' steps must stay in this order.
                B_8164_get_irq_channel(intChoiceCardNo, baseaddr)
                frmTreeView0.IRQ_Level.Text = (Str(baseaddr))
                B_8164_version_info(intChoiceCardNo, lhv, lsv, ldv)
                frmTreeView0.HV_Label.Text = (Str(lhv))
                frmTreeView0.SV_Label.Text = (Str(lsv))
                frmTreeView0.DV_Label.Text = (Str(ldv))
                frmTreeView0.SV_Label3.Text = ("")
            Case "PCI-8174"
                frmTreeView0.Base_Address.Text = ("")
                frmTreeView0.Base_Address2.Text = ("")
                frmTreeView0.IRQ_Level.Text = ("")
                B_8174_get_version(intChoiceCardNo, lhv, ldv, lsv)
                frmTreeView0.HV_Label.Text = (Str(lhv))
                frmTreeView0.SV_Label.Text = (Str(lsv))
                frmTreeView0.DV_Label.Text = (Str(ldv))
                frmTreeView0.SV_Label3.Text = ("")
        End Select

    End Sub

    ''' <summary>
    ''' Decodes a 16-bit presence mask: bit n set marks slot n present. Max is set to the highest
    ''' set bit plus one, and the return value is the number of set bits. For example, mask 10
    ''' (binary 1010) marks slots 1 and 3, sets Max to 4 and returns 2. With a zero mask every slot
    ''' is False, Max keeps its old value and the result is 0.
    ''' </summary>
    Function CARDS_Status(ByVal intCARDS_PCI_Status As Integer, ByRef Max_CARDS_PCI_Status As Integer, ByRef CARDS_PCI_Status() As Boolean) As Integer
        Dim intCntBit As Integer
        Dim intCount As Integer = 0
        CARDS_Status = 0
        For intCntBit = 0 To 15
            ' 2 ^ n is a Double in VB, and it is converted to an integer type for the bitwise And
            ' with the mask.
            If (intCARDS_PCI_Status And (2 ^ intCntBit)) <> 0 Then
                CARDS_PCI_Status(intCntBit) = True
                intCount += 1
                Max_CARDS_PCI_Status = intCntBit + 1
            Else
                CARDS_PCI_Status(intCntBit) = False
            End If
        Next intCntBit
        Return intCount
    End Function
    ''' <summary>
    ''' Treats the input as a plain card count rather than a mask. For example, 3 marks slots 0, 1
    ''' and 2, sets Max to 3 and returns 3. Zero or a negative number marks nothing and leaves Max
    ''' unchanged, and anything above 16 is capped at 16 slots.
    ''' </summary>
    Function CARDS_Status_Old(ByVal intCARDS_PCI_Status As Integer, ByRef Max_CARDS_PCI_Status As Integer, ByRef CARDS_PCI_Status() As Boolean) As Integer
        Dim intCntBit As Integer
        Dim intCount As Integer = 0
        CARDS_Status_Old = 0
        For intCntBit = 0 To 15
            If (intCntBit < intCARDS_PCI_Status) Then
                CARDS_PCI_Status(intCntBit) = True
                intCount += 1
                Max_CARDS_PCI_Status = intCntBit + 1
            Else
                CARDS_PCI_Status(intCntBit) = False
            End If
        Next intCntBit
        Return intCount
    End Function
    ''' <summary>
    ''' Maps status codes 0 to 21 to text. Any other code matches no Case, so the function returns
    ''' its default value, Nothing.
    ''' </summary>
    Function Check_io_sts(ByVal intsts As Integer) As String
        Select Case intsts
            Case 0
                Check_io_sts = "Normal stopped condition"
            Case 1
                Check_io_sts = "Waiting for DR"
            Case 2
                Check_io_sts = "Waiting for CSTA"
            Case 3
                Check_io_sts = "Wait Internal Sync. Signal"
            Case 4
                Check_io_sts = "Wait another axis to stop"
            Case 5
                Check_io_sts = "Wait ERC timer completion"
            Case 6
                Check_io_sts = "Wait Dircetion change timer completion"
            Case 7
                Check_io_sts = "backlash corrcting"
            Case 8
                Check_io_sts = "Wait PA/PB"
            Case 9
                Check_io_sts = "At FA speed"
            Case 10
                Check_io_sts = "At FL Speed"
            Case 11
                Check_io_sts = "Accelerating"
            Case 12
                Check_io_sts = "At FH Speed"
            Case 13
                Check_io_sts = "Decelerating"
            Case 14
                Check_io_sts = "Wait INP"
            Case 15
                Check_io_sts = "Others(Controlling Start)"
            Case 16
                Check_io_sts = "SALM"
            Case 17
                Check_io_sts = "SPEL"
            Case 18
                Check_io_sts = "SMEL"
            Case 19
                Check_io_sts = "SEMG"
            Case 20
                Check_io_sts = "SSTP"
            Case 21
                Check_io_sts = "SERC"
        End Select
    End Function

    ''' <summary>
    ''' The screens' worker threads call this where they would pump window messages: only the thread
    ''' that owns the screen and runs its message loop pumps them (Mono's X11 crashes when a worker
    ''' thread runs DoEvents); a worker thread yields instead. Mono raises an MDI child's Load, where
    ''' the workers start, before the screen records its thread, so InvokeRequired alone is False there.
    ''' </summary>
    Public Sub DoEventsOnUIThread(ByVal Screen As System.Windows.Forms.Control)
        If Screen.IsHandleCreated AndAlso Not Screen.InvokeRequired AndAlso System.Windows.Forms.Application.MessageLoop Then
            System.Windows.Forms.Application.DoEvents()
        Else
            ' Sleeping 1 ms gives up the time slice, so a worker that polls in a loop does not
            ' spin at full CPU.
            System.Threading.Thread.Sleep(1)
        End If
    End Sub

    ''' <summary>
    ''' The speed profile windows (SpeedProfile##b): one label over a fixed window, above the screens.
    ''' </summary>
    Public Function SpeedProfileLabel(ByVal Window As Form) As Label
        ' The label sits 12 px from the top-left, and the client area is 12 + 300 + 12 wide by 12
        ' + 130 + 12 high, so the margins are equal on all sides. The fixed border and the removed
        ' Minimize and Maximize buttons keep that layout from being resized.
        Dim Label1 As New Label()
        Label1.Location = New Point(12, 12)
        Label1.Size = New Size(300, 130)
        Window.Controls.Add(Label1)
        Window.ClientSize = New Size(324, 154)
        Window.FormBorderStyle = FormBorderStyle.FixedSingle
        Window.MaximizeBox = False
        Window.MinimizeBox = False
        Window.StartPosition = FormStartPosition.CenterScreen
        Window.TopMost = True
        Return Label1
    End Function

    ''' <summary>Titles a speed profile window with the chosen card and axis and writes the profile in its label.</summary>
    Public Sub ShowSpeedProfile(ByVal Window As Form, ByVal Label1 As Label, ByVal Model As String, ByVal StartVelocity As String, ByVal MaximumVelocity As String, ByVal Times As String, ByVal SCurve As String)
        ' The title reads the shared card and axis selection, so call this after the selection has
        ' been updated. Str adds a leading space, so the numbers appear after a double space.
        Window.Text = Model & " Card Number = " & Str(intChoiceCardNo) & "      Axis Number = " & Str(intChoiceAxisNo)
        ' Times arrives already formatted and is placed on its own line. The four parts are joined
        ' with CRLF so the label shows four lines.
        Label1.Text = "Start Velocity = " & StartVelocity & vbCrLf & "Maximum Velocity = " & MaximumVelocity & vbCrLf & Times & vbCrLf & "S-curve: " & SCurve
    End Sub
End Module
