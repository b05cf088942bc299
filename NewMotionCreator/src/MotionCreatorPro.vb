' Acts as the MDI parent window of a motion-card utility. On load it looks in the Windows system
' directory for the driver DLL of each enabled card family, initialises that family through its
' driver call and records how many cards remain usable. It then attaches every configuration,
' operation, drawing and help child window to itself but shows only the tree view. The
' Total_CARDS_PCI_* counts set at load are the state close_card reads at shutdown, and the bol*
' flags, held outside this class, tell Closing and ResetForm which child windows to act on.
Imports System.ComponentModel

Public Class MotionCreatorPro

    ''' <summary>
    ''' Calls the base constructor and builds the designer controls; all hardware detection and
    ''' child-window wiring is left to the Load handler, so nothing card-related exists until the
    ''' form is loaded.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        '此為 Windows Form 設計工具所需的呼叫。
        InitializeComponent()

        '在 InitializeComponent() 呼叫之後加入任何初始設定

    End Sub

#Region "Global variables"
    ' MDI Create Flag
    Private m_IsLoaded As Boolean = False
    ''' <summary>
    ''' Wraps m_IsLoaded, which starts as False; the getter and setter do no checks and raise no
    ''' events, so any caller can overwrite the flag at any time.
    ''' </summary>
    Public Property IsLoaded() As Boolean
        Get
            IsLoaded = m_IsLoaded
        End Get
        Set(ByVal NewValue As Boolean)
            m_IsLoaded = NewValue
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Runs once when the parent window loads; each card family is handled independently and in a
    ''' fixed order (8132, 8134, 8102, 8144, 8158, 8154, 8164, 8174), and a family whose Detect_
    ''' flag is False keeps whatever Total and MAX values it already had.
    ''' </summary>
    Private Sub NewMotionCreator_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Holds the result of each Dir lookup; an empty string here means the driver DLL was not
        ' found.
        Dim FoundFile As String = ""

        'Detect Windows\System Directory
        WinDir = Space(64)
        ' Fills the 64-character space buffer with the system directory path; the API writes a
        ' null terminator after the path, and that terminator is what the next line searches for.
        GetSystemDirectory(WinDir, 64)
        ' InStr is 1-based, so subtracting 1 gives the path length: for example, a 19-character
        ' path puts the null at position 20, giving 19. If no null were present InStr would return
        ' 0, Size_Renamed would become -1 and Strings.Left on the next line would throw.
        Size_Renamed = InStr(WinDir, vbNullChar) - 1
        ' Trims the buffer to the bare path so file names can be appended with a leading
        ' backslash; later blocks trim WinDir again with the same length, which gives the same
        ' string.
        WinDir = Strings.Left(WinDir, Size_Renamed)

        If Detect_CARDS_PCI_8132 = True Then
            'Call DLL file for Windows during DOS Mode Program Executing
            DesFile = WinDir + "\8132.DLL"
            ' Dir returns the file name when a normal file matches the path and an empty string
            ' otherwise, so it acts as an existence check before any driver entry point is called.
            FoundFile = Dir(DesFile, FileAttribute.Normal)
            If FoundFile <> "" Then
                ' The initialise call fills Total_CARDS_PCI_8132 with the number of cards the
                ' driver reports, which is then passed on to CARDS_Status_Old.
                Call B_8132_InitialA(Total_CARDS_PCI_8132)
                ' The count is replaced by what CARDS_Status_Old returns from the driver count,
                ' the family maximum and the per-slot status array, so close_card later uses this
                ' value rather than the raw driver count.
                Total_CARDS_PCI_8132 = CARDS_Status_Old(Total_CARDS_PCI_8132, MAX_CARDS_PCI_8132, CARDS_PCI_8132_Status)
            Else
                ' Setting both the count and the maximum to zero when the DLL is absent makes
                ' close_card skip this family, so no close call is made into a driver that was
                ' never loaded.
                Total_CARDS_PCI_8132 = 0
                MAX_CARDS_PCI_8132 = 0
            End If
        End If

        ' Follows the same find, initialise and count steps as the 8132 block, using the W_8134
        ' initialise call and CARDS_Status_Old.
        If Detect_CARDS_PCI_8134 = True Then
            'Call DLL file for Windows during DOS Mode Program Executing
            DesFile = Strings.Left(WinDir, Size_Renamed) + "\8134.DLL"
            FoundFile = Dir(DesFile, FileAttribute.Normal)
            If FoundFile <> "" Then
                Call W_8134_InitialA(Total_CARDS_PCI_8134)
                Total_CARDS_PCI_8134 = CARDS_Status_Old(Total_CARDS_PCI_8134, MAX_CARDS_PCI_8134, CARDS_PCI_8134_Status)
            Else
                Total_CARDS_PCI_8134 = 0
                MAX_CARDS_PCI_8134 = 0
            End If
        End If

        If Detect_CARDS_PCI_8102 = True Then
            'Call DLL file for Windows during DOS Mode Program Executing
            DesFile = Strings.Left(WinDir, Size_Renamed) + "\8102.DLL"
            FoundFile = Dir(DesFile, FileAttribute.Normal)
            If FoundFile <> "" Then
                ' Unlike the 8132, 8134 and 8164 families, this initialise call takes a second
                ' argument (passed as 0) and its result goes through CARDS_Status rather than
                ' CARDS_Status_Old; the 8144, 8158, 8154 and 8174 blocks below follow the same
                ' pattern.
                Call B_8102_initial(Total_CARDS_PCI_8102, 0)
                Total_CARDS_PCI_8102 = CARDS_Status(Total_CARDS_PCI_8102, MAX_CARDS_PCI_8102, CARDS_PCI_8102_Status)
            Else
                Total_CARDS_PCI_8102 = 0
                MAX_CARDS_PCI_8102 = 0
            End If
        End If

        If Detect_CARDS_PCI_8144 = True Then
            'Call DLL file for Windows during DOS Mode Program Executing
            DesFile = Strings.Left(WinDir, Size_Renamed) + "\8144.DLL"
            FoundFile = Dir(DesFile, FileAttribute.Normal)
            If FoundFile <> "" Then
                Call B_8144_initial(Total_CARDS_PCI_8144, 0)
                Total_CARDS_PCI_8144 = CARDS_Status(Total_CARDS_PCI_8144, MAX_CARDS_PCI_8144, CARDS_PCI_8144_Status)
            Else
                Total_CARDS_PCI_8144 = 0
                MAX_CARDS_PCI_8144 = 0
            End If
        End If

        If Detect_CARDS_PCI_8158 = True Then
            'Call DLL file for Windows during DOS Mode Program Executing
            DesFile = Strings.Left(WinDir, Size_Renamed) + "\8158.DLL"
            FoundFile = Dir(DesFile, FileAttribute.Normal)
            If FoundFile <> "" Then
                Call B_8158_initial(Total_CARDS_PCI_8158, 0)
                Total_CARDS_PCI_8158 = CARDS_Status(Total_CARDS_PCI_8158, MAX_CARDS_PCI_8158, CARDS_PCI_8158_Status)
            Else
                Total_CARDS_PCI_8158 = 0
                MAX_CARDS_PCI_8158 = 0
            End If
        End If

        If Detect_CARDS_PCI_8154 = True Then
            'Call DLL file for Windows during DOS Mode Program Executing
            DesFile = Strings.Left(WinDir, Size_Renamed) + "\8154.DLL"
            FoundFile = Dir(DesFile, FileAttribute.Normal)
            If FoundFile <> "" Then
                Call B_8154_initial(Total_CARDS_PCI_8154, 0)
                Total_CARDS_PCI_8154 = CARDS_Status(Total_CARDS_PCI_8154, MAX_CARDS_PCI_8154, CARDS_PCI_8154_Status)
            Else
                Total_CARDS_PCI_8154 = 0
                MAX_CARDS_PCI_8154 = 0
            End If
        End If

        If Detect_CARDS_PCI_8164 = True Then
            'Call DLL file for Windows during DOS Mode Program Executing
            DesFile = Strings.Left(WinDir, Size_Renamed) + "\8164.DLL"
            FoundFile = Dir(DesFile, FileAttribute.Normal)
            If FoundFile <> "" Then
                ' The 8164 family uses the one-argument initialise form and CARDS_Status_Old, like
                ' 8132 and 8134.
                Call B_8164_initial(Total_CARDS_PCI_8164)
                Total_CARDS_PCI_8164 = CARDS_Status_Old(Total_CARDS_PCI_8164, MAX_CARDS_PCI_8164, CARDS_PCI_8164_Status)
            Else
                Total_CARDS_PCI_8164 = 0
                MAX_CARDS_PCI_8164 = 0
            End If
        End If

        If Detect_CARDS_PCI_8174 = True Then
            'Call DLL file for Windows during DOS Mode Program Executing
            DesFile = Strings.Left(WinDir, Size_Renamed) + "\8174.DLL"
            FoundFile = Dir(DesFile, FileAttribute.Normal)
            If FoundFile <> "" Then
                ' This value is handed unchanged to the 8174 initialise call as its third
                ' argument; it is local and not kept after this block.
                Dim type_of_cards As Integer = 6553
                Call B_8174_initial(Total_CARDS_PCI_8174, 0, type_of_cards)
                Total_CARDS_PCI_8174 = CARDS_Status(Total_CARDS_PCI_8174, MAX_CARDS_PCI_8174, CARDS_PCI_8174_Status)
            Else
                Total_CARDS_PCI_8174 = 0
                MAX_CARDS_PCI_8174 = 0
            End If
        End If

        ' Cascade layout is requested before the tree view is shown, so it arranges only the MDI
        ' children that exist at that point.
        LayoutMdi(System.Windows.Forms.MdiLayout.Cascade)
        'Create frmTreeView(frmTreeView)
        'Sub  frmTreeView Load
        frmTreeView0.MdiParent = Me
        ' The tree view is the only child shown at load; every other child below is just given
        ' this window as its MDI parent and stays hidden until shown elsewhere.
        frmTreeView0.Show()

        'Create 32 axes Configure screen
        Config32a.MdiParent = Me
        'Create 34 axes Configure screen
        Config34a.MdiParent = Me
        'Create 02 axes configure screen
        Config02a.MdiParent = Me
        'Create 44 axes configure screen
        Config44a.MdiParent = Me
        'Create 58 axes configure screen
        Config58a.MdiParent = Me
        'Create 54 axes configure screen
        Config54a.MdiParent = Me
        'Create 64 axes configure screen
        Config64a.MdiParent = Me
        'Create 74 axes configure screen
        Config74a.MdiParent = Me
        '32 single axis operations screens are created from MDI form.
        Operate32a.MdiParent = Me
        '34 single axis operations screens are created from MDI form.
        Operate34a.MdiParent = Me
        '02 single axis operations screens are created from MDI form.
        Operate02a.MdiParent = Me
        '44 single axis operations screens are created from MDI form.
        Operate44a.MdiParent = Me
        '58 single axis operations screens are created from MDI form.
        Operate58a.MdiParent = Me
        '54 single axis operations screens are created from MDI form.
        Operate54a.MdiParent = Me
        '64 single axis operations screens are created from MDI form.
        Operate64a.MdiParent = Me
        '74 single axis operations screens are created from MDI form.
        Operate74a.MdiParent = Me
        'Sub Main\twoaxisoperate(02) form load
        twoaxisoperate02a.MdiParent = Me
        'Sub Main\twoaxisoperate(32) form load
        twoaxisoperate32a.MdiParent = Me
        'Sub Main\twoaxisoperate(34) form load
        twoaxisoperate34a.MdiParent = Me
        'Sub Main\twoaxisoperate(58) form load
        twoaxisoperate58a.MdiParent = Me
        'Sub Main\twoaxisoperate(54) form load
        twoaxisoperate54a.MdiParent = Me
        'Sub Main\twoaxisoperate(64) form load
        twoaxisoperate64a.MdiParent = Me
        'Sub Main\fouraxisoperate(34) form load
        fouraxisoperate34a.MdiParent = Me
        'Sub Main\fouraxisoperate(44) form load
        fouraxisoperate44a.MdiParent = Me
        'Sub Main\fouraxisoperate(58) form load
        fouraxisoperate58a.MdiParent = Me
        'Sub Main\fouraxisoperate(54) form load
        fouraxisoperate54a.MdiParent = Me
        'Sub Main\fouraxisoperate(64) form load
        fouraxisoperate64a.MdiParent = Me
        'Sub Main\twoDMotion(02)MDI form load
        TwoDMotion02a.MdiParent = Me
        'Sub Main\twoDMotion(58)MDI form load
        TwoDMotion58a.MdiParent = Me
        'Sub Main\twoDMotion(54)MDI form load
        TwoDMotion54a.MdiParent = Me
        ' The drawing windows for each card family are attached here as well, so they open inside
        ' this MDI client area when shown.
        frmPic32a.MdiParent = Me
        frmPic34a.MdiParent = Me
        frmPic02a.MdiParent = Me
        frmPic44a.MdiParent = Me
        frmPic58a.MdiParent = Me
        frmPic54a.MdiParent = Me
        frmPic64a.MdiParent = Me
        frmPic74a.MdiParent = Me

        '8152 Operation Form create
        'Sub Main\DB8152Operate(58)MDI form load
        DB8152Operate58a.MdiParent = Me
        'Sub Main\DB8152Operate(54)MDI form load
        DB8152Operate54a.MdiParent = Me
        'Create frmhelpa form
        frmhelpa.MdiParent = Me

    End Sub

    ''' <summary>
    ''' Closing through Me.Close runs the Closing handler, so the menu exit shuts down child windows
    ''' and cards the same way as the window's own close button.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs before the window closes and never sets e.Cancel, so closing always goes ahead; child
    ''' windows are closed first and the cards last.
    ''' </summary>
    Private Sub NewMotionCreator_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        'Target:CloseMDIchildform()
        frmTreeView0.Close()

        'Then close Help Form
        If bolfrmhelpa Then
            ' Help is closed only when bolfrmhelpa is set; the toolbar handler sets that flag on
            ' show but does not clear it on hide, so a hidden help window is still closed here.
            frmhelpa.Close()
        End If

        'When program exit
        'You have to close all of initial seceen successful(include Config, Operate, Coordinate form)
        'or it will make that danger on your program operate

        If bolConfig32a Then Config32a.Close()
        ' Each Config window is closed only when its own bol flag is True, so windows never marked
        ' as open are left alone.
        If bolConfig34a Then Config34a.Close()
        If bolConfig02a Then Config02a.Close()
        If bolConfig44a Then Config44a.Close()
        If bolConfig58a Then Config58a.Close()
        If bolConfig54a Then Config54a.Close()
        If bolConfig64a Then Config64a.Close()
        If bolConfig74a Then Config74a.Close()
        'Turn off Operate Screen
        If bolOperate32a Then Operate32a.Close()
        If bolOperate34a Then Operate34a.Close()
        If bolOperate02a Then Operate02a.Close()
        If bolOperate44a Then Operate44a.Close()
        If bolOperate58a Then Operate58a.Close()
        If bolOperate54a Then Operate54a.Close()
        If bolOperate64a Then Operate64a.Close()
        If bolOperate74a Then Operate74a.Close()
        'Turn off two Axis Operate(02) Screen
        If boltwoaxisoperate02a Then twoaxisoperate02a.Close()
        'Turn off two Axis Operate(32) Screen
        If boltwoaxisoperate32a Then twoaxisoperate32a.Close()
        'Turn off two Axis Operate(34) Screen
        If boltwoaxisoperate34a Then twoaxisoperate34a.Close()
        'Turn off two Axis Operate(58) Screen
        If boltwoaxisoperate58a Then twoaxisoperate58a.Close()
        'Turn off two Axis Operate(54) Screen
        If boltwoaxisoperate54a Then twoaxisoperate54a.Close()
        'Turn off two Axis Operate(64) Screen
        If boltwoaxisoperate64a Then twoaxisoperate64a.Close()
        'Turn off four Axis Operate(34) Screen
        If bolfouraxisoperate34a Then fouraxisoperate34a.Close()
        'Turn off four Axis Operate(44) Screen
        If bolfouraxisoperate44a Then fouraxisoperate44a.Close()
        'Turn off four Axis Operate(58) Screen
        If bolfouraxisoperate58a Then fouraxisoperate58a.Close()
        'Turn off four Axis Operate(54) Screen
        If bolfouraxisoperate54a Then fouraxisoperate54a.Close()
        'Turn off four Axes Motion Operate(64) Screen
        If bolfouraxisoperate64a Then fouraxisoperate64a.Close()
        'Turn off two D Motion Operate Screen
        If bolTwoDMotion02a Then TwoDMotion02a.Close()
        ' The 2D-motion windows exist only for the 02, 58 and 54 families, which matches the set
        ' attached in the Load handler.
        If bolTwoDMotion58a Then TwoDMotion58a.Close()
        If bolTwoDMotion54a Then TwoDMotion54a.Close()
        'Draw(32) form closing
        If bolfrmPic32a Then frmPic32a.Close()
        'Draw(34) form closing
        If bolfrmPic34a Then frmPic34a.Close()
        'Draw(02) form closing
        If bolfrmPic02a Then frmPic02a.Close()
        'Draw(44) form closing
        If bolfrmPic44a Then frmPic44a.Close()
        'Draw(58) form closing
        If bolfrmPic58a Then frmPic58a.Close()
        'Draw(54) form closing
        If bolfrmPic54a Then frmPic54a.Close()
        'Draw(64) form closing
        If bolfrmPic64a Then frmPic64a.Close()
        'Draw(74) form closing
        If bolfrmPic74a Then frmPic74a.Close()

        '8152 Operation Form close
        If bolDB8152Operate58a Then DB8152Operate58a.Close()
        ' Only the 58 and 54 variants of the DB8152 operation window exist, both attached at load
        ' and both closed here under their own flags.
        If bolDB8152Operate54a Then DB8152Operate54a.Close()

        ' Releasing the cards comes after every child window is closed, so no child can still be
        ' calling into a card driver after its close call.
        Call close_card() 'close card when Program Close.
    End Sub

    ''' <summary>
    ''' Puts the tree view and every open child window back at fixed positions and sizes inside the
    ''' MDI client area: tree view on the left at 260 by 650, help across the bottom, and each work
    ''' window to the right of the tree view starting at x = 260.
    ''' </summary>
    Private Sub ResetForm()
        ' Keeps the current cursor so it can be put back after the wait cursor shown during the
        ' relayout.
        Dim OldCursor As System.Windows.Forms.Cursor = Me.Cursor

        ' The wait cursor stays on while all the hide, move and show steps run, and is put back
        ' only on the last line.
        Me.Cursor = Cursors.WaitCursor
        'Hide frmTreeView form
        frmTreeView0.Hide()
        'Initial frmTreeView
        frmTreeView0.Location = New System.Drawing.Point(0, 0)
        ' A width of 260 matches the x = 260 at which every work window below is placed, so the
        ' two columns sit side by side without overlapping.
        frmTreeView0.Size = New System.Drawing.Size(260, 650)
        'Reshow frmTreeView
        frmTreeView0.Show()

        ' Resetting the Help form if it was open:
        If bolfrmhelpa = True Then
            ' Each window is hidden, moved, resized and then shown again, so it reappears in its
            ' new place instead of moving while visible.
            frmhelpa.Hide()
            ' Placed at y = 510 with height 140, the help window's bottom edge lines up with the
            ' 650-pixel height of the other windows, while its 1020 width spans the whole layout.
            frmhelpa.Location = New System.Drawing.Point(0, 510)
            frmhelpa.Size = New System.Drawing.Size(1020, 140)
            frmhelpa.Show()
        End If

        ' Only windows whose bol flag is True are moved and shown again, so a reset never opens a
        ' window that was not already in use.
        If bolConfig32a = True Then
            Config32a.Hide()
            Config32a.Location = New System.Drawing.Point(260, 0)
            ' A width of 760 at x = 260 gives a right edge of 1020, the same width used for the
            ' help window.
            Config32a.Size = New System.Drawing.Size(760, 650)
            Config32a.Show()
        End If


        If bolConfig34a = True Then
            Config34a.Hide()
            Config34a.Location = New System.Drawing.Point(260, 0)
            Config34a.Size = New System.Drawing.Size(760, 650)
            Config34a.Show()
        End If


        If bolConfig02a = True Then
            Config02a.Hide()
            Config02a.Location = New System.Drawing.Point(260, 0)
            Config02a.Size = New System.Drawing.Size(760, 650)
            Config02a.Show()
        End If


        If bolConfig44a = True Then
            Config44a.Hide()
            Config44a.Location = New System.Drawing.Point(260, 0)
            Config44a.Size = New System.Drawing.Size(760, 650)
            Config44a.Show()
        End If

        If bolConfig58a = True Then
            Config58a.Hide()
            Config58a.Location = New System.Drawing.Point(260, 0)
            Config58a.Size = New System.Drawing.Size(760, 650)
            Config58a.Show()
        End If


        If bolConfig54a = True Then
            Config54a.Hide()
            Config54a.Location = New System.Drawing.Point(260, 0)
            Config54a.Size = New System.Drawing.Size(760, 650)
            Config54a.Show()
        End If

        If bolConfig64a = True Then
            Config64a.Hide()
            Config64a.Location = New System.Drawing.Point(260, 0)
            Config64a.Size = New System.Drawing.Size(760, 650)
            Config64a.Show()
        End If

        If bolConfig74a = True Then
            Config74a.Hide()
            Config74a.Location = New System.Drawing.Point(260, 0)
            Config74a.Size = New System.Drawing.Size(760, 650)
            Config74a.Show()
        End If

        If bolOperate32a = True Then
            Operate32a.Hide()
            Operate32a.Location = New System.Drawing.Point(260, 0)
            ' Operate32a is the only window given a width of 890 instead of 760, so its right edge
            ' ends at 1150 rather than 1020.
            Operate32a.Size = New System.Drawing.Size(890, 650)
            Operate32a.Show()
        End If


        If bolOperate34a = True Then
            Operate34a.Hide()
            Operate34a.Location = New System.Drawing.Point(260, 0)
            Operate34a.Size = New System.Drawing.Size(760, 650)
            Operate34a.Show()
        End If


        If bolOperate02a = True Then
            Operate02a.Hide()
            Operate02a.Location = New System.Drawing.Point(260, 0)
            Operate02a.Size = New System.Drawing.Size(760, 650)
            Operate02a.Show()
        End If


        If bolOperate44a = True Then
            Operate44a.Hide()
            Operate44a.Location = New System.Drawing.Point(260, 0)
            Operate44a.Size = New System.Drawing.Size(760, 650)
            Operate44a.Show()
        End If

        If bolOperate58a = True Then
            Operate58a.Hide()
            Operate58a.Location = New System.Drawing.Point(260, 0)
            Operate58a.Size = New System.Drawing.Size(760, 650)
            Operate58a.Show()
        End If

        If bolOperate54a = True Then
            Operate54a.Hide()
            Operate54a.Location = New System.Drawing.Point(260, 0)
            Operate54a.Size = New System.Drawing.Size(760, 650)
            Operate54a.Show()
        End If


        If bolOperate64a = True Then
            Operate64a.Hide()
            Operate64a.Location = New System.Drawing.Point(260, 0)
            Operate64a.Size = New System.Drawing.Size(760, 650)
            Operate64a.Show()
        End If

        If bolOperate74a = True Then
            Operate74a.Hide()
            Operate74a.Location = New System.Drawing.Point(260, 0)
            Operate74a.Size = New System.Drawing.Size(760, 650)
            Operate74a.Show()
        End If

        If boltwoaxisoperate02a = True Then
            twoaxisoperate02a.Hide()
            twoaxisoperate02a.Location = New System.Drawing.Point(260, 0)
            twoaxisoperate02a.Size = New System.Drawing.Size(760, 650)
            twoaxisoperate02a.Show()
        End If

        If boltwoaxisoperate32a = True Then
            twoaxisoperate32a.Hide()
            twoaxisoperate32a.Location = New System.Drawing.Point(260, 0)
            twoaxisoperate32a.Size = New System.Drawing.Size(760, 650)
            twoaxisoperate32a.Show()
        End If

        If boltwoaxisoperate34a = True Then
            twoaxisoperate34a.Hide()
            twoaxisoperate34a.Location = New System.Drawing.Point(260, 0)
            twoaxisoperate34a.Size = New System.Drawing.Size(760, 650)
            twoaxisoperate34a.Show()
        End If

        If boltwoaxisoperate58a = True Then
            twoaxisoperate58a.Hide()
            twoaxisoperate58a.Location = New System.Drawing.Point(260, 0)
            twoaxisoperate58a.Size = New System.Drawing.Size(760, 650)
            twoaxisoperate58a.Show()
        End If

        If boltwoaxisoperate54a = True Then
            twoaxisoperate54a.Hide()
            twoaxisoperate54a.Location = New System.Drawing.Point(260, 0)
            twoaxisoperate54a.Size = New System.Drawing.Size(760, 650)
            twoaxisoperate54a.Show()
        End If

        If boltwoaxisoperate64a = True Then
            twoaxisoperate64a.Hide()
            twoaxisoperate64a.Location = New System.Drawing.Point(260, 0)
            twoaxisoperate64a.Size = New System.Drawing.Size(760, 650)
            twoaxisoperate64a.Show()
        End If


        If bolfouraxisoperate34a = True Then
            fouraxisoperate34a.Hide()
            fouraxisoperate34a.Location = New System.Drawing.Point(260, 0)
            fouraxisoperate34a.Size = New System.Drawing.Size(760, 650)
            fouraxisoperate34a.Show()
        End If

        If bolfouraxisoperate44a = True Then
            fouraxisoperate44a.Hide()
            fouraxisoperate44a.Location = New System.Drawing.Point(260, 0)
            fouraxisoperate44a.Size = New System.Drawing.Size(760, 650)
            fouraxisoperate44a.Show()
        End If


        If bolfouraxisoperate58a = True Then
            fouraxisoperate58a.Hide()
            fouraxisoperate58a.Location = New System.Drawing.Point(260, 0)
            fouraxisoperate58a.Size = New System.Drawing.Size(760, 650)
            fouraxisoperate58a.Show()
        End If

        If bolfouraxisoperate54a = True Then
            fouraxisoperate54a.Hide()
            fouraxisoperate54a.Location = New System.Drawing.Point(260, 0)
            fouraxisoperate54a.Size = New System.Drawing.Size(760, 650)
            fouraxisoperate54a.Show()
        End If

        If bolfouraxisoperate64a = True Then
            fouraxisoperate64a.Hide()
            fouraxisoperate64a.Location = New System.Drawing.Point(260, 0)
            fouraxisoperate64a.Size = New System.Drawing.Size(760, 650)
            fouraxisoperate64a.Show()
        End If

        If bolTwoDMotion02a = True Then
            TwoDMotion02a.Hide()
            TwoDMotion02a.Location = New System.Drawing.Point(260, 0)
            TwoDMotion02a.Size = New System.Drawing.Size(760, 650)
            TwoDMotion02a.Show()
        End If

        If bolTwoDMotion58a = True Then
            TwoDMotion58a.Hide()
            TwoDMotion58a.Location = New System.Drawing.Point(260, 0)
            TwoDMotion58a.Size = New System.Drawing.Size(760, 650)
            TwoDMotion58a.Show()
        End If


        If bolTwoDMotion54a = True Then
            TwoDMotion54a.Hide()
            TwoDMotion54a.Location = New System.Drawing.Point(260, 0)
            TwoDMotion54a.Size = New System.Drawing.Size(760, 650)
            TwoDMotion54a.Show()
        End If


        If bolfrmPic32a = True Then
            frmPic32a.Hide()
            frmPic32a.Location = New System.Drawing.Point(260, 0)
            frmPic32a.Size = New System.Drawing.Size(760, 650)
            frmPic32a.Show()
        End If


        If bolfrmPic34a = True Then
            frmPic34a.Hide()
            frmPic34a.Location = New System.Drawing.Point(260, 0)
            frmPic34a.Size = New System.Drawing.Size(760, 650)
            frmPic34a.Show()
        End If


        If bolfrmPic02a = True Then
            frmPic02a.Hide()
            frmPic02a.Location = New System.Drawing.Point(260, 0)
            frmPic02a.Size = New System.Drawing.Size(760, 650)
            frmPic02a.Show()
        End If

        If bolfrmPic44a = True Then
            frmPic44a.Hide()
            frmPic44a.Location = New System.Drawing.Point(260, 0)
            frmPic44a.Size = New System.Drawing.Size(760, 650)
            frmPic44a.Show()
        End If


        If bolfrmPic58a = True Then
            frmPic58a.Hide()
            frmPic58a.Location = New System.Drawing.Point(260, 0)
            frmPic58a.Size = New System.Drawing.Size(760, 650)
            frmPic58a.Show()
        End If


        If bolfrmPic54a = True Then
            frmPic54a.Hide()
            frmPic54a.Location = New System.Drawing.Point(260, 0)
            frmPic54a.Size = New System.Drawing.Size(760, 650)
            frmPic54a.Show()
        End If

        If bolfrmPic64a = True Then
            frmPic64a.Hide()
            frmPic64a.Location = New System.Drawing.Point(260, 0)
            frmPic64a.Size = New System.Drawing.Size(760, 650)
            frmPic64a.Show()
        End If

        If bolfrmPic74a = True Then
            frmPic74a.Hide()
            frmPic74a.Location = New System.Drawing.Point(260, 0)
            frmPic74a.Size = New System.Drawing.Size(760, 650)
            frmPic74a.Show()
        End If

        '8152 Operation Screen
        If bolDB8152Operate58a = True Then
            DB8152Operate58a.Hide()
            DB8152Operate58a.Location = New System.Drawing.Point(260, 0)
            DB8152Operate58a.Size = New System.Drawing.Size(760, 650)
            DB8152Operate58a.Show()
        End If

        If bolDB8152Operate54a = True Then
            DB8152Operate54a.Hide()
            DB8152Operate54a.Location = New System.Drawing.Point(260, 0)
            DB8152Operate54a.Size = New System.Drawing.Size(760, 650)
            DB8152Operate54a.Show()
        End If
        ' Putting the saved cursor back ends the wait state that began before the first window was
        ' moved.
        Me.Cursor = OldCursor
    End Sub

    ''' <summary>
    ''' Builds a 16-character binary string from the first 16 status slots and shows it in a message
    ''' box after the given label; the array must have at least 16 elements or indexing throws, and
    ''' the function returns no value.
    ''' </summary>
    Private Function SHOW_CARDS_Status(ByVal msg As String, ByVal CARDS_Status() As Boolean) As Object
        Dim i As Integer
        Dim Out As String
        ' Each slot is prepended, so slot 0 ends up as the rightmost character: with slots 0 and 2
        ' True and the rest False, the text reads 0000000000000101.
        For i = 0 To 15
            If CARDS_Status(i) = True Then
                ' Out starts as Nothing, which VB string concatenation treats as empty, so the
                ' first pass yields a one-character string.
                Out = "1" + Out
            Else
                Out = "0" + Out
            End If
        Next
        MsgBox(msg + ":" + Out)
    End Function

    ''' <summary>
    ''' Dispatches toolbar clicks by the button's Tag string; a Tag that matches none of the three
    ''' cases does nothing.
    ''' </summary>
    Private Sub ToolBar1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick

        Select Case e.Button.Tag
            Case "OpenHelp"

                ' The help button acts as a toggle, and Pushed reflects its state after the click,
                ' so pressed shows help and released hides it.
                If e.Button.Pushed = True Then
                    frmhelpa.Show()
                    ' The flag is set only here; hiding help on the next line leaves it True, so
                    ' ResetForm will show the help window again and Closing will still close it.
                    bolfrmhelpa = True
                Else
                    frmhelpa.Hide()
                End If

            ' Goes through Me.Close, which raises the Closing handler, so the toolbar exit runs
            ' the same shutdown path as the menu exit.
            Case "btnExit"
                Me.Close()

            ' Rearranges the open windows using the fixed layout in ResetForm.
            Case "btnResetForm"
                Call ResetForm()
        End Select


    End Sub

    ''' <summary>
    ''' Releases each card family whose usable count is nonzero, reading the counts set during Load;
    ''' a family that was not found or not enabled keeps a count of zero and is skipped.
    ''' </summary>
    Public Sub close_card()
        Dim i As Integer = 0

        ' The 8102, 8144, 8158, 8154, 8164 and 8174 families are closed with one call each, with
        ' no card index.
        If Total_CARDS_PCI_8102 <> 0 Then
            Call B_8102_close()
        End If
        If Total_CARDS_PCI_8132 <> 0 Then
            ' The 8132 family is closed one card at a time by index: for example, a count of 2
            ' gives B_8132_Close(0) and then B_8132_Close(1).
            For i = 0 To Total_CARDS_PCI_8132 - 1
                Call B_8132_Close(i)
            Next
        End If

        ' The 8134 family is also closed per card index from 0 to Total_CARDS_PCI_8134 - 1, like
        ' the 8132 family.
        If Total_CARDS_PCI_8134 <> 0 Then
            For i = 0 To Total_CARDS_PCI_8134 - 1
                Call W_8134_Close(i)
            Next
        End If

        If Total_CARDS_PCI_8144 <> 0 Then
            Call B_8144_close()
        End If

        If Total_CARDS_PCI_8158 <> 0 Then
            Call B_8158_close()
        End If

        If Total_CARDS_PCI_8154 <> 0 Then
            Call B_8154_close()
        End If

        If Total_CARDS_PCI_8164 <> 0 Then
            Call B_8164_close()
        End If

        ' The 8174 family is the last one closed, after every other family has been released.
        If Total_CARDS_PCI_8174 <> 0 Then
            Call B_8174_close()
        End If

    End Sub
End Class
