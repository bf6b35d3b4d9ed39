Imports ST2008_1

<Serializable>
Public Class MainWindowTests
    <Fact>
    Public Sub Starts_with_its_menus_report_tree_and_a_trial_licence()
        If Elsewhere(AddressOf Starts_with_its_menus_report_tree_and_a_trial_licence) Then Return
        ' Ampersands mark the mnemonic letter in menu captions, so "&File" compares as "File".
        Dim menus As List(Of String) = Run(Function() MainForm().MenuStrip1.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text.Replace("&", "")).ToList())
        Assert.Equal({"File", "Edit", "Tools", "Trades", "Help"}, menus)
        ' Only second-level nodes are summed, so the top-level nodes add nothing to the 30.
        Dim reports As Integer = Run(Function() MainForm().TreeView1.Nodes.Cast(Of TreeNode)().Sum(Function(n) n.Nodes.Count))
        Assert.Equal(30, reports)
        Assert.Equal("Trial Version", Run(Function() MainForm().ToolStripLabel3.Text))
        Assert.Equal("Sample Portfolio", Run(Function() MainForm().ToolStripLabel2.Text))
    End Sub

    ''' <summary>A letter and an Alt+letter typed on the Account Setup button, as Mono's message loop hands them to the focused control.</summary>
    <Fact>
    Public Sub Typed_keys_leave_the_window_open_and_working()
        If Elsewhere(AddressOf Typed_keys_leave_the_window_open_and_working) Then Return
        Run(Sub()
                Dim button As Control = MainForm().btnsetup
                ' &H102 is WM_CHAR and &H106 is WM_SYSCHAR, the message an Alt+letter produces;
                ' wParam carries the character code and lParam is left zero.
                For Each key As Message In {Message.Create(button.Handle, &H102, New IntPtr(AscW("a")), IntPtr.Zero), Message.Create(button.Handle, &H106, New IntPtr(AscW("x")), IntPtr.Zero)}
                    button.PreProcessMessage(key)
                Next
            End Sub)
        ' And evaluates both sides, so the test passes only if the form is still visible and the
        ' button still enabled after both keys.
        Assert.True(Run(Function() MainForm().Visible And MainForm().btnsetup.Enabled))
    End Sub
End Class
