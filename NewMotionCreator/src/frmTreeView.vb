''' <summary>
''' Builds a navigation tree of the detected motion cards, their axes and their function pages, and
''' opens a matching child window in the MDI parent whenever the user selects a node. Load fills the
''' tree through MakeItemRoot, MakeItem and MakeItemSameRoot, which all use TreeView1.SelectedNode
''' as a cursor: MakeItem moves the cursor down into the node it adds, while MakeItemSameRoot adds a
''' child and then puts the cursor back. AfterSelect splits the selected node's path into card-type,
''' card and axis strings, closes every open sub-window through CloseSubForm, turns the strings into
''' numeric choice globals in RenewChoiceCardAxis, and then shows the window for that node. Each
''' sub-window is tracked by a pair of globals, a Boolean flag and a form instance, that Show and
''' Close keep in step, and IsLoaded keeps AfterSelect idle until Load has finished.
''' </summary>
Public Class frmTreeView

    ''' <summary>
    ''' InitializeComponent must run before any other code here uses TreeView1, because every tree
    ''' method reads or changes that control.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region " Default Instance "

    ''' <summary>
    ''' Holds the shared instance handed out by DefInstance. It is replaced when it is Nothing or
    ''' has been disposed, so a closed form is never handed out again.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As frmTreeView
    ''' <summary>
    ''' Set True only while the DefInstance getter is constructing a new form, and reset to False as
    ''' soon as the constructor returns.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean

    ''' <summary>
    ''' The getter creates the instance lazily on first use. The setter accepts any form, including
    ''' Nothing, and the next Get then builds a fresh one.
    ''' </summary>
    Public Shared Property DefInstance() As frmTreeView
        Get
            ' A modeless form that has been closed is disposed, so testing IsDisposed as well as
            ' Nothing makes a new form after the user closes the old one, instead of handing back
            ' a dead object.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New frmTreeView
                m_InitializingDefInstance = False
            End If
            ' Assigning to the property name sets the Get return value, which is the usual Visual
            ' Basic way to return from a property.
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmTreeView)
            m_vb6FormDefInstance = Value
        End Set
    End Property

#End Region

#Region " Class Code "

    ''' <summary>
    ''' Starts False so that all the AfterSelect events raised while Load moves the selection around
    ''' are ignored.
    ''' </summary>
    Private m_IsLoaded As Boolean = False
    ''' <summary>
    ''' A public setter, so other code can set this False to stop AfterSelect from opening windows,
    ''' and back to True to restart it.
    ''' </summary>
    Public Property IsLoaded() As Boolean
        Get
            Return m_IsLoaded
        End Get
        Set(ByVal Value As Boolean)
            m_IsLoaded = Value
        End Set
    End Property
    ''' <summary>
    ''' Rebuilds the tree from the detected-card globals. It re-initialises PCI-8102 cards with an
    ''' auto or manual card ID chosen by the user, and adds one branch per card model that has
    ''' cards. The finished tree shows "FENVEVIA" &gt; "Motion" &gt; model &gt; "Hardware" &gt; "Card
    ''' N" &gt; "Axis M", and the model's "Functions" node has function names below it.
    ''' </summary>
    Private Sub TreeViewFind_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles MyBase.Load
        Dim I, J As Integer
        ' The As New clauses create TreeNode objects that are never put in the tree. Each variable
        ' is later overwritten with TreeView1.SelectedNode and kept only as a saved cursor
        ' position, such as a model node or its Hardware or Functions node.
        Dim NewNodeCardHW, NewNodeCardFunc As New System.Windows.Forms.TreeNode
        Dim NewNodeCardHWNode8132, NewNodeCardHWNode8132CardNo, NewNodeCardFuncNode8132 As New System.Windows.Forms.TreeNode
        Dim NewNodeCardHWNode8134, NewNodeCardHWNode8134CardNo, NewNodeCardFuncNode8134 As New System.Windows.Forms.TreeNode
        Dim NewNodeTree8102, NewNodeCardHWNode8102CardNo, NewNodeCardFuncNode8102 As New System.Windows.Forms.TreeNode
        Dim NewNodeTree8144, NewNodeCardHWNode8144CardNo, NewNodeCardFuncNode8144 As New System.Windows.Forms.TreeNode
        Dim NewNodeTree8158, NewNodeCardHWNode8158CardNo, NewNodeCardFuncNode8158 As New System.Windows.Forms.TreeNode
        Dim NewNodeTree8154, NewNodeCardHWNode8154CardNo, NewNodeCardFuncNode8154 As New System.Windows.Forms.TreeNode
        Dim NewNodeTree8164, NewNodeCardHWNode8164CardNo, NewNodeCardFuncNode8164 As New System.Windows.Forms.TreeNode
        Dim NewNodeTree8174, NewNodeCardHWNode8174CardNo, NewNodeCardFuncNode8174 As New System.Windows.Forms.TreeNode
        ' Holds the prompt text first and then the user's reply from InputBox.
        Dim ans As String

        ' Init Tree

        TreeView1.Nodes.Clear()
        ' MakeItemRoot adds the top-level node and selects it, and NewNodeCardFunc keeps a
        ' reference to that root node.
        MakeItemRoot("FENVEVIA", 0)
        NewNodeCardFunc = TreeView1.SelectedNode

        ' MakeItem adds "Motion" under the selected root and selects it. NewNodeCardHW then
        ' remembers Motion as the parent that every model branch below is attached to.
        MakeItem("Motion", 0)
        NewNodeCardHW = TreeView1.SelectedNode

        ' This re-initialisation runs before any branch is drawn, so the PCI-8102 count and status
        ' array used by the PCI-8102 branch already reflect the card ID mode chosen here.
        If Total_CARDS_PCI_8102 <> 0 Then

            ' The PCI-8102 cards are closed first and then initialised again by B_8102_initial
            ' with the ID mode chosen below.
            HSL_Motion.B_8102_close()

            ' Builds a two-option prompt. Each option is followed by two CR-LF pairs, so a blank
            ' line separates it from the next.
            ans = ""
            ans = ans & "0.Auto select Card ID"
            ans = ans & vbCr & vbLf
            ans = ans & vbCr & vbLf
            ans = ans & "1.Manual select Card ID"
            ans = ans & vbCr & vbLf
            ans = ans & vbCr & vbLf
            ans = ans & "<Input 0 or 1>"

            ' InputBox returns an empty string when the user cancels, and that reply is handled
            ' like any other text below.
            ans = InputBox(ans, "Input 8102 Cards Manual_ID")

            Dim Manual_ID As Integer
            ' Only the exact reply "1" selects manual IDs. Any other text, including "", " 1" or
            ' "01", falls back to 0, automatic selection.
            If ans = "1" Then
                Manual_ID = 1
            Else
                Manual_ID = 0
            End If

            ' The current card count and the chosen mode go to the initialisation call. The count
            ' is then replaced on the next line, so the later Total_CARDS_PCI_8102 test uses the
            ' value that CARDS_Status returns.
            HSL_Motion.B_8102_initial(Total_CARDS_PCI_8102, Manual_ID)
            ' CARDS_Status gets the old total, the maximum and the status array, and its result
            ' becomes the new total. If the result is 0, the whole PCI-8102 branch below is
            ' skipped.
            Total_CARDS_PCI_8102 = CARDS_Status(Total_CARDS_PCI_8102, MAX_CARDS_PCI_8102, CARDS_PCI_8102_Status)
        End If


        ' Init Tree
        If Total_CARDS_PCI_8132 <> 0 Then
            ' Each model block first moves the cursor back to Motion, because the block before it
            ' left the selection deep inside its own Functions subtree. Without this step the
            ' model node would be nested under the previous model's last node.
            TreeView1.SelectedNode = NewNodeCardHW
            ' MakeItem adds the model node under Motion and selects it, and the next MakeItem adds
            ' "Hardware" under the model node. The model's image index (1 here) is used for both
            ' nodes.
            MakeItem("PCI-8132", 1)
            NewNodeCardHWNode8132 = TreeView1.SelectedNode
            TreeView1.SelectedNode = NewNodeCardHWNode8132
            MakeItem("Hardware", 1)
            NewNodeCardHWNode8132CardNo = TreeView1.SelectedNode
            ' Every slot from 0 to MAX-1 is visited, but only slots whose status is True get a
            ' node. Card numbers are therefore slot indices and can have gaps: if only slots 0 and
            ' 2 are present, the tree shows "Card 0" and "Card 2".
            For I = 0 To MAX_CARDS_PCI_8132 - 1
                ' The cursor is reset to Hardware on each pass because MakeItem below moves it
                ' into the new Card node. Without the reset, Card 1 would end up nested under Card
                ' 0.
                TreeView1.SelectedNode = NewNodeCardHWNode8132CardNo
                If CARDS_PCI_8132_Status(I) = True Then
                    MakeItem("Card " & CStr(I), 5)
                    ' Axis numbers run on across cards rather than restarting at 0 for each card.
                    ' With two axes per card, card 1 gets "Axis 2" and "Axis 3" (2*1+0 and 2*1+1).
                    ' MakeItemSameRoot leaves the Card node selected, so both axes become its
                    ' children.
                    For J = 0 To 1
                        MakeItemSameRoot("Axis " & CInt(2 * I + J), 6)
                    Next J
                End If
            Next I
            ' Going back to the model node makes "Functions" a sibling of "Hardware" rather than a
            ' child of the last card.
            TreeView1.SelectedNode = NewNodeCardHWNode8132
            MakeItem("Functions", 1)
            NewNodeCardFuncNode8132 = TreeView1.SelectedNode
            TreeView1.SelectedNode = NewNodeCardFuncNode8132
            ' These texts must equal the strings that AfterSelect compares with TreeViewCardNo, or
            ' selecting the node opens the model's picture window instead of the function window.
            MakeItemSameRoot("1-Axes Operate", 6)
            MakeItemSameRoot("2-Axes Operate", 6)
        End If

        ' Same layout as the PCI-8132 block, but with four axes per card. Card 2 gets "Axis 8"
        ' through "Axis 11" (4*2+0 to 4*2+3).
        If Total_CARDS_PCI_8134 <> 0 Then
            TreeView1.SelectedNode = NewNodeCardHW
            MakeItem("PCI-8134", 2)
            NewNodeCardHWNode8134 = TreeView1.SelectedNode
            TreeView1.SelectedNode = NewNodeCardHWNode8134
            MakeItem("Hardware", 2)
            NewNodeCardHWNode8134CardNo = TreeView1.SelectedNode
            For I = 0 To MAX_CARDS_PCI_8134 - 1
                TreeView1.SelectedNode = NewNodeCardHWNode8134CardNo
                If CARDS_PCI_8134_Status(I) = True Then
                    MakeItem("Card " & CStr(I), 5)
                    ' Four axes per card, matching intMaxChoiceAxis = 4 for this model in
                    ' RenewChoiceCardAxis.
                    For J = 0 To 3
                        MakeItemSameRoot("Axis " & CInt(4 * I + J), 6)
                    Next J
                End If
            Next I
            TreeView1.SelectedNode = NewNodeCardHWNode8134
            MakeItem("Functions", 2)
            NewNodeCardFuncNode8134 = TreeView1.SelectedNode
            TreeView1.SelectedNode = NewNodeCardFuncNode8134
            MakeItemSameRoot("1-Axes Operate", 6)
            MakeItemSameRoot("2-Axes Operate", 6)
            ' PCI-8134 adds "4-Axes Operate" and "2D-Motion" to the two function nodes that
            ' PCI-8132 also has.
            MakeItemSameRoot("4-Axes Operate", 6)
            MakeItemSameRoot("2D-Motion", 6)
        End If

        ' Init Tree
        If Total_CARDS_PCI_8102 <> 0 Then
            ' This branch reads the total recomputed by the re-initialisation above. Branches are
            ' appended under Motion in the order of these blocks, so PCI-8102 appears after
            ' PCI-8132 and PCI-8134 and not in numeric order.
            TreeView1.SelectedNode = NewNodeCardHW
            ' The PCI-8102 nodes use image index 3. The remaining models all share index 4.
            MakeItem("PCI-8102", 3)
            NewNodeTree8102 = TreeView1.SelectedNode
            TreeView1.SelectedNode = NewNodeTree8102
            MakeItem("Hardware", 3)
            NewNodeCardHWNode8102CardNo = TreeView1.SelectedNode
            ' Two axes per card, numbered 2*I+J as for PCI-8132.
            For I = 0 To MAX_CARDS_PCI_8102 - 1
                TreeView1.SelectedNode = NewNodeCardHWNode8102CardNo
                If CARDS_PCI_8102_Status(I) = True Then
                    MakeItem("Card " & CStr(I), 5)
                    For J = 0 To 1
                        MakeItemSameRoot("Axis " & CInt(2 * I + J), 6)
                    Next J
                End If
            Next I
            TreeView1.SelectedNode = NewNodeTree8102
            MakeItem("Functions", 3)
            NewNodeCardFuncNode8102 = TreeView1.SelectedNode
            TreeView1.SelectedNode = NewNodeCardFuncNode8102
            MakeItemSameRoot("1-Axes Operate", 6)
            MakeItemSameRoot("2-Axes Operate", 6)
            MakeItemSameRoot("2D-Motion", 6)
            MakeItemSameRoot("XY-Interpolation", 6)
        End If

        ' PCI-8144 has four axes per card and only the "1-Axes Operate" and "4-Axes Operate"
        ' function nodes.
        If Total_CARDS_PCI_8144 <> 0 Then
            TreeView1.SelectedNode = NewNodeCardHW
            MakeItem("PCI-8144", 4)
            NewNodeTree8144 = TreeView1.SelectedNode
            TreeView1.SelectedNode = NewNodeTree8144
            MakeItem("Hardware", 4)
            NewNodeCardHWNode8144CardNo = TreeView1.SelectedNode
            For I = 0 To MAX_CARDS_PCI_8144 - 1
                TreeView1.SelectedNode = NewNodeCardHWNode8144CardNo
                If CARDS_PCI_8144_Status(I) = True Then
                    MakeItem("Card " & CStr(I), 5)
                    For J = 0 To 3
                        MakeItemSameRoot("Axis " & CInt(4 * I + J), 6)
                    Next J
                End If
            Next I
            TreeView1.SelectedNode = NewNodeTree8144
            MakeItem("Functions", 4)
            NewNodeCardFuncNode8144 = TreeView1.SelectedNode
            TreeView1.SelectedNode = NewNodeCardFuncNode8144
            MakeItemSameRoot("1-Axes Operate", 6)
            MakeItemSameRoot("4-Axes Operate", 6)
        End If

        ' Init Tree
        If Total_CARDS_PCI_8158 <> 0 Then
            ' PCI-8158 has eight axes per card, so card 1 lists "Axis 8" through "Axis 15" (8*1+0
            ' to 8*1+7), matching intMaxChoiceAxis = 8 in RenewChoiceCardAxis.
            TreeView1.SelectedNode = NewNodeCardHW
            MakeItem("PCI-8158", 4)
            NewNodeTree8158 = TreeView1.SelectedNode
            TreeView1.SelectedNode = NewNodeTree8158
            MakeItem("Hardware", 4)
            NewNodeCardHWNode8158CardNo = TreeView1.SelectedNode
            For I = 0 To MAX_CARDS_PCI_8158 - 1
                TreeView1.SelectedNode = NewNodeCardHWNode8158CardNo
                If CARDS_PCI_8158_Status(I) = True Then
                    MakeItem("Card " & CStr(I), 5)
                    ' Eight axes per card, the largest count in this form.
                    For J = 0 To 7
                        MakeItemSameRoot("Axis " & CInt(8 * I + J), 6)
                    Next J
                End If
            Next I
            TreeView1.SelectedNode = NewNodeTree8158
            MakeItem("Functions", 4)
            NewNodeCardFuncNode8158 = TreeView1.SelectedNode
            TreeView1.SelectedNode = NewNodeCardFuncNode8158
            MakeItemSameRoot("1-Axes Operate", 6)
            MakeItemSameRoot("2-Axes Operate", 6)
            MakeItemSameRoot("4-Axes Operate", 6)
            ' #15202 , "2D-Motion for 8158
            MakeItemSameRoot("2D-Motion", 6)
            ' "DB8152-ECAM" is matched by the PCI-8158 case in AfterSelect, which opens
            ' DB8152Operate58.
            MakeItemSameRoot("DB8152-ECAM", 6)
        End If

        ' PCI-8154 uses the same four-axis layout and the same five function nodes as PCI-8158,
        ' including "2D-Motion" and "DB8152-ECAM".
        If Total_CARDS_PCI_8154 <> 0 Then
            TreeView1.SelectedNode = NewNodeCardHW
            MakeItem("PCI-8154", 4)
            NewNodeTree8154 = TreeView1.SelectedNode
            TreeView1.SelectedNode = NewNodeTree8154
            MakeItem("Hardware", 4)
            NewNodeCardHWNode8154CardNo = TreeView1.SelectedNode
            For I = 0 To MAX_CARDS_PCI_8154 - 1
                TreeView1.SelectedNode = NewNodeCardHWNode8154CardNo
                If CARDS_PCI_8154_Status(I) = True Then
                    MakeItem("Card " & CStr(I), 5)
                    For J = 0 To 3
                        MakeItemSameRoot("Axis " & CInt(4 * I + J), 6)
                    Next J
                End If
            Next I
            TreeView1.SelectedNode = NewNodeTree8154
            MakeItem("Functions", 4)
            NewNodeCardFuncNode8154 = TreeView1.SelectedNode
            TreeView1.SelectedNode = NewNodeCardFuncNode8154
            MakeItemSameRoot("1-Axes Operate", 6)
            MakeItemSameRoot("2-Axes Operate", 6)
            MakeItemSameRoot("4-Axes Operate", 6)
            ' #15202 , "2D-Motion for 8154
            MakeItemSameRoot("2D-Motion", 6)
            MakeItemSameRoot("DB8152-ECAM", 6)
        End If

        ' PCI-8164 has four axes per card, plus an "XY-Interpolation" function node that opens
        ' XYInterpolation64.
        If Total_CARDS_PCI_8164 <> 0 Then
            TreeView1.SelectedNode = NewNodeCardHW
            MakeItem("PCI-8164", 4)
            NewNodeTree8164 = TreeView1.SelectedNode
            TreeView1.SelectedNode = NewNodeTree8164
            MakeItem("Hardware", 4)
            NewNodeCardHWNode8164CardNo = TreeView1.SelectedNode
            For I = 0 To MAX_CARDS_PCI_8164 - 1
                TreeView1.SelectedNode = NewNodeCardHWNode8164CardNo
                If CARDS_PCI_8164_Status(I) = True Then
                    MakeItem("Card " & CStr(I), 5)
                    For J = 0 To 3
                        MakeItemSameRoot("Axis " & CInt(4 * I + J), 6)
                    Next J
                End If
            Next I
            TreeView1.SelectedNode = NewNodeTree8164
            MakeItem("Functions", 4)
            NewNodeCardFuncNode8164 = TreeView1.SelectedNode
            TreeView1.SelectedNode = NewNodeCardFuncNode8164
            MakeItemSameRoot("1-Axes Operate", 6)
            MakeItemSameRoot("2-Axes Operate", 6)
            MakeItemSameRoot("4-Axes Operate", 6)
            MakeItemSameRoot("XY-Interpolation", 6)
        End If

        ' PCI-8174 has four axes per card and two function nodes, "1-Axes Operate" and
        ' "2D-Motion".
        If Total_CARDS_PCI_8174 <> 0 Then
            TreeView1.SelectedNode = NewNodeCardHW
            MakeItem("PCI-8174", 4)
            NewNodeTree8174 = TreeView1.SelectedNode
            TreeView1.SelectedNode = NewNodeTree8174
            MakeItem("Hardware", 4)
            NewNodeCardHWNode8174CardNo = TreeView1.SelectedNode
            For I = 0 To MAX_CARDS_PCI_8174 - 1
                TreeView1.SelectedNode = NewNodeCardHWNode8174CardNo
                If CARDS_PCI_8174_Status(I) = True Then
                    MakeItem("Card " & CStr(I), 5)
                    For J = 0 To 3
                        MakeItemSameRoot("Axis " & CInt(4 * I + J), 6)
                    Next J
                End If
            Next I
            TreeView1.SelectedNode = NewNodeTree8174
            MakeItem("Functions", 4)
            NewNodeCardFuncNode8174 = TreeView1.SelectedNode
            TreeView1.SelectedNode = NewNodeCardFuncNode8174
            MakeItemSameRoot("1-Axes Operate", 6)
            MakeItemSameRoot("2D-Motion", 6)
        End If

        ' The last build step left a node selected, but the AfterSelect it raised was ignored, so
        ' no window opens until the user changes the selection.
        IsLoaded = True

    End Sub
    ''' <summary>
    ''' Adds a child under the current selection, or a top-level node when nothing is selected, and
    ''' then selects the new node. Consecutive calls therefore go down one level each: MakeItem("A")
    ''' followed by MakeItem("B") gives A &gt; B. Callers must set SelectedNode first to choose
    ''' where the node goes.
    ''' </summary>
    Private Sub MakeItem(ByVal strNewItem As String, ByVal intNewItemImage As Integer)

        With TreeView1
            Dim newNode As TreeNode, slctNode As TreeNode
            newNode = New TreeNode(strNewItem)
            ' The current selection decides the parent and must be read before the selection is
            ' moved to the new node.
            slctNode = .SelectedNode

            If slctNode Is Nothing Then
                ' No item is currently selected, so add it to the list
                .Nodes.Add(newNode)
            Else
                ' Add the new item as a child of the selected item
                slctNode.Nodes.Add(newNode)
            End If

            ' Make sure the newly added item is visible
            newNode.EnsureVisible()

            ' Mark the newly added item as the currently selected item
            .SelectedNode = newNode
        End With

        ' SelectedNode now normally refers to the node just added, so the Else branch sets the
        ' image on that node only. The Nothing branch would change the tree-wide default images
        ' instead.
        With TreeView1
            Dim SelectedNode As TreeNode
            SelectedNode = .SelectedNode

            If SelectedNode Is Nothing Then
                .ImageIndex = intNewItemImage
                .SelectedImageIndex = intNewItemImage
            Else
                SelectedNode.ImageIndex = intNewItemImage
                SelectedNode.SelectedImageIndex = intNewItemImage
            End If
        End With

    End Sub
    ''' <summary>
    ''' Adds a child under the current selection like MakeItem, but gives the selection back
    ''' afterwards, so repeated calls add siblings under one parent. For example, with "Card 1"
    ''' selected, two calls add two axis nodes under Card 1 and leave Card 1 selected.
    ''' </summary>
    Private Sub MakeItemSameRoot(ByVal strNewItem As String, ByVal intNewItemImage As Integer)

        ' The New TreeNode is thrown away when the current selection is assigned below, so it
        ' never reaches the tree.
        Dim slctNodeEx As New System.Windows.Forms.TreeNode
        With TreeView1
            Dim newNode As TreeNode, slctNode As TreeNode
            newNode = New TreeNode(strNewItem)
            ' The selection is saved here so it can be restored at the end. If nothing was
            ' selected, this holds Nothing and the restore clears the selection.
            slctNodeEx = TreeView1.SelectedNode
            slctNode = .SelectedNode

            If slctNode Is Nothing Then
                ' No item is currently selected, so add it to the list
                .Nodes.Add(newNode)
            Else
                ' Add the new item as a child of the selected item
                slctNode.Nodes.Add(newNode)
            End If

            ' Make sure the newly added item is visible
            newNode.EnsureVisible()

            ' Mark the newly added item as the currently selected item
            .SelectedNode = newNode

        End With

        With TreeView1
            Dim SelectedNode As TreeNode
            SelectedNode = .SelectedNode

            If SelectedNode Is Nothing Then
                .ImageIndex = intNewItemImage
                .SelectedImageIndex = intNewItemImage
            Else
                SelectedNode.ImageIndex = intNewItemImage
                SelectedNode.SelectedImageIndex = intNewItemImage
            End If
            ' Putting the saved node back is what keeps the parent selected for the next call.
            ' Each of these selection changes raises AfterSelect, and that is why the handler
            ' checks IsLoaded.
            .SelectedNode = slctNodeEx
        End With

    End Sub
    ''' <summary>
    ''' Always adds the node at the top level, whatever is selected. It also sets the tree's default
    ''' ImageIndex and SelectedImageIndex to the same value as the node's, and then selects the new
    ''' node.
    ''' </summary>
    Private Sub MakeItemRoot(ByVal strNewItem As String, ByVal intNewItemImage As Integer)

        With TreeView1
            Dim newNode As TreeNode, slctNode As TreeNode
            newNode = New TreeNode(strNewItem)
            slctNode = .SelectedNode

            ' The tree-wide defaults apply to any node that has no index of its own. Load passes 0
            ' here.
            .ImageIndex = intNewItemImage
            .SelectedImageIndex = intNewItemImage


            .Nodes.Add(newNode)

            ' Make sure the newly added item is visible
            newNode.EnsureVisible()

            ' Mark the newly added item as the currently selected item
            .SelectedNode = newNode
        End With

        With TreeView1
            Dim SelectedNode As TreeNode
            SelectedNode = .SelectedNode
            ' Unlike MakeItem, there is no Nothing check. This relies on the selection having just
            ' been set to the node added above.
            SelectedNode.ImageIndex = intNewItemImage
            SelectedNode.SelectedImageIndex = intNewItemImage
        End With
    End Sub
    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        ' szFullPath holds the selected node's full path, arySplit its parts, and i the index into
        ' those parts.
        Dim szFullPath, arySplit() As String
        Dim i As Integer

        ' IsLoaded becomes True only as the last step of Load. Until then every SelectedNode
        ' assignment made while building the tree raises AfterSelect and returns here, so no
        ' windows open and no choice globals change during construction.
        If Not IsLoaded Then
            Exit Sub
        End If

        ' All three strings are cleared first, so a short path leaves the later parts empty. For
        ' example, "Card 1" sets only the type and card, and "Hardware" sets only the type.
        TreeViewCardType = "" : TreeViewCardNo = "" : TreeViewAxisNo = ""
        ' SelectedNode is the node that raised this event. FullPath joins the texts from the root
        ' down to this node.
        szFullPath = TreeView1.SelectedNode.FullPath
        ' The path uses the tree's path separator, "\" unless PathSeparator is changed. For
        ' example, "FENVEVIA\Motion\PCI-8134\Hardware\Card 1\Axis 5" gives card type "PCI-8134",
        ' card "Card 1" and axis "Axis 5". "FENVEVIA\Motion\PCI-8134\Functions\4-Axes Operate"
        ' gives card type "PCI-8134", card "4-Axes Operate" and no axis.
        arySplit = Split(szFullPath, "\", , CompareMethod.Text)

        ' Only positions 2, 4 and 5 are kept. Position 3, "Hardware" or "Functions", is dropped,
        ' so a Card node and a function node are told apart only by the text in TreeViewCardNo.
        For i = 0 To arySplit.Length - 1
            If i = 2 Then
                TreeViewCardType = arySplit(i)
            ElseIf i = 4 Then
                TreeViewCardNo = arySplit(i)
            ElseIf i = 5 Then
                TreeViewAxisNo = arySplit(i)
            End If
        Next i

        ' Every selection first closes every open sub-window, so at most one sub-window is open
        ' after this handler finishes. Selecting "FENVEVIA" or "Motion" leaves the card type empty,
        ' matches no case, and so just closes everything. The windows close while the choice
        ' globals still hold the previous selection, so each Closed handler stops its own axes.
        Call CloseSubForm()

        ' The choice globals are renewed only after the old windows have closed, and
        ' DisplayCardInfo runs after the renewal, so it sees the new selection.
        RenewChoiceCardAxis()
        DisplayCardInfo()

        ' Activate corrsponding form according to the settings of TreeView
        Select Case TreeViewCardType
            ' Each model case uses the same order: an axis node opens the Config window, a
            ' function name opens its own window, and any other node (the model, Hardware,
            ' Functions or a Card node) opens the picture window. For example, "Card 0" under
            ' PCI-8132 has no axis and matches no function name, so it opens frmPic32.
            Case "PCI-8132"
                If TreeViewAxisNo <> "" Then
                    'Config32
                    If bolConfig32a Then
                        Config32a.Show()
                    Else
                        Config32a = New Config32()
                        Config32a.MdiParent = frmTreeView0.MdiParent
                        Config32a.Location = New Point(260, 0)
                        Config32a.Size = New Size(760, 650)
                        Config32a.Show()
                    End If
                    ' The flag is set after showing, so the next selection's CloseSubForm closes
                    ' this window.
                    bolConfig32a = True
                ElseIf (TreeViewCardNo = "1-Axes Operate") Then
                    'Operate32
                    If bolOperate32a Then
                        Operate32a.Show()
                    Else
                        Operate32a = New Operate32()
                        Operate32a.MdiParent = frmTreeView0.MdiParent
                        Operate32a.Location = New Point(260, 0)
                        Operate32a.Size = New Size(760, 650)
                        Operate32a.Show()
                    End If
                    bolOperate32a = True
                ElseIf (TreeViewCardNo = "2-Axes Operate") Then
                    'Twoaxisoperate32
                    If boltwoaxisoperate32a Then
                        twoaxisoperate32a.Show()
                    Else
                        twoaxisoperate32a = New twoaxisoperate32()
                        twoaxisoperate32a.MdiParent = frmTreeView0.MdiParent
                        twoaxisoperate32a.Location = New Point(260, 0)
                        twoaxisoperate32a.Size = New Size(760, 650)
                        twoaxisoperate32a.Show()
                    End If
                    boltwoaxisoperate32a = True
                Else
                    'Pic32
                    If bolfrmPic32a Then
                        frmPic32a.Show()
                    Else
                        frmPic32a = New frmPic32()
                        frmPic32a.MdiParent = frmTreeView0.MdiParent
                        frmPic32a.Location = New Point(260, 0)
                        frmPic32a.Size = New Size(760, 650)
                        frmPic32a.Show()
                    End If
                    bolfrmPic32a = True
                End If
            Case "PCI-8134"
                ' Axis nodes exist only under Hardware, so a non-empty axis string always means an
                ' axis of this model was picked.
                If TreeViewAxisNo <> "" Then
                    'Config34
                    If bolConfig34a Then
                        Config34a.Show()
                    Else
                        Config34a = New Config34()
                        Config34a.MdiParent = frmTreeView0.MdiParent
                        Config34a.Location = New Point(260, 0)
                        Config34a.Size = New Size(760, 650)
                        Config34a.Show()
                    End If
                    bolConfig34a = True
                ElseIf (TreeViewCardNo = "1-Axes Operate") Then
                    'Operate34
                    If bolOperate34a Then
                        Operate34a.Show()
                    Else
                        Operate34a = New Operate34()
                        Operate34a.MdiParent = frmTreeView0.MdiParent
                        Operate34a.Location = New Point(260, 0)
                        Operate34a.Size = New Size(760, 650)
                        Operate34a.Show()
                    End If
                    bolOperate34a = True
                ElseIf (TreeViewCardNo = "2-Axes Operate") Then
                    'Twoaxisoperate34
                    If boltwoaxisoperate34a Then
                        twoaxisoperate34a.Show()
                    Else
                        twoaxisoperate34a = New twoaxisoperate34()
                        twoaxisoperate34a.MdiParent = frmTreeView0.MdiParent
                        twoaxisoperate34a.Location = New Point(260, 0)
                        twoaxisoperate34a.Size = New Size(760, 650)
                        twoaxisoperate34a.Show()
                    End If
                    boltwoaxisoperate34a = True
                ElseIf (TreeViewCardNo = "4-Axes Operate") Then
                    'fouraxisoperate34
                    If bolfouraxisoperate34a Then
                        fouraxisoperate34a.Show()
                    Else
                        fouraxisoperate34a = New fouraxisoperate34()
                        fouraxisoperate34a.MdiParent = frmTreeView0.MdiParent
                        fouraxisoperate34a.Location = New Point(260, 0)
                        fouraxisoperate34a.Size = New Size(760, 650)
                        fouraxisoperate34a.Show()
                    End If
                    bolfouraxisoperate34a = True
                ElseIf (TreeViewCardNo = "2D-Motion") Then
                    'TwoDMotion32
                    If bolTwoDMotion32a Then
                        TwoDMotion32a.Show()
                    Else
                        TwoDMotion32a = New TwoDMotion32()
                        TwoDMotion32a.MdiParent = frmTreeView0.MdiParent
                        TwoDMotion32a.Location = New Point(260, 0)
                        TwoDMotion32a.Size = New Size(760, 650)
                        TwoDMotion32a.Show()
                    End If
                    bolTwoDMotion32a = True
                Else
                    'Pic34
                    If bolfrmPic34a Then
                        frmPic34a.Show()
                    Else
                        frmPic34a = New frmPic34()
                        frmPic34a.MdiParent = frmTreeView0.MdiParent
                        frmPic34a.Location = New Point(260, 0)
                        frmPic34a.Size = New Size(760, 650)
                        frmPic34a.Show()
                    End If
                    bolfrmPic34a = True
                End If
            ' PCI-8102 adds "2D-Motion" and "XY-Interpolation" function nodes. Their texts must
            ' match the ones added in Load.
            Case "PCI-8102"
                ' The PCI-8102 axis Config window follows the same create, place and show steps as
                ' the other models.
                If TreeViewAxisNo <> "" Then
                    'Config02
                    If bolConfig02a Then
                        Config02a.Show()
                    Else
                        Config02a = New Config02()
                        Config02a.MdiParent = frmTreeView0.MdiParent
                        Config02a.Location = New Point(260, 0)
                        Config02a.Size = New Size(760, 650)
                        Config02a.Show()
                    End If
                    bolConfig02a = True
                ElseIf (TreeViewCardNo = "1-Axes Operate") Then
                    'Operate02
                    If bolOperate02a Then
                        Operate02a.Show()
                    Else
                        Operate02a = New Operate02()
                        Operate02a.MdiParent = frmTreeView0.MdiParent
                        Operate02a.Location = New Point(260, 0)
                        Operate02a.Size = New Size(760, 650)
                        Operate02a.Show()
                    End If
                    bolOperate02a = True
                ElseIf (TreeViewCardNo = "2-Axes Operate") Then
                    'Twoaxisoperate02
                    If boltwoaxisoperate02a Then
                        twoaxisoperate02a.Show()
                    Else
                        twoaxisoperate02a = New twoaxisoperate02()
                        twoaxisoperate02a.MdiParent = frmTreeView0.MdiParent
                        twoaxisoperate02a.Location = New Point(260, 0)
                        twoaxisoperate02a.Size = New Size(760, 650)
                        twoaxisoperate02a.Show()
                    End If
                    boltwoaxisoperate02a = True
                ElseIf (TreeViewCardNo = "2D-Motion") Then
                    'TwoDMotion02
                    If bolTwoDMotion02a Then
                        TwoDMotion02a.Show()
                    Else
                        TwoDMotion02a = New TwoDMotion02()
                        TwoDMotion02a.MdiParent = frmTreeView0.MdiParent
                        TwoDMotion02a.Location = New Point(260, 0)
                        TwoDMotion02a.Size = New Size(760, 650)
                        TwoDMotion02a.Show()
                    End If
                    bolTwoDMotion02a = True
                ElseIf (TreeViewCardNo = "XY-Interpolation") Then
                    'XYInterpolation02
                    If bolXYInterpolation02a Then
                        XYInterpolation02a.Show()
                    Else
                        XYInterpolation02a = New XYInterpolation02()
                        XYInterpolation02a.MdiParent = frmTreeView0.MdiParent
                        XYInterpolation02a.Location = New Point(260, 0)
                        XYInterpolation02a.Size = New Size(760, 650)
                        XYInterpolation02a.Show()
                    End If
                    bolXYInterpolation02a = True
                Else
                    'Pic02
                    If bolfrmPic02a Then
                        frmPic02a.Show()
                    Else
                        frmPic02a = New frmPic02()
                        frmPic02a.MdiParent = frmTreeView0.MdiParent
                        frmPic02a.Location = New Point(260, 0)
                        frmPic02a.Size = New Size(760, 650)
                        frmPic02a.Show()
                    End If
                    bolfrmPic02a = True
                End If
            Case "PCI-8144"
                ' For PCI-8144, the "2-Axes Operate" and "2D-Motion" branches below have no body,
                ' so those names would leave every window closed. Load adds neither node under
                ' PCI-8144.
                If TreeViewAxisNo <> "" Then
                    'Config44
                    If bolConfig44a Then
                        Config44a.Show()
                    Else
                        Config44a = New Config44()
                        Config44a.MdiParent = frmTreeView0.MdiParent
                        Config44a.Location = New Point(260, 0)
                        Config44a.Size = New Size(760, 650)
                        Config44a.Show()
                    End If
                    bolConfig44a = True
                ElseIf (TreeViewCardNo = "1-Axes Operate") Then
                    'Operate44
                    If bolOperate44a Then
                        Operate44a.Show()
                    Else
                        Operate44a = New Operate44()
                        Operate44a.MdiParent = frmTreeView0.MdiParent
                        Operate44a.Location = New Point(260, 0)
                        Operate44a.Size = New Size(760, 650)
                        Operate44a.Show()
                    End If
                    bolOperate44a = True
                ElseIf (TreeViewCardNo = "2-Axes Operate") Then

                ElseIf (TreeViewCardNo = "4-Axes Operate") Then
                    'fouraxisoperate44
                    If bolfouraxisoperate44a Then
                        fouraxisoperate44a.Show()
                    Else
                        fouraxisoperate44a = New fouraxisoperate44()
                        fouraxisoperate44a.MdiParent = frmTreeView0.MdiParent
                        fouraxisoperate44a.Location = New Point(260, 0)
                        fouraxisoperate44a.Size = New Size(760, 650)
                        fouraxisoperate44a.Show()
                    End If
                    bolfouraxisoperate44a = True
                ElseIf (TreeViewCardNo = "2D-Motion") Then

                Else
                    'Pic44
                    If bolfrmPic44a Then
                        frmPic44a.Show()
                    Else
                        frmPic44a = New frmPic44()
                        frmPic44a.MdiParent = frmTreeView0.MdiParent
                        frmPic44a.Location = New Point(260, 0)
                        frmPic44a.Size = New Size(760, 650)
                        frmPic44a.Show()
                    End If
                    bolfrmPic44a = True
                End If
            Case "PCI-8158"
                ' PCI-8158 has the most function windows. Every one of them is closed by
                ' CloseSubForm on the next selection.
                If TreeViewAxisNo <> "" Then
                    'Config58
                    If bolConfig58a Then
                        Config58a.Show()
                    Else
                        Config58a = New Config58()
                        Config58a.MdiParent = frmTreeView0.MdiParent
                        Config58a.Location = New Point(260, 0)
                        Config58a.Size = New Size(760, 650)
                        Config58a.Show()
                    End If
                    bolConfig58a = True
                ElseIf (TreeViewCardNo = "1-Axes Operate") Then
                    'Operate58
                    If bolOperate58a Then
                        Operate58a.Show()
                    Else
                        Operate58a = New Operate58()
                        Operate58a.MdiParent = frmTreeView0.MdiParent
                        Operate58a.Location = New Point(260, 0)
                        Operate58a.Size = New Size(760, 650)
                        Operate58a.Show()
                    End If
                    bolOperate58a = True
                ElseIf (TreeViewCardNo = "2-Axes Operate") Then
                    'twoaxisoperate58
                    If boltwoaxisoperate58a Then
                        twoaxisoperate58a.Show()
                    Else
                        twoaxisoperate58a = New twoaxisoperate58()
                        twoaxisoperate58a.MdiParent = frmTreeView0.MdiParent
                        twoaxisoperate58a.Location = New Point(260, 0)
                        twoaxisoperate58a.Size = New Size(760, 650)
                        twoaxisoperate58a.Show()
                    End If
                    boltwoaxisoperate58a = True
                ElseIf (TreeViewCardNo = "4-Axes Operate") Then
                    'fouraxisoperate58
                    If bolfouraxisoperate58a Then
                        fouraxisoperate58a.Show()
                    Else
                        fouraxisoperate58a = New fouraxisoperate58()
                        fouraxisoperate58a.MdiParent = frmTreeView0.MdiParent
                        fouraxisoperate58a.Location = New Point(260, 0)
                        fouraxisoperate58a.Size = New Size(760, 650)
                        fouraxisoperate58a.Show()
                    End If
                    bolfouraxisoperate58a = True
                ElseIf (TreeViewCardNo = "2D-Motion") Then
                    'TwoDMotion58
                    If bolTwoDMotion58a Then
                        TwoDMotion58a.Show()
                    Else
                        TwoDMotion58a = New TwoDMotion58()
                        TwoDMotion58a.MdiParent = frmTreeView0.MdiParent
                        TwoDMotion58a.Location = New Point(260, 0)
                        TwoDMotion58a.Size = New Size(760, 650)
                        TwoDMotion58a.Show()
                    End If
                    bolTwoDMotion58a = True
                    ' #15202 , form2 display DB8152-ECAM
                ElseIf TreeViewCardNo = "DB8152-ECAM" Then
                    'DB8152Operate58
                    If bolDB8152Operate58a Then
                        DB8152Operate58a.Show()
                    Else
                        DB8152Operate58a = New DB8152Operate58()
                        DB8152Operate58a.MdiParent = frmTreeView0.MdiParent
                        DB8152Operate58a.Location = New Point(260, 0)
                        DB8152Operate58a.Size = New Size(760, 650)
                        DB8152Operate58a.Show()
                    End If
                    bolDB8152Operate58a = True
                Else
                    'Pic58
                    If bolfrmPic58a Then
                        frmPic58a.Show()
                    Else
                        frmPic58a = New frmPic58()
                        frmPic58a.MdiParent = frmTreeView0.MdiParent
                        frmPic58a.Location = New Point(260, 0)
                        frmPic58a.Size = New Size(760, 650)
                        frmPic58a.Show()
                    End If
                    bolfrmPic58a = True
                End If
            Case "PCI-8154"
                ' PCI-8154 mirrors the PCI-8158 case, window for window.
                If TreeViewAxisNo <> "" Then
                    'config54
                    If bolConfig54a Then
                        Config54a.Show()
                    Else
                        Config54a = New Config54()
                        Config54a.MdiParent = frmTreeView0.MdiParent
                        Config54a.Location = New Point(260, 0)
                        Config54a.Size = New Size(760, 650)
                        Config54a.Show()
                    End If
                    bolConfig54a = True
                ElseIf (TreeViewCardNo = "1-Axes Operate") Then
                    'operate54
                    If bolOperate54a Then
                        Operate54a.Show()
                    Else
                        Operate54a = New Operate54()
                        Operate54a.MdiParent = frmTreeView0.MdiParent
                        Operate54a.Location = New Point(260, 0)
                        Operate54a.Size = New Size(760, 650)
                        Operate54a.Show()
                    End If
                    bolOperate54a = True
                ElseIf (TreeViewCardNo = "2-Axes Operate") Then
                    'twoaxisoperate54
                    If boltwoaxisoperate54a Then
                        twoaxisoperate54a.Show()
                    Else
                        twoaxisoperate54a = New twoaxisoperate54()
                        twoaxisoperate54a.MdiParent = frmTreeView0.MdiParent
                        twoaxisoperate54a.Location = New Point(260, 0)
                        twoaxisoperate54a.Size = New Size(760, 650)
                        twoaxisoperate54a.Show()
                    End If
                    boltwoaxisoperate54a = True
                ElseIf (TreeViewCardNo = "4-Axes Operate") Then
                    'fouraxisoperate54
                    If bolfouraxisoperate54a Then
                        fouraxisoperate54a.Show()
                    Else
                        fouraxisoperate54a = New fouraxisoperate54()
                        fouraxisoperate54a.MdiParent = frmTreeView0.MdiParent
                        fouraxisoperate54a.Location = New Point(260, 0)
                        fouraxisoperate54a.Size = New Size(760, 650)
                        fouraxisoperate54a.Show()
                    End If
                    bolfouraxisoperate54a = True
                ElseIf (TreeViewCardNo = "2D-Motion") Then
                    'TwoDMotion54
                    If bolTwoDMotion54a Then
                        TwoDMotion54a.Show()
                    Else
                        TwoDMotion54a = New TwoDMotion54()
                        TwoDMotion54a.MdiParent = frmTreeView0.MdiParent
                        TwoDMotion54a.Location = New Point(260, 0)
                        TwoDMotion54a.Size = New Size(760, 650)
                        TwoDMotion54a.Show()
                    End If
                    bolTwoDMotion54a = True
                    ' #15202 , form2 DB8152-ECAM in TreeBar
                ElseIf TreeViewCardNo = "DB8152-ECAM" Then
                    'DB8152Operate54
                    If bolDB8152Operate54a Then
                        DB8152Operate54a.Show()
                    Else
                        DB8152Operate54a = New DB8152Operate54()
                        DB8152Operate54a.MdiParent = frmTreeView0.MdiParent
                        DB8152Operate54a.Location = New Point(260, 0)
                        DB8152Operate54a.Size = New Size(760, 650)
                        DB8152Operate54a.Show()
                    End If
                    bolDB8152Operate54a = True
                Else
                    'pic54
                    If bolfrmPic54a Then
                        frmPic54a.Show()
                    Else
                        frmPic54a = New frmPic54()
                        frmPic54a.MdiParent = frmTreeView0.MdiParent
                        frmPic54a.Location = New Point(260, 0)
                        frmPic54a.Size = New Size(760, 650)
                        frmPic54a.Show()
                    End If
                    bolfrmPic54a = True
                End If
                'Cases for 74
            Case "PCI-8174"
                ' PCI-8174 has only "1-Axes Operate" and "2D-Motion" function nodes, so any other
                ' non-axis node opens Pic74.
                If TreeViewAxisNo <> "" Then
                    'config74
                    If bolConfig74a Then
                        ' The PCI-8174 Config window is opened for any axis node under PCI-8174
                        ' Hardware.
                        Config74a.Show()
                    Else
                        Config74a = New Config74()
                        Config74a.MdiParent = frmTreeView0.MdiParent
                        Config74a.Location = New Point(260, 0)
                        Config74a.Size = New Size(760, 650)
                        Config74a.Show()
                    End If
                    bolConfig74a = True
                ElseIf (TreeViewCardNo = "1-Axes Operate") Then
                    'operate74
                    If bolOperate74a Then
                        Operate74a.Show()
                    Else
                        Operate74a = New Operate74()
                        Operate74a.MdiParent = frmTreeView0.MdiParent
                        Operate74a.Location = New Point(260, 0)
                        Operate74a.Size = New Size(760, 650)
                        Operate74a.Show()
                    End If
                    bolOperate74a = True
                ElseIf (TreeViewCardNo = "2D-Motion") Then
                    'TwoDMotion74
                    If bolTwoDMotion74a Then
                        TwoDMotion74a.Show()
                    Else
                        TwoDMotion74a = New TwoDMotion74()
                        TwoDMotion74a.MdiParent = frmTreeView0.MdiParent
                        TwoDMotion74a.Location = New Point(260, 0)
                        TwoDMotion74a.Size = New Size(760, 650)
                        TwoDMotion74a.Show()
                    End If
                    bolTwoDMotion74a = True
                Else
                    'Pic74
                    If bolfrmPic74a Then
                        frmPic74a.Show()
                    Else
                        frmPic74a = New frmPic74()
                        frmPic74a.MdiParent = frmTreeView0.MdiParent
                        frmPic74a.Location = New Point(260, 0)
                        frmPic74a.Size = New Size(760, 650)
                        frmPic74a.Show()
                    End If
                    bolfrmPic74a = True
                End If
                'Cases for 64
            Case "PCI-8164"
                ' PCI-8164 replaces "2D-Motion" with "XY-Interpolation" among its function
                ' windows.
                If TreeViewAxisNo <> "" Then
                    'config64
                    If bolConfig64a Then
                        Config64a.Show()
                    Else
                        Config64a = New Config64()
                        Config64a.MdiParent = frmTreeView0.MdiParent
                        Config64a.Location = New Point(260, 0)
                        Config64a.Size = New Size(760, 650)
                        Config64a.Show()
                    End If
                    bolConfig64a = True
                ElseIf (TreeViewCardNo = "1-Axes Operate") Then
                    'operate64
                    If bolOperate64a Then
                        Operate64a.Show()
                    Else
                        Operate64a = New Operate64()
                        Operate64a.MdiParent = frmTreeView0.MdiParent
                        Operate64a.Location = New Point(260, 0)
                        Operate64a.Size = New Size(760, 650)
                        Operate64a.Show()
                    End If
                    bolOperate64a = True
                ElseIf (TreeViewCardNo = "2-Axes Operate") Then
                    'twoaxisoperate64
                    If boltwoaxisoperate64a Then
                        twoaxisoperate64a.Show()
                    Else
                        twoaxisoperate64a = New twoaxisoperate64()
                        twoaxisoperate64a.MdiParent = frmTreeView0.MdiParent
                        twoaxisoperate64a.Location = New Point(260, 0)
                        twoaxisoperate64a.Size = New Size(760, 650)
                        twoaxisoperate64a.Show()
                    End If
                    boltwoaxisoperate64a = True
                ElseIf (TreeViewCardNo = "4-Axes Operate") Then
                    'fouraxisoperate64
                    If bolfouraxisoperate64a Then
                        fouraxisoperate64a.Show()
                    Else
                        fouraxisoperate64a = New fouraxisoperate64()
                        fouraxisoperate64a.MdiParent = frmTreeView0.MdiParent
                        fouraxisoperate64a.Location = New Point(260, 0)
                        fouraxisoperate64a.Size = New Size(760, 650)
                        fouraxisoperate64a.Show()
                    End If
                    bolfouraxisoperate64a = True
                ElseIf (TreeViewCardNo = "XY-Interpolation") Then
                    ' XYInterpolation64 has its own flag, so it is closed independently of the
                    ' PCI-8102 XY window.
                    If bolXYInterpolation64a Then
                        XYInterpolation64a.Show()
                    Else
                        XYInterpolation64a = New XYInterpolation64()
                        XYInterpolation64a.MdiParent = frmTreeView0.MdiParent
                        XYInterpolation64a.Location = New Point(260, 0)
                        XYInterpolation64a.Size = New Size(760, 650)
                        XYInterpolation64a.Show()
                    End If
                    bolXYInterpolation64a = True
                Else
                    'Pic64
                    If bolfrmPic64a Then
                        frmPic64a.Show()
                    Else
                        frmPic64a = New frmPic64()
                        frmPic64a.MdiParent = frmTreeView0.MdiParent
                        frmPic64a.Location = New Point(260, 0)
                        frmPic64a.Size = New Size(760, 650)
                        frmPic64a.Show()
                    End If
                    bolfrmPic64a = True
                End If
                'end of 64
        End Select
    End Sub
    ''' <summary>
    ''' For each window kind, if its flag is True the form is closed and the flag cleared, so no
    ''' flag stays True for a closed form. A modeless form is disposed when it closes, so a stale
    ''' True flag would make AfterSelect call Show on a disposed form. The checks are grouped by
    ''' window kind, then by model.
    ''' </summary>
    Private Sub CloseSubForm()
        If bolConfig32a Then
            ' Close runs the form's own closing events while the choice globals still describe its
            ' selection, and only then is the flag cleared.
            Config32a.Close()
            bolConfig32a = False
        End If
        If bolConfig34a Then
            Config34a.Close()
            bolConfig34a = False
        End If
        If bolConfig02a Then
            Config02a.Close()
            bolConfig02a = False
        End If
        If bolConfig44a Then
            Config44a.Close()
            bolConfig44a = False
        End If
        If bolConfig58a Then
            Config58a.Close()
            bolConfig58a = False
        End If
        If bolConfig54a Then
            Config54a.Close()
            bolConfig54a = False
        End If
        If bolConfig64a Then
            Config64a.Close()
            bolConfig64a = False
        End If
        If bolConfig74a Then
            Config74a.Close()
            bolConfig74a = False
        End If
        ' Operate windows, one for each model.
        If bolOperate32a Then
            Operate32a.Close()
            bolOperate32a = False
        End If
        If bolOperate34a Then
            Operate34a.Close()
            bolOperate34a = False
        End If
        If bolOperate02a Then
            Operate02a.Close()
            bolOperate02a = False
        End If
        If bolOperate44a Then
            Operate44a.Close()
            bolOperate44a = False
        End If
        If bolOperate58a Then
            Operate58a.Close()
            bolOperate58a = False
        End If
        If bolOperate54a Then
            Operate54a.Close()
            bolOperate54a = False
        End If
        If bolOperate64a Then
            Operate64a.Close()
            bolOperate64a = False
        End If
        If bolOperate74a Then
            Operate74a.Close()
            bolOperate74a = False
        End If
        ' Two-axis windows. PCI-8144 and PCI-8174 have none.
        If boltwoaxisoperate02a Then
            twoaxisoperate02a.Close()
            boltwoaxisoperate02a = False
        End If
        If boltwoaxisoperate32a Then
            twoaxisoperate32a.Close()
            boltwoaxisoperate32a = False
        End If
        If boltwoaxisoperate34a Then
            twoaxisoperate34a.Close()
            boltwoaxisoperate34a = False
        End If
        If boltwoaxisoperate58a Then
            twoaxisoperate58a.Close()
            boltwoaxisoperate58a = False
        End If
        If boltwoaxisoperate54a Then
            twoaxisoperate54a.Close()
            boltwoaxisoperate54a = False
        End If
        If boltwoaxisoperate64a Then
            twoaxisoperate64a.Close()
            boltwoaxisoperate64a = False
        End If
        ' Four-axis, 2D-motion and XY-interpolation windows come next, in mixed model order. Every
        ' flag used by AfterSelect has a check somewhere in this method.
        If bolfouraxisoperate34a Then
            fouraxisoperate34a.Close()
            bolfouraxisoperate34a = False
        End If
        If bolTwoDMotion32a Then
            TwoDMotion32a.Close()
            bolTwoDMotion32a = False
        End If
        If bolfouraxisoperate44a Then
            fouraxisoperate44a.Close()
            bolfouraxisoperate44a = False
        End If
        If bolfouraxisoperate58a Then
            fouraxisoperate58a.Close()
            bolfouraxisoperate58a = False
        End If
        If bolfouraxisoperate54a Then
            fouraxisoperate54a.Close()
            bolfouraxisoperate54a = False
        End If
        If bolfouraxisoperate64a Then
            fouraxisoperate64a.Close()
            bolfouraxisoperate64a = False
        End If
        If bolXYInterpolation64a Then
            XYInterpolation64a.Close()
            bolXYInterpolation64a = False
        End If
        If bolTwoDMotion02a Then
            TwoDMotion02a.Close()
            bolTwoDMotion02a = False
        End If
        If bolXYInterpolation02a Then
            XYInterpolation02a.Close()
            bolXYInterpolation02a = False
        End If
        If bolTwoDMotion58a Then
            TwoDMotion58a.Close()
            bolTwoDMotion58a = False
        End If
        If bolTwoDMotion54a Then
            TwoDMotion54a.Close()
            bolTwoDMotion54a = False
        End If
        If bolTwoDMotion74a Then
            TwoDMotion74a.Close()
            bolTwoDMotion74a = False
        End If
        ' Picture windows, which AfterSelect opens for any non-axis node that matches no function
        ' name.
        If bolfrmPic32a Then
            frmPic32a.Close()
            bolfrmPic32a = False
        End If
        If bolfrmPic34a Then
            frmPic34a.Close()
            bolfrmPic34a = False
        End If
        If bolfrmPic02a Then
            frmPic02a.Close()
            bolfrmPic02a = False
        End If
        If bolfrmPic44a Then
            frmPic44a.Close()
            bolfrmPic44a = False
        End If
        If bolfrmPic58a Then
            frmPic58a.Close()
            bolfrmPic58a = False
        End If
        If bolfrmPic54a Then
            frmPic54a.Close()
            bolfrmPic54a = False
        End If
        If bolfrmPic64a Then
            frmPic64a.Close()
            bolfrmPic64a = False
        End If
        If bolfrmPic74a Then
            frmPic74a.Close()
            bolfrmPic74a = False
        End If
        ' The two DB8152 windows, one for PCI-8158 and one for PCI-8154.
        If bolDB8152Operate58a Then
            DB8152Operate58a.Close()
            bolDB8152Operate58a = False
        End If
        If bolDB8152Operate54a Then
            DB8152Operate54a.Close()
            bolDB8152Operate54a = False
        End If
    End Sub
    ''' <summary>
    ''' Copies the three tree strings into the choice globals and derives card and axis numbers from
    ''' them, together with per-model limits. It is called after CloseSubForm and before
    ''' DisplayCardInfo and the window dispatch.
    ''' </summary>
    Private Sub RenewChoiceCardAxis()
        ChoiceCardType = TreeViewCardType
        ChoiceCardNo = TreeViewCardNo
        choiceAxisNo = TreeViewAxisNo

        ' Only texts that start with "Card" carry a number. Empty text and function names such as
        ' "2D-Motion" (whose first four characters are "2D-M") give 0.
        If TreeViewCardNo = "" Then
            intChoiceCardNo = 0
        ElseIf Microsoft.VisualBasic.Left(TreeViewCardNo, 4) = "Card" Then
            ' Drops the four-character prefix and trims the space. For "Card 12", Len is 7, Right
            ' keeps 3 characters " 12", and Trim then CInt give 12. This relies on a number
            ' following "Card", which Load always adds.
            intChoiceCardNo = CInt(Trim(Microsoft.VisualBasic.Right(TreeViewCardNo, Len(TreeViewCardNo) - 4)))
        Else
            intChoiceCardNo = 0
        End If

        If TreeViewAxisNo = "" Then
            intChoiceAxisNo = 0
        Else
            ' There is no prefix check here: the first four characters are assumed to be "Axis",
            ' which holds for every axis node Load creates. "Axis 13" gives 13, an axis number
            ' that runs on across cards rather than counting within one card.
            intChoiceAxisNo = CInt(Trim(Microsoft.VisualBasic.Right(TreeViewAxisNo, Len(TreeViewAxisNo) - 4)))
        End If

        ' The axis counts match the per-card loops in Load: 2 for PCI-8132 and PCI-8102, 8 for
        ' PCI-8158, and 4 for the rest. Selecting the root or "Motion" leaves the type empty, so
        ' both limits become 0.
        Select Case ChoiceCardType
            Case "PCI-8132"
                intMaxChoiceCard = MAX_CARDS_PCI_8132
                intMaxChoiceAxis = 2
            Case "PCI-8134"
                intMaxChoiceCard = MAX_CARDS_PCI_8134
                intMaxChoiceAxis = 4
            Case "PCI-8102"
                intMaxChoiceCard = MAX_CARDS_PCI_8102
                intMaxChoiceAxis = 2
            Case "PCI-8144"
                intMaxChoiceCard = MAX_CARDS_PCI_8144
                intMaxChoiceAxis = 4
            Case "PCI-8158"
                intMaxChoiceCard = MAX_CARDS_PCI_8158
                intMaxChoiceAxis = 8
            Case "PCI-8154"
                intMaxChoiceCard = MAX_CARDS_PCI_8154
                intMaxChoiceAxis = 4
            Case "PCI-8164"
                intMaxChoiceCard = MAX_CARDS_PCI_8164
                intMaxChoiceAxis = 4
            Case "PCI-8174"
                intMaxChoiceCard = MAX_CARDS_PCI_8174
                intMaxChoiceAxis = 4
            Case Else
                intMaxChoiceCard = 0
                intMaxChoiceAxis = 0
        End Select
    End Sub

#End Region

End Class
