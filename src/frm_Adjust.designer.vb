Partial Class frm_Adjust
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownUA1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownUC1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownUB1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelUC1 As System.Windows.Forms.Label
    Friend WithEvents LabelUB1 As System.Windows.Forms.Label
    Friend WithEvents LabelUA1 As System.Windows.Forms.Label
    Friend WithEvents ButtonA1 As System.Windows.Forms.Button
    Friend WithEvents ButtonC1 As System.Windows.Forms.Button
    Friend WithEvents ButtonB1 As System.Windows.Forms.Button
    Friend WithEvents ButtonAB1 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDownUAB1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LabelUAB1 As System.Windows.Forms.Label
    Friend WithEvents ButtonDefault1 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ButtonAll1 As System.Windows.Forms.Button
    Friend WithEvents Err As System.Windows.Forms.ErrorProvider
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonCA1 As System.Windows.Forms.Button
    Friend WithEvents ButtonBC1 As System.Windows.Forms.Button
    Friend WithEvents LabelUCA1 As System.Windows.Forms.Label
    Friend WithEvents LabelUBC1 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownUCA1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownUBC1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonAll2 As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ButtonDefault2 As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents LabelUA2 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents LabelUB2 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents LabelUC2 As System.Windows.Forms.Label
    Friend WithEvents ButtonCA2 As System.Windows.Forms.Button
    Friend WithEvents ButtonBC2 As System.Windows.Forms.Button
    Friend WithEvents ButtonAB2 As System.Windows.Forms.Button
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents ButtonC2 As System.Windows.Forms.Button
    Friend WithEvents LabelUCA2 As System.Windows.Forms.Label
    Friend WithEvents LabelUBC2 As System.Windows.Forms.Label
    Friend WithEvents LabelUAB2 As System.Windows.Forms.Label
    Friend WithEvents ButtonB2 As System.Windows.Forms.Button
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents ButtonA2 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDownUA2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownUCA2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownUBC2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownUAB2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownUC2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownUB2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel

    Private Sub InitializeComponent()
    End Sub
End Class
