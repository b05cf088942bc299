Public Class StartTests
    <Fact>
    Public Sub StartListsBothCardsOfAFamilyWithTheirAxes()
        ProgramStart.Started()
        Dim hw As TreeNode = FindNode(frmTreeView0.TreeView1.Nodes, "FENVEVIA\Motion\PCI-8158\Hardware")
        Assert.Equal(New String() {"Card 0", "Card 1"}, hw.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
        ' Axes number on across cards, so card 1's eighth node, index 7, is Axis 15 (8 + 7).
        Assert.Equal("Axis 15", hw.Nodes(1).Nodes(7).Text)
        Assert.NotNull(FindNode(frmTreeView0.TreeView1.Nodes, "FENVEVIA\Motion\PCI-8134\Hardware\Card 0\Axis 3"))
        Assert.Null(FindNode(frmTreeView0.TreeView1.Nodes, "FENVEVIA\Motion\PCI-8102"))
    End Sub

    <Fact>
    Public Sub ACardNodeFillsTheCardPanelWithThatCardsAnswers()
        SelectNode("FENVEVIA\Motion\PCI-8164\Hardware\Card 1")
        Assert.Equal(Hex(&HC100), frmTreeView0.Base_Address.Text)
        ' Str puts a space before a positive number, so the panel must show " 10", not "10".
        Assert.Equal(Str(10), frmTreeView0.IRQ_Level.Text)
        Assert.True(frmPic64a.Visible)
    End Sub

    <Fact>
    Public Sub AMouseDownOnASettingShowsItsHelpText()
        SelectNode("FENVEVIA\Motion\PCI-8158\Hardware\Card 1\Axis 9")
        ' Emptied first, so text found afterwards can only come from the press.
        frmhelpa.TextBox1.Text = ""
        PressOn(Config58a.Controls.Find("grp_alm_logic_0", True)(0), MouseButtons.Right)
        Assert.NotEqual("", frmhelpa.TextBox1.Text)
    End Sub
End Class
