Imports NorleNix.Common

''' <summary>
''' The main window: the module's tree of screens, the open screen, the tool strip that the
''' communication cycle reports on, the timer that runs the cycle, and the menus.
''' </summary>
Public Class Frm_MDI

    Public Const Title As String = "BQ1"

    ''' <summary>The controller module whose screens and cycle this window runs.</summary>
    Friend ReadOnly Module_ As NorleNix.Common

    Private InCycle As Boolean

    Public Sub New(ByVal Module_ As NorleNix.Common)
        InitializeComponent()
        Me.Module_ = Module_
        NorleNix.Common.Frm_MDI = Me
        AddHandler WorkMain_BQ1.Ev_ChangeTreeview, AddressOf ReloadTree
    End Sub

    Private Sub Frm_MDI_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Linguister()
        ReloadTree()
        Timer1.Start()
    End Sub

    Private Sub Frm_MDI_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Timer1.Stop()
        RemoveHandler WorkMain_BQ1.Ev_ChangeTreeview, AddressOf ReloadTree
    End Sub

    ''' <summary>Runs one step of the module's cycle; a step that shows a message box is not re-entered.</summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        If InCycle Then Return
        InCycle = True
        Try
            Module_.Main_Cycle()
        Finally
            InCycle = False
        End Try
    End Sub

    ''' <summary>Fills the tree from the module, with the calibration node for an access level above 0.</summary>
    Friend Sub ReloadTree()
        Module_.LoadTree(TreeView1)
        If OperatePower > 0 AndAlso Not TreeView1.Nodes.ContainsKey("模块校准") Then
            TreeView1.Nodes.Add("模块校准", Caption("模块校准", "模塊校準", "Module Calibration"))
        End If
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles TreeView1.AfterSelect
        Module_.TreeViewEvents(e)
        ' Under Mono a maximized child that also sizes itself to its content lays itself out
        ' without end and the window is never drawn; maximized, it fills the area anyway.
        If fr IsNot Nothing Then fr.AutoSize = False
    End Sub

    Friend Sub OpenFile(ByVal FileName As String)
        If Not Module_.LoadFile(FileName) Then
            MsgboxShow(Caption("不是有效的配置文件：", "不是有效的配置文件：", "Not a configuration file: ") & FileName)
        End If
    End Sub

    Friend Sub SaveFile(ByVal FileName As String)
        If Not Module_.SaveFile(FileName) Then
            MsgboxShow(Caption("文件名须以 .hgm 结尾：", "文件名須以 .hgm 結尾：", "The file name must end in .hgm: ") & FileName)
        End If
    End Sub

    Private Sub OpenMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OpenMenu.Click
        Using Dlg As New OpenFileDialog
            Dlg.Filter = "*.hgm|*.hgm"
            If Dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then OpenFile(Dlg.FileName)
        End Using
    End Sub

    Private Sub SaveMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SaveMenu.Click
        Using Dlg As New SaveFileDialog
            Dlg.Filter = "*.hgm|*.hgm"
            Dlg.DefaultExt = "hgm"
            If Dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then SaveFile(Dlg.FileName)
        End Using
    End Sub

    Private Sub ExitMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitMenu.Click
        Close()
    End Sub

    Private Sub ReadConfigMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ReadConfigMenu.Click
        ComCmd.RConfig = True
    End Sub

    Private Sub WriteConfigMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles WriteConfigMenu.Click
        ComCmd.WConfig = True
    End Sub

    Private Sub ExitButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitButton.Click
        CancelFlag = True
    End Sub

    Private Sub LanguageMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ChineseMenu.Click, TWMenu.Click, EnglishMenu.Click
        If sender Is ChineseMenu Then
            Language = _Language.Chinese
        ElseIf sender Is TWMenu Then
            Language = _Language.TW
        Else
            Language = _Language.English
        End If
        InitValue(1) = IIf(Language = _Language.English, 1, 0)
        Linguister()
        ReloadTree()
    End Sub

    Private Sub PasswordMenu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PasswordMenu.Click
        Using Dlg As New InPW
            If Dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK AndAlso OperatePower > 0 Then ReloadTree()
        End Using
    End Sub

    Private Function Caption(ByVal C As String, ByVal TW As String, ByVal E As String) As String
        Return LanguageTable({C}, {TW}, {E})(0)
    End Function

    Private Sub Linguister()
        FileMenu.Text = Caption("文件(&F)", "文件(&F)", "&File")
        OpenMenu.Text = Caption("打开配置文件", "打開配置文件", "Open Config File")
        SaveMenu.Text = Caption("保存配置文件", "保存配置文件", "Save Config File")
        ExitMenu.Text = Caption("退出", "退出", "Exit")
        ComMenu.Text = Caption("通信(&C)", "通信(&C)", "&Communication")
        ReadConfigMenu.Text = Caption("读取配置", "讀取配置", "Read Config")
        WriteConfigMenu.Text = Caption("写入配置", "寫入配置", "Write Config")
        LanguageMenu.Text = Caption("语言(&L)", "語言(&L)", "&Language")
        PasswordMenu.Text = Caption("密码(&P)", "密碼(&P)", "&Password")
        ExitButton.Text = Caption("取消", "取消", "Cancel")
        ToolStripLabel4.Text = Caption("配置文件：", "配置文件：", "Config File:")
    End Sub

End Class
