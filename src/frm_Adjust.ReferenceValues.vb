' Moves reference values between the form's spinners and shared fields: SaveXSValue copies the
' twelve S1_ and S2_ voltage spinners into their fields, InitXSValue overwrites those and other
' fields with fixed defaults, and the Button50 click handler resets to the defaults and then calls
' LoadXSValue.
Partial Public Class frm_Adjust
    Inherits System.Windows.Forms.Form

    Private Sub SaveXSValue()

        ' Only these twelve voltage fields are captured here; other fields that InitXSValue sets,
        ' such as S1_FB, Load_I1 or Version_No, keep their current values.
        S1_U12 = NumericUpDownUAB1.Value
        S1_U23 = NumericUpDownUBC1.Value
        S1_U31 = NumericUpDownUCA1.Value
        S1_U1 = NumericUpDownUA1.Value
        S1_U2 = NumericUpDownUB1.Value
        S1_U3 = NumericUpDownUC1.Value
        S2_U12 = NumericUpDownUAB2.Value
        S2_U23 = NumericUpDownUBC2.Value
        S2_U31 = NumericUpDownUCA2.Value
        S2_U1 = NumericUpDownUA2.Value
        S2_U2 = NumericUpDownUB2.Value
        S2_U3 = NumericUpDownUC2.Value

    End Sub


    Private Sub InitXSValue()
        S1_FB = 220
        S2_FB = 220
        S1_U12 = 380
        S1_U23 = 380
        S1_U31 = 380
        S1_U1 = 220
        S1_U2 = 220
        S1_U3 = 220
        S2_U12 = 380
        S2_U23 = 380
        S2_U31 = 380
        S2_U1 = 220
        S2_U2 = 220
        S2_U3 = 220
        Load_I1 = 500
        Load_I2 = 500
        Load_I3 = 500
        Load_IN = 500
        Sensor_Temp = 300
        Sensor_Pressure = 300
        Sensor_Level = 300
        Sensor_Flexible1 = 300
        Sensor_Flexible2 = 300
        Voltage_B = 27.6
        Voltage_D = 27.6
        Version_No = 1
    End Sub

    Private Sub Button50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        InitXSValue()
        LoadXSValue()
    End Sub

    Private Sub Button50_Click_1(ByVal sender As Object, ByVal e As EventArgs) Handles Button50.Click
        ' Order matters: the defaults are written first, so LoadXSValue runs against the reset
        ' fields rather than the previous values.
        InitXSValue()
        LoadXSValue()
    End Sub
End Class
