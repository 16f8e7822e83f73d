''' <summary>The main window and the start.</summary>
Public Class MainWindowTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own StartProgram, which
    ''' first resets the shared state and leaves the communication cycle running.
    ''' </summary>
    Private ReadOnly Main As Frm_MDI = StartProgram()

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closes the open screen and the main window and restores the shared Common state, so the
        ' next test's start sees nothing of this one.
        ResetState()
    End Sub

    ''' <summary>
    ''' Find searches every level by Name, and indexing (0) throws if no node has Key; the pump lets
    ''' the selection's queued work finish before the caller asserts.
    ''' </summary>
    Private Sub SelectNode(ByVal Key As String)
        Main.TreeView1.SelectedNode = Main.TreeView1.Nodes.Find(Key, True)(0)
        Pump(50)
    End Sub

    <Fact>
    Public Sub StartShowsTheTreeAndTheSettingsScreen()
        ' The top level holds exactly these two node names, in this order.
        Assert.Equal({"模块配置", "模块监控"}, Main.TreeView1.Nodes.Cast(Of TreeNode).Select(Function(n) n.Name))
        ' The start opens the settings screen as a child of the main window, and the title label
        ' names the first node.
        Assert.IsType(Of Frm_Delay)(Common.fr)
        Assert.Same(Main, Common.fr.MdiParent)
        Assert.Equal("模块配置", Main.TopLable.Text)
    End Sub

    <Fact>
    Public Sub EachNodeOpensItsScreenAlone()
        ' The parent node 模块监控 opens frmWatch just as its child 实时监控 does; after each switch the
        ' new screen is the only MDI child, so the previous one was closed.
        For Each Item In {New With {.Key = "实时监控", .Screen = GetType(frmWatch)},
                          New With {.Key = "电力监控1", .Screen = GetType(Frm_Power_1)},
                          New With {.Key = "延时", .Screen = GetType(Frm_Delay)},
                          New With {.Key = "模块监控", .Screen = GetType(frmWatch)}}
            SelectNode(Item.Key)
            Assert.IsType(Item.Screen, Common.fr)
            Assert.Equal({Common.fr}, Main.MdiChildren)
            Assert.Equal(Main.TreeView1.SelectedNode.Text, Main.TopLable.Text)
        Next
    End Sub

    <Fact>
    Public Sub LanguageRebuildsTreeAndScreen()
        ' Each language item relabels both the tree and the open settings screen, and that screen
        ' stays the only child.
        Main.TWMenu.PerformClick()
        Pump(50)
        Assert.Equal("模塊配置", Main.TreeView1.Nodes(0).Text)
        Assert.Equal("模塊設置", CType(Common.fr, Frm_Delay).GroupBox1.Text)
        Main.EnglishMenu.PerformClick()
        Pump(50)
        Assert.Equal("Module", Main.TreeView1.Nodes(0).Text)
        Assert.Equal("Module Set", CType(Common.fr, Frm_Delay).GroupBox1.Text)
        Assert.Equal("&Language", Main.LanguageMenu.Text)
        Assert.Equal({Common.fr}, Main.MdiChildren)
    End Sub

    <Fact>
    Public Sub ConfigurationReadAndWriteFromTheMenu()
        Using Controller As New ControllerStandIn("register 1000 20 15 40 2 8 1 5 1 7")
            ' A request made while the line is down is dropped by the cycle, so the link comes first.
            Pump(1000)
            Assert.False(Common.Com_Err)
            Dim Texts As List(Of String) = MessageBoxes(Sub()
                                                            Main.ReadConfigMenu.PerformClick()
                                                            Pump(2000)
                                                        End Sub)
            ' The read ends in exactly one message box, the completion text, and register 1000,
            ' seeded with 20, shows in the first row.
            Assert.Equal({Info(info_Text.读取配置完成)}, Texts)
            ' HAT553, the model StartProgram passes by default, shows in the tool strip and at the
            ' start of the window title.
            Assert.True(Main.ToolStripTextBox4.Visible)
            Assert.Equal("HAT553", Main.ToolStripTextBox4.Text)
            Assert.StartsWith("BQ1 - HAT553", Main.Text)
            Assert.Equal(20L, CType(Common.fr, Frm_Delay).EditConfig_1.CValue)

            CType(Common.fr, Frm_Delay).EditConfig_1.CValue = 30
            Texts = MessageBoxes(Sub()
                                     Main.WriteConfigMenu.PerformClick()
                                     Pump(2000)
                                 End Sub)
            Assert.Equal({Info(info_Text.模块配置写入完成)}, Texts)
            ' The edited row goes out as a function 6 write to address 0, register 1000, value 30.
            Assert.Contains("addr 0 func 6 start 1000 value 30", Controller.Requests())
        End Using
    End Sub

    <Fact>
    Public Sub FilesFromTheMenuSaveAndOpen()
        ' A random name in the temp folder keeps a run from meeting an old file.
        Dim FileName As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() & ".hgm")
        Try
            CType(Common.fr, Frm_Delay).EditConfig_2.CValue = 55
            Assert.Empty(MessageBoxes(Sub() Main.SaveFile(FileName)))
            ' Clearing entry 1 after the save proves the open restores it, since EditConfig_2's 55
            ' was saved as entry 1. Neither call shows a message, while opening a missing name
            ' shows exactly one.
            BigConfig_1000.ConfigList(1).IndataValue = 0
            Assert.Empty(MessageBoxes(Sub() Main.OpenFile(FileName)))
            Assert.Equal(55US, BigConfig_1000.ConfigList(1).IndataValue)
            Assert.Single(MessageBoxes(Sub() Main.OpenFile(FileName & ".missing")))
        Finally
            ' File.Delete does not throw when the file was never written.
            File.Delete(FileName)
        End Try
    End Sub

    <Fact>
    Public Sub PasswordAddsTheCalibrationNode()
        Dim Texts As List(Of String) = MessageBoxes(
            Sub() Answering(Of InPW)(Sub() Main.PasswordMenu.PerformClick(),
                                     Sub(Dialog)
                                         Dialog.PasswordTextBox.Text = "wrong"
                                         Dialog.OK.PerformClick()
                                     End Sub))
        Assert.Single(Texts)
        Assert.Empty(Main.TreeView1.Nodes.Find("模块校准", True))

        ' Accepting the dialog as it opens, without typing, adds the 模块校准 node, which opens
        ' frm_Adjust.
        Answering(Of InPW)(Sub() Main.PasswordMenu.PerformClick(),
                           Sub(Dialog) Dialog.OK.PerformClick())
        SelectNode("模块校准")
        Assert.IsType(Of frm_Adjust)(Common.fr)
    End Sub

End Class
