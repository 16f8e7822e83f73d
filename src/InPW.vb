Imports NorleNix.Common
Public Class InPW

    ''' <summary>
    ''' Encodes the typed password by adding 6 to each character code and joining the hex, so "A"
    ''' (65) becomes "47". The result is compared, in order, with the built-in code (level 5), the
    ''' OperatePW(1,0) entry (level 4) and the OperatePW(0,0) entry (level 1 plus its stored
    ''' offset). The dialog returns OK even on a mismatch, so callers must check OperatePower.
    ''' </summary>
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Dim i As Byte
        Dim PWstr As String = ""
        Dim checkpwd As String = Hex(96) & Hex(96) & Hex(77) & Hex(75) & Hex(84)
        If PasswordTextBox.Text.Length > 0 Then
            For i = 1 To PasswordTextBox.Text.Length
                PWstr = PWstr & Hex(Asc(Mid(PasswordTextBox.Text, i, 1)) + 6)
            Next

        End If
        ' A blank level entry becomes 0, so Val gives level 1.
        If OperatePW(0, 1) = "" Then OperatePW(0, 1) = 0
        If checkpwd = PWstr Then
            OperatePower = 5
        ElseIf OperatePW(1, 0) = PWstr Then
            OperatePower = 4
        ElseIf OperatePW(0, 0) = PWstr Then
            OperatePower = 1 + Val(OperatePW(0, 1))
        Else
            OperatePower = 0
            MsgBox(Info(ParaSet_BQ1.info_Text.密码错误或无权操作), MsgBoxStyle.Information, Info(ParaSet_BQ1.info_Text.提示))
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub InPW_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Linguister()
        ' The box is cleared on each load, so no earlier entry is shown again.
        PasswordTextBox.Text = ""
    End Sub

    ''' <summary>
    ''' Sets the captions for the current language. Any language other than the two Chinese ones
    ''' gets English.
    ''' </summary>
    Private Sub Linguister()
        If Language = _Language.ch Then
            PasswordLabel.Text = "输入密码"
            OK.Text = "确定(&O)"
            Cancel.Text = "取消(&C)"
            Text = "输入密码"
        ElseIf Language = _Language.cht Then
            PasswordLabel.Text = "輸入密碼"
            OK.Text = "確定(&O)"
            Cancel.Text = "取消(&C)"
            Text = "輸入密碼"
        Else
            PasswordLabel.Text = "Input password"
            OK.Text = "OK(&O)"
            Cancel.Text = "Cancel(&C)"
            Text = "Input password"
        End If

    End Sub
End Class
