' A form that edits eight entries of Define_BQ1.BigConfig_1000.ConfigList using five EditConfig
' controls, two combo boxes and a check box. On load it fills the combos, sets the captions by
' language and loads the values. Whenever the form becomes visible, or the program enables or
' disables it, Common.ReadValueFlag decides whether the controls are reloaded from the list or
' stored back into it. Closing the form stores the values. ReadValue and WriteValue map the same
' indexes in opposite directions, so a change to one must be mirrored in the other.
Imports NorleNix
Public Class Frm_Delay
    ' Under Mono a modal dialog, ReadValue's own message box too, disables the main window and every
    ' open form, and enables them again when it closes. Only the program's own toggles, which leave
    ' the main window enabled, reload or store the values; a dialog's would put back old values.
    ' The main window is enabled again before this form, so the disable decides for both toggles.
    Private ByDialog As Boolean
    Private Sub Frm_Delay_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' ByDialog is set only when the form turns disabled. A form without an MdiParent would
        ' fail here.
        If Not Enabled Then ByDialog = Not MdiParent.Enabled
        If ByDialog Then Exit Sub
        ' Captions are refreshed on each program toggle, so a change to Common.Language reaches a
        ' form that is already open.
        Call Linguister()
        If Common.ReadValueFlag Then Call ReadValue() Else Call WriteValue()
    End Sub

    Private Sub Frm_Delay_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Values are stored whatever ReadValueFlag says.
        Call WriteValue()
    End Sub
    Private Sub Frm_Delay_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The combos must be filled before ReadValue sets SelectedIndex. Otherwise the index is
        ' out of range and the error box appears.
        SharedFun.AddComboItem(ComboBox3, ParaSet_BQ1.youxian_C, ParaSet_BQ1.youxian_TW, ParaSet_BQ1.youxian_E)
        SharedFun.AddComboItem(ComboBox1, ParaSet_BQ1.ACSystem_C, ParaSet_BQ1.ACSystem_TW, ParaSet_BQ1.ACSystem_E)
        Call Linguister()
        Call ReadValue()
    End Sub
    Private Sub ReadValue()
        Try
            ' The entry indexes do not follow control order: entries 3 and 5 belong to the combos
            ' and entry 7 to the check box.
            EditConfig_1.CValue = Define_BQ1.BigConfig_1000.ConfigList(0).IndataValue
            EditConfig_2.CValue = Define_BQ1.BigConfig_1000.ConfigList(1).IndataValue
            EditConfig_4.CValue = Define_BQ1.BigConfig_1000.ConfigList(2).IndataValue
            EditConfig_5.CValue = Define_BQ1.BigConfig_1000.ConfigList(4).IndataValue
            EditConfig_6.CValue = Define_BQ1.BigConfig_1000.ConfigList(6).IndataValue
            ' Entry 3 is stored 1-based, so a value of 1 selects item 0, and WriteValue adds the 1
            ' back. Entry 5 is used as the index directly.
            ComboBox3.SelectedIndex = Define_BQ1.BigConfig_1000.ConfigList(3).IndataValue - 1
            ComboBox1.SelectedIndex = Define_BQ1.BigConfig_1000.ConfigList(5).IndataValue
            ' Only a value of exactly 1 checks the box. A 2 unchecks it, and the next WriteValue
            ' stores 0.
            CheckBox1.Checked = IIf(Define_BQ1.BigConfig_1000.ConfigList(7).IndataValue = 1, True, False)
        Catch ex As Exception
            ' A failure stops the remaining assignments, but controls already set keep their new
            ' values.
            MsgBox((Me.Text & " - ReadValue() Error!"), MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    Private Sub WriteValue()
        Try
            Define_BQ1.BigConfig_1000.ConfigList(0).IndataValue = EditConfig_1.CValue
            Define_BQ1.BigConfig_1000.ConfigList(1).IndataValue = EditConfig_2.CValue
            Define_BQ1.BigConfig_1000.ConfigList(2).IndataValue = EditConfig_4.CValue
            Define_BQ1.BigConfig_1000.ConfigList(4).IndataValue = EditConfig_5.CValue
            Define_BQ1.BigConfig_1000.ConfigList(6).IndataValue = EditConfig_6.CValue
            ' With no item selected, SelectedIndex is -1, so entry 3 gets 0 and entry 5 gets -1.
            Define_BQ1.BigConfig_1000.ConfigList(3).IndataValue = ComboBox3.SelectedIndex + 1
            Define_BQ1.BigConfig_1000.ConfigList(5).IndataValue = ComboBox1.SelectedIndex
            Define_BQ1.BigConfig_1000.ConfigList(7).IndataValue = IIf(CheckBox1.Checked, 1, 0)
        Catch ex As Exception
            MsgBox((Me.Text & " - WriteValue() Error!"), MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    Private Sub Linguister()
        ' Any language other than the two Chinese ones gets the English captions.
        If Common.Language = Common._Language.LANG_ZH_CN Then
            Me.GroupBox1.Text = "模块设置"
            EditConfig_1.CName = "电压正常延时时间"
            EditConfig_2.CName = "电压异常延时时间"
            EditConfig_4.CName = "发电机停机延时"
            EditConfig_5.CName = "分闸时间"
            EditConfig_6.CName = "模块地址"
            Label3.Text = "电源优先级"
            Label1.Text = "交流线制"
            CheckBox1.Text = "逆相序监测使能"
        ElseIf Common.Language = Common._Language.LANG_ZH_TW Then
            Me.GroupBox1.Text = "模塊設置"
            EditConfig_1.CName = "電壓正常延時時間"
            EditConfig_2.CName = "電壓異常延時時間"
            EditConfig_4.CName = "發電機停機延時"
            EditConfig_5.CName = "分閘時間"
            EditConfig_6.CName = "模塊地址"
            Label3.Text = "電源優先級"
            Label1.Text = "交流線製"
            CheckBox1.Text = "逆相序監測使能"
        Else
            Me.GroupBox1.Text = "Module Set"
            EditConfig_1.CName = "Available Delay"
            EditConfig_2.CName = "UnavailableDelay"
            EditConfig_4.CName = "Gen Stop Delay"
            EditConfig_5.CName = "Open Delay"
            EditConfig_6.CName = "Module Address"
            Label3.Text = "Prority"
            Label1.Text = "AC System"
            CheckBox1.Text = "Phase Sequence Wrong Enable"
        End If


    End Sub
    ''' <summary>
    ''' Hiding the form does nothing. Showing it reloads or stores by the flag, and the captions are
    ''' left as they are.
    ''' </summary>
    Private Sub Frm_Delay_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            If Common.ReadValueFlag Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub
End Class
