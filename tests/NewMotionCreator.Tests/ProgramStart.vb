<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program once for all tests as its start command does: the card stand-in's settings
''' (two 8158 and two 8164 cards; no 8102 card, whose tree load waits on an InputBox), a system
''' folder of the test's own, then MotionCreatorPro shown, which detects the cards and builds the tree.
''' </summary>
Public Module ProgramStart
    Public ReadOnly SysDir As String = Path.Combine(Path.GetTempPath(), "nmct" & Process.GetCurrentProcess().Id)
    Private Main As MotionCreatorPro

    Public Function Started() As MotionCreatorPro
        If Main Is Nothing Then
            Directory.CreateDirectory(SysDir)
            Environment.SetEnvironmentVariable("NMC_SYSDIR", SysDir)
            Environment.SetEnvironmentVariable("NMC_CARDS_8102", "0")
            Environment.SetEnvironmentVariable("NMC_CARDS_8158", "2")
            Environment.SetEnvironmentVariable("NMC_CARDS_8164", "2")
            Main = New MotionCreatorPro()
            Main.Show()
            Application.DoEvents()
        End If
        Return Main
    End Function

    ''' <summary>Selects the tree node of this path, as a click on it does.</summary>
    Public Sub SelectNode(ByVal FullPath As String)
        Started()
        Dim n As TreeNode = FindNode(frmTreeView0.TreeView1.Nodes, FullPath)
        Assert.NotNull(n)
        frmTreeView0.TreeView1.SelectedNode = n
        Application.DoEvents()
    End Sub

    Public Function FindNode(ByVal Nodes As TreeNodeCollection, ByVal FullPath As String) As TreeNode
        For Each n As TreeNode In Nodes
            If n.FullPath = FullPath Then Return n
            Dim c As TreeNode = FindNode(n.Nodes, FullPath)
            If c IsNot Nothing Then Return c
        Next
        Return Nothing
    End Function

    ''' <summary>Raises a control's MouseDown as a press of a mouse button on it does.</summary>
    Public Sub PressOn(ByVal c As Control, Optional ByVal Button As MouseButtons = MouseButtons.Left)
        GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, New Object() {New MouseEventArgs(Button, 1, 1, 1, 0)})
    End Sub

    ' What the card stand-in last received, and a test's setting of an axis's io bits.
    <DllImport("libcards.so", CharSet:=CharSet.Ansi)>
    Public Function nmc_get(ByVal entry As String, ByVal key As Integer, ByVal argno As Integer) As Double
    End Function

    <DllImport("libcards.so")>
    Public Function nmc_set_io(ByVal family As Integer, ByVal card As Integer, ByVal axis As Integer, ByVal bits As Integer) As Integer
    End Function

    ' Runs a screen's handler as its event does.
    Public Sub Raise(ByVal target As Object, ByVal handler As String, ByVal ParamArray args() As Object)
        target.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, args)
    End Sub

    ' Runs show, which shows the dialog modally, and while it is up shuts it with its Close button or,
    ' byItsBox, with its window's close box (the title bar's X, which takes Form.Close's path).
    Public Sub CloseWithItsButtonOrBox(ByVal byItsBox As Boolean, ByVal dialog As Form, ByVal show As Action)
        Dim closer As New Timer With {.Interval = 30}
        AddHandler closer.Tick, Sub()
                                    If Not dialog.Modal Then Return
                                    If byItsBox Then dialog.Close() Else Raise(dialog, "Close_Renamed_Click", dialog, EventArgs.Empty)
                                End Sub
        closer.Start()
        show()
        closer.Stop()
    End Sub

    ' A click on cell i of a DBoolean: the state is set and its ButtonClick handler runs.
    Public Sub Press(ByVal form As Object, ByVal box As AxDBoolean, ByVal handler As String, ByVal cell As Short, ByVal state As Short)
        box.SetState(cell, state)
        Raise(form, handler, box, New _DDBooleanEvents_ButtonClickEvent(cell, state))
    End Sub

    ' A value the screens wrote to an INI file in the system folder.
    Public Function Ini(ByVal file As String, ByVal section As String, ByVal key As String) As String
        Dim buf As String = New String(Chr(0), 255)
        GetPrivateProfileString(section, key, "", buf, 256, WinDir & "\" & file)
        Return Left(buf, InStr(buf, Chr(0)) - 1)
    End Function
End Module
