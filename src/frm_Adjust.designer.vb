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

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button50 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NumericUpDownUA1 = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.LabelUA1 = New System.Windows.Forms.Label()
        Me.ButtonA1 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NumericUpDownUB1 = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.LabelUB1 = New System.Windows.Forms.Label()
        Me.ButtonB1 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NumericUpDownUC1 = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LabelUC1 = New System.Windows.Forms.Label()
        Me.ButtonC1 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.NumericUpDownUAB1 = New System.Windows.Forms.NumericUpDown()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.LabelUAB1 = New System.Windows.Forms.Label()
        Me.ButtonAB1 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.NumericUpDownUBC1 = New System.Windows.Forms.NumericUpDown()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.LabelUBC1 = New System.Windows.Forms.Label()
        Me.ButtonBC1 = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.NumericUpDownUCA1 = New System.Windows.Forms.NumericUpDown()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.LabelUCA1 = New System.Windows.Forms.Label()
        Me.ButtonCA1 = New System.Windows.Forms.Button()
        Me.ButtonAll1 = New System.Windows.Forms.Button()
        Me.ButtonDefault1 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.NumericUpDownUA2 = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.LabelUA2 = New System.Windows.Forms.Label()
        Me.ButtonA2 = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.NumericUpDownUB2 = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.LabelUB2 = New System.Windows.Forms.Label()
        Me.ButtonB2 = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.NumericUpDownUC2 = New System.Windows.Forms.NumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LabelUC2 = New System.Windows.Forms.Label()
        Me.ButtonC2 = New System.Windows.Forms.Button()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.NumericUpDownUAB2 = New System.Windows.Forms.NumericUpDown()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.LabelUAB2 = New System.Windows.Forms.Label()
        Me.ButtonAB2 = New System.Windows.Forms.Button()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.NumericUpDownUBC2 = New System.Windows.Forms.NumericUpDown()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.LabelUBC2 = New System.Windows.Forms.Label()
        Me.ButtonBC2 = New System.Windows.Forms.Button()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.NumericUpDownUCA2 = New System.Windows.Forms.NumericUpDown()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.LabelUCA2 = New System.Windows.Forms.Label()
        Me.ButtonCA2 = New System.Windows.Forms.Button()
        Me.ButtonAll2 = New System.Windows.Forms.Button()
        Me.ButtonDefault2 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LblC_21 = New System.Windows.Forms.Label()
        Me.NumericUpDown21 = New System.Windows.Forms.NumericUpDown()
        Me.LblV_21 = New System.Windows.Forms.Label()
        Me.Btn_21 = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.NumericUpDownFB1 = New System.Windows.Forms.NumericUpDown()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.LabelFB1 = New System.Windows.Forms.Label()
        Me.ButtonFB1 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.NumericUpDownFB2 = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LabelFB2 = New System.Windows.Forms.Label()
        Me.ButtonFB2 = New System.Windows.Forms.Button()
        Me.ButtonFBAll = New System.Windows.Forms.Button()
        Me.ButtonFBDefault = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.NumericUpDownUA1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownUB1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownUC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownUAB1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownUBC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownUCA1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownUA2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownUB2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownUC2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownUAB2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownUBC2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownUCA2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownFB1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownFB2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox1)
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox4)
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox5)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(650, 460)
        Me.FlowLayoutPanel1.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button50)
        Me.Panel1.Location = New System.Drawing.Point(0, 460)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(650, 40)
        Me.Panel1.TabIndex = 2
        '
        'Button50
        '
        Me.Button50.Location = New System.Drawing.Point(6, 6)
        Me.Button50.Name = "Button50"
        Me.Button50.Size = New System.Drawing.Size(220, 28)
        Me.Button50.TabIndex = 3
        Me.Button50.Text = "Restore default calibration"
        Me.Button50.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(622, 272)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Data Adjust"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.NumericUpDownUA1)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.LabelUA1)
        Me.GroupBox2.Controls.Add(Me.ButtonA1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.NumericUpDownUB1)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.LabelUB1)
        Me.GroupBox2.Controls.Add(Me.ButtonB1)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.NumericUpDownUC1)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.LabelUC1)
        Me.GroupBox2.Controls.Add(Me.ButtonC1)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.NumericUpDownUAB1)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.LabelUAB1)
        Me.GroupBox2.Controls.Add(Me.ButtonAB1)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.NumericUpDownUBC1)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.LabelUBC1)
        Me.GroupBox2.Controls.Add(Me.ButtonBC1)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.NumericUpDownUCA1)
        Me.GroupBox2.Controls.Add(Me.Label37)
        Me.GroupBox2.Controls.Add(Me.LabelUCA1)
        Me.GroupBox2.Controls.Add(Me.ButtonCA1)
        Me.GroupBox2.Controls.Add(Me.ButtonAll1)
        Me.GroupBox2.Controls.Add(Me.ButtonDefault1)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 20)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(300, 244)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "S1"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "UA"
        '
        'NumericUpDownUA1
        '
        Me.NumericUpDownUA1.Location = New System.Drawing.Point(72, 22)
        Me.NumericUpDownUA1.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDownUA1.Name = "NumericUpDownUA1"
        Me.NumericUpDownUA1.Size = New System.Drawing.Size(70, 21)
        Me.NumericUpDownUA1.TabIndex = 7
        Me.NumericUpDownUA1.Value = New Decimal(New Integer() {220, 0, 0, 0})
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(144, 25)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(16, 16)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "V"
        '
        'LabelUA1
        '
        Me.LabelUA1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelUA1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelUA1.Location = New System.Drawing.Point(162, 21)
        Me.LabelUA1.Name = "LabelUA1"
        Me.LabelUA1.Size = New System.Drawing.Size(60, 23)
        Me.LabelUA1.TabIndex = 9
        Me.LabelUA1.Text = "---"
        '
        'ButtonA1
        '
        Me.ButtonA1.Location = New System.Drawing.Point(228, 20)
        Me.ButtonA1.Name = "ButtonA1"
        Me.ButtonA1.Size = New System.Drawing.Size(60, 25)
        Me.ButtonA1.TabIndex = 10
        Me.ButtonA1.Text = ""
        Me.ButtonA1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 16)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "UB"
        '
        'NumericUpDownUB1
        '
        Me.NumericUpDownUB1.Location = New System.Drawing.Point(72, 52)
        Me.NumericUpDownUB1.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDownUB1.Name = "NumericUpDownUB1"
        Me.NumericUpDownUB1.Size = New System.Drawing.Size(70, 21)
        Me.NumericUpDownUB1.TabIndex = 12
        Me.NumericUpDownUB1.Value = New Decimal(New Integer() {220, 0, 0, 0})
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(144, 55)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(16, 16)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "V"
        '
        'LabelUB1
        '
        Me.LabelUB1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelUB1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelUB1.Location = New System.Drawing.Point(162, 51)
        Me.LabelUB1.Name = "LabelUB1"
        Me.LabelUB1.Size = New System.Drawing.Size(60, 23)
        Me.LabelUB1.TabIndex = 14
        Me.LabelUB1.Text = "---"
        '
        'ButtonB1
        '
        Me.ButtonB1.Location = New System.Drawing.Point(228, 50)
        Me.ButtonB1.Name = "ButtonB1"
        Me.ButtonB1.Size = New System.Drawing.Size(60, 25)
        Me.ButtonB1.TabIndex = 15
        Me.ButtonB1.Text = ""
        Me.ButtonB1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 85)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 16)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "UC"
        '
        'NumericUpDownUC1
        '
        Me.NumericUpDownUC1.Location = New System.Drawing.Point(72, 82)
        Me.NumericUpDownUC1.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDownUC1.Name = "NumericUpDownUC1"
        Me.NumericUpDownUC1.Size = New System.Drawing.Size(70, 21)
        Me.NumericUpDownUC1.TabIndex = 17
        Me.NumericUpDownUC1.Value = New Decimal(New Integer() {220, 0, 0, 0})
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(144, 85)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(16, 16)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "V"
        '
        'LabelUC1
        '
        Me.LabelUC1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelUC1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelUC1.Location = New System.Drawing.Point(162, 81)
        Me.LabelUC1.Name = "LabelUC1"
        Me.LabelUC1.Size = New System.Drawing.Size(60, 23)
        Me.LabelUC1.TabIndex = 19
        Me.LabelUC1.Text = "---"
        '
        'ButtonC1
        '
        Me.ButtonC1.Location = New System.Drawing.Point(228, 80)
        Me.ButtonC1.Name = "ButtonC1"
        Me.ButtonC1.Size = New System.Drawing.Size(60, 25)
        Me.ButtonC1.TabIndex = 20
        Me.ButtonC1.Text = ""
        Me.ButtonC1.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 115)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(44, 16)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "UAB"
        '
        'NumericUpDownUAB1
        '
        Me.NumericUpDownUAB1.Location = New System.Drawing.Point(72, 112)
        Me.NumericUpDownUAB1.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDownUAB1.Name = "NumericUpDownUAB1"
        Me.NumericUpDownUAB1.Size = New System.Drawing.Size(70, 21)
        Me.NumericUpDownUAB1.TabIndex = 22
        Me.NumericUpDownUAB1.Value = New Decimal(New Integer() {380, 0, 0, 0})
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(144, 115)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(16, 16)
        Me.Label20.TabIndex = 23
        Me.Label20.Text = "V"
        '
        'LabelUAB1
        '
        Me.LabelUAB1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelUAB1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelUAB1.Location = New System.Drawing.Point(162, 111)
        Me.LabelUAB1.Name = "LabelUAB1"
        Me.LabelUAB1.Size = New System.Drawing.Size(60, 23)
        Me.LabelUAB1.TabIndex = 24
        Me.LabelUAB1.Text = "---"
        '
        'ButtonAB1
        '
        Me.ButtonAB1.Location = New System.Drawing.Point(228, 110)
        Me.ButtonAB1.Name = "ButtonAB1"
        Me.ButtonAB1.Size = New System.Drawing.Size(60, 25)
        Me.ButtonAB1.TabIndex = 25
        Me.ButtonAB1.Text = ""
        Me.ButtonAB1.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 145)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(44, 16)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "UBC"
        '
        'NumericUpDownUBC1
        '
        Me.NumericUpDownUBC1.Location = New System.Drawing.Point(72, 142)
        Me.NumericUpDownUBC1.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDownUBC1.Name = "NumericUpDownUBC1"
        Me.NumericUpDownUBC1.Size = New System.Drawing.Size(70, 21)
        Me.NumericUpDownUBC1.TabIndex = 27
        Me.NumericUpDownUBC1.Value = New Decimal(New Integer() {380, 0, 0, 0})
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(144, 145)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(16, 16)
        Me.Label21.TabIndex = 28
        Me.Label21.Text = "V"
        '
        'LabelUBC1
        '
        Me.LabelUBC1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelUBC1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelUBC1.Location = New System.Drawing.Point(162, 141)
        Me.LabelUBC1.Name = "LabelUBC1"
        Me.LabelUBC1.Size = New System.Drawing.Size(60, 23)
        Me.LabelUBC1.TabIndex = 29
        Me.LabelUBC1.Text = "---"
        '
        'ButtonBC1
        '
        Me.ButtonBC1.Location = New System.Drawing.Point(228, 140)
        Me.ButtonBC1.Name = "ButtonBC1"
        Me.ButtonBC1.Size = New System.Drawing.Size(60, 25)
        Me.ButtonBC1.TabIndex = 30
        Me.ButtonBC1.Text = ""
        Me.ButtonBC1.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 175)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(44, 16)
        Me.Label11.TabIndex = 31
        Me.Label11.Text = "UCA"
        '
        'NumericUpDownUCA1
        '
        Me.NumericUpDownUCA1.Location = New System.Drawing.Point(72, 172)
        Me.NumericUpDownUCA1.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDownUCA1.Name = "NumericUpDownUCA1"
        Me.NumericUpDownUCA1.Size = New System.Drawing.Size(70, 21)
        Me.NumericUpDownUCA1.TabIndex = 32
        Me.NumericUpDownUCA1.Value = New Decimal(New Integer() {380, 0, 0, 0})
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(144, 175)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(16, 16)
        Me.Label37.TabIndex = 33
        Me.Label37.Text = "V"
        '
        'LabelUCA1
        '
        Me.LabelUCA1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelUCA1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelUCA1.Location = New System.Drawing.Point(162, 171)
        Me.LabelUCA1.Name = "LabelUCA1"
        Me.LabelUCA1.Size = New System.Drawing.Size(60, 23)
        Me.LabelUCA1.TabIndex = 34
        Me.LabelUCA1.Text = "---"
        '
        'ButtonCA1
        '
        Me.ButtonCA1.Location = New System.Drawing.Point(228, 170)
        Me.ButtonCA1.Name = "ButtonCA1"
        Me.ButtonCA1.Size = New System.Drawing.Size(60, 25)
        Me.ButtonCA1.TabIndex = 35
        Me.ButtonCA1.Text = ""
        Me.ButtonCA1.UseVisualStyleBackColor = True
        '
        'ButtonAll1
        '
        Me.ButtonAll1.Location = New System.Drawing.Point(72, 206)
        Me.ButtonAll1.Name = "ButtonAll1"
        Me.ButtonAll1.Size = New System.Drawing.Size(100, 25)
        Me.ButtonAll1.TabIndex = 36
        Me.ButtonAll1.Text = ""
        Me.ButtonAll1.UseVisualStyleBackColor = True
        '
        'ButtonDefault1
        '
        Me.ButtonDefault1.Location = New System.Drawing.Point(188, 206)
        Me.ButtonDefault1.Name = "ButtonDefault1"
        Me.ButtonDefault1.Size = New System.Drawing.Size(100, 25)
        Me.ButtonDefault1.TabIndex = 37
        Me.ButtonDefault1.Text = ""
        Me.ButtonDefault1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.NumericUpDownUA2)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.LabelUA2)
        Me.GroupBox3.Controls.Add(Me.ButtonA2)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.NumericUpDownUB2)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.LabelUB2)
        Me.GroupBox3.Controls.Add(Me.ButtonB2)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.NumericUpDownUC2)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.LabelUC2)
        Me.GroupBox3.Controls.Add(Me.ButtonC2)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.NumericUpDownUAB2)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.LabelUAB2)
        Me.GroupBox3.Controls.Add(Me.ButtonAB2)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.NumericUpDownUBC2)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.LabelUBC2)
        Me.GroupBox3.Controls.Add(Me.ButtonBC2)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.NumericUpDownUCA2)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.LabelUCA2)
        Me.GroupBox3.Controls.Add(Me.ButtonCA2)
        Me.GroupBox3.Controls.Add(Me.ButtonAll2)
        Me.GroupBox3.Controls.Add(Me.ButtonDefault2)
        Me.GroupBox3.Location = New System.Drawing.Point(314, 20)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(300, 244)
        Me.GroupBox3.TabIndex = 38
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "S2"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(8, 25)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(44, 16)
        Me.Label22.TabIndex = 39
        Me.Label22.Text = "UA"
        '
        'NumericUpDownUA2
        '
        Me.NumericUpDownUA2.Location = New System.Drawing.Point(72, 22)
        Me.NumericUpDownUA2.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDownUA2.Name = "NumericUpDownUA2"
        Me.NumericUpDownUA2.Size = New System.Drawing.Size(70, 21)
        Me.NumericUpDownUA2.TabIndex = 40
        Me.NumericUpDownUA2.Value = New Decimal(New Integer() {220, 0, 0, 0})
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(144, 25)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(16, 16)
        Me.Label16.TabIndex = 41
        Me.Label16.Text = "V"
        '
        'LabelUA2
        '
        Me.LabelUA2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelUA2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelUA2.Location = New System.Drawing.Point(162, 21)
        Me.LabelUA2.Name = "LabelUA2"
        Me.LabelUA2.Size = New System.Drawing.Size(60, 23)
        Me.LabelUA2.TabIndex = 42
        Me.LabelUA2.Text = "---"
        '
        'ButtonA2
        '
        Me.ButtonA2.Location = New System.Drawing.Point(228, 20)
        Me.ButtonA2.Name = "ButtonA2"
        Me.ButtonA2.Size = New System.Drawing.Size(60, 25)
        Me.ButtonA2.TabIndex = 43
        Me.ButtonA2.Text = ""
        Me.ButtonA2.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(8, 55)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(44, 16)
        Me.Label24.TabIndex = 44
        Me.Label24.Text = "UB"
        '
        'NumericUpDownUB2
        '
        Me.NumericUpDownUB2.Location = New System.Drawing.Point(72, 52)
        Me.NumericUpDownUB2.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDownUB2.Name = "NumericUpDownUB2"
        Me.NumericUpDownUB2.Size = New System.Drawing.Size(70, 21)
        Me.NumericUpDownUB2.TabIndex = 45
        Me.NumericUpDownUB2.Value = New Decimal(New Integer() {220, 0, 0, 0})
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(144, 55)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(16, 16)
        Me.Label17.TabIndex = 46
        Me.Label17.Text = "V"
        '
        'LabelUB2
        '
        Me.LabelUB2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelUB2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelUB2.Location = New System.Drawing.Point(162, 51)
        Me.LabelUB2.Name = "LabelUB2"
        Me.LabelUB2.Size = New System.Drawing.Size(60, 23)
        Me.LabelUB2.TabIndex = 47
        Me.LabelUB2.Text = "---"
        '
        'ButtonB2
        '
        Me.ButtonB2.Location = New System.Drawing.Point(228, 50)
        Me.ButtonB2.Name = "ButtonB2"
        Me.ButtonB2.Size = New System.Drawing.Size(60, 25)
        Me.ButtonB2.TabIndex = 48
        Me.ButtonB2.Text = ""
        Me.ButtonB2.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(8, 85)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(44, 16)
        Me.Label26.TabIndex = 49
        Me.Label26.Text = "UC"
        '
        'NumericUpDownUC2
        '
        Me.NumericUpDownUC2.Location = New System.Drawing.Point(72, 82)
        Me.NumericUpDownUC2.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDownUC2.Name = "NumericUpDownUC2"
        Me.NumericUpDownUC2.Size = New System.Drawing.Size(70, 21)
        Me.NumericUpDownUC2.TabIndex = 50
        Me.NumericUpDownUC2.Value = New Decimal(New Integer() {220, 0, 0, 0})
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(144, 85)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(16, 16)
        Me.Label18.TabIndex = 51
        Me.Label18.Text = "V"
        '
        'LabelUC2
        '
        Me.LabelUC2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelUC2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelUC2.Location = New System.Drawing.Point(162, 81)
        Me.LabelUC2.Name = "LabelUC2"
        Me.LabelUC2.Size = New System.Drawing.Size(60, 23)
        Me.LabelUC2.TabIndex = 52
        Me.LabelUC2.Text = "---"
        '
        'ButtonC2
        '
        Me.ButtonC2.Location = New System.Drawing.Point(228, 80)
        Me.ButtonC2.Name = "ButtonC2"
        Me.ButtonC2.Size = New System.Drawing.Size(60, 25)
        Me.ButtonC2.TabIndex = 53
        Me.ButtonC2.Text = ""
        Me.ButtonC2.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(8, 115)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(44, 16)
        Me.Label35.TabIndex = 54
        Me.Label35.Text = "UAB"
        '
        'NumericUpDownUAB2
        '
        Me.NumericUpDownUAB2.Location = New System.Drawing.Point(72, 112)
        Me.NumericUpDownUAB2.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDownUAB2.Name = "NumericUpDownUAB2"
        Me.NumericUpDownUAB2.Size = New System.Drawing.Size(70, 21)
        Me.NumericUpDownUAB2.TabIndex = 55
        Me.NumericUpDownUAB2.Value = New Decimal(New Integer() {380, 0, 0, 0})
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(144, 115)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(16, 16)
        Me.Label19.TabIndex = 56
        Me.Label19.Text = "V"
        '
        'LabelUAB2
        '
        Me.LabelUAB2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelUAB2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelUAB2.Location = New System.Drawing.Point(162, 111)
        Me.LabelUAB2.Name = "LabelUAB2"
        Me.LabelUAB2.Size = New System.Drawing.Size(60, 23)
        Me.LabelUAB2.TabIndex = 57
        Me.LabelUAB2.Text = "---"
        '
        'ButtonAB2
        '
        Me.ButtonAB2.Location = New System.Drawing.Point(228, 110)
        Me.ButtonAB2.Name = "ButtonAB2"
        Me.ButtonAB2.Size = New System.Drawing.Size(60, 25)
        Me.ButtonAB2.TabIndex = 58
        Me.ButtonAB2.Text = ""
        Me.ButtonAB2.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(8, 145)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(44, 16)
        Me.Label34.TabIndex = 59
        Me.Label34.Text = "UBC"
        '
        'NumericUpDownUBC2
        '
        Me.NumericUpDownUBC2.Location = New System.Drawing.Point(72, 142)
        Me.NumericUpDownUBC2.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDownUBC2.Name = "NumericUpDownUBC2"
        Me.NumericUpDownUBC2.Size = New System.Drawing.Size(70, 21)
        Me.NumericUpDownUBC2.TabIndex = 60
        Me.NumericUpDownUBC2.Value = New Decimal(New Integer() {380, 0, 0, 0})
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(144, 145)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(16, 16)
        Me.Label28.TabIndex = 61
        Me.Label28.Text = "V"
        '
        'LabelUBC2
        '
        Me.LabelUBC2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelUBC2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelUBC2.Location = New System.Drawing.Point(162, 141)
        Me.LabelUBC2.Name = "LabelUBC2"
        Me.LabelUBC2.Size = New System.Drawing.Size(60, 23)
        Me.LabelUBC2.TabIndex = 62
        Me.LabelUBC2.Text = "---"
        '
        'ButtonBC2
        '
        Me.ButtonBC2.Location = New System.Drawing.Point(228, 140)
        Me.ButtonBC2.Name = "ButtonBC2"
        Me.ButtonBC2.Size = New System.Drawing.Size(60, 25)
        Me.ButtonBC2.TabIndex = 63
        Me.ButtonBC2.Text = ""
        Me.ButtonBC2.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(8, 175)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(44, 16)
        Me.Label33.TabIndex = 64
        Me.Label33.Text = "UCA"
        '
        'NumericUpDownUCA2
        '
        Me.NumericUpDownUCA2.Location = New System.Drawing.Point(72, 172)
        Me.NumericUpDownUCA2.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDownUCA2.Name = "NumericUpDownUCA2"
        Me.NumericUpDownUCA2.Size = New System.Drawing.Size(70, 21)
        Me.NumericUpDownUCA2.TabIndex = 65
        Me.NumericUpDownUCA2.Value = New Decimal(New Integer() {380, 0, 0, 0})
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(144, 175)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(16, 16)
        Me.Label32.TabIndex = 66
        Me.Label32.Text = "V"
        '
        'LabelUCA2
        '
        Me.LabelUCA2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelUCA2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelUCA2.Location = New System.Drawing.Point(162, 171)
        Me.LabelUCA2.Name = "LabelUCA2"
        Me.LabelUCA2.Size = New System.Drawing.Size(60, 23)
        Me.LabelUCA2.TabIndex = 67
        Me.LabelUCA2.Text = "---"
        '
        'ButtonCA2
        '
        Me.ButtonCA2.Location = New System.Drawing.Point(228, 170)
        Me.ButtonCA2.Name = "ButtonCA2"
        Me.ButtonCA2.Size = New System.Drawing.Size(60, 25)
        Me.ButtonCA2.TabIndex = 68
        Me.ButtonCA2.Text = ""
        Me.ButtonCA2.UseVisualStyleBackColor = True
        '
        'ButtonAll2
        '
        Me.ButtonAll2.Location = New System.Drawing.Point(72, 206)
        Me.ButtonAll2.Name = "ButtonAll2"
        Me.ButtonAll2.Size = New System.Drawing.Size(100, 25)
        Me.ButtonAll2.TabIndex = 69
        Me.ButtonAll2.Text = ""
        Me.ButtonAll2.UseVisualStyleBackColor = True
        '
        'ButtonDefault2
        '
        Me.ButtonDefault2.Location = New System.Drawing.Point(188, 206)
        Me.ButtonDefault2.Name = "ButtonDefault2"
        Me.ButtonDefault2.Size = New System.Drawing.Size(100, 25)
        Me.ButtonDefault2.TabIndex = 70
        Me.ButtonDefault2.Text = ""
        Me.ButtonDefault2.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Panel2)
        Me.GroupBox4.Location = New System.Drawing.Point(3, 281)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(310, 160)
        Me.GroupBox4.TabIndex = 71
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = ""
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LblC_21)
        Me.Panel2.Controls.Add(Me.NumericUpDown21)
        Me.Panel2.Controls.Add(Me.LblV_21)
        Me.Panel2.Controls.Add(Me.Btn_21)
        Me.Panel2.Controls.Add(Me.Label36)
        Me.Panel2.Controls.Add(Me.Label38)
        Me.Panel2.Controls.Add(Me.Label39)
        Me.Panel2.Controls.Add(Me.Label40)
        Me.Panel2.Controls.Add(Me.Label41)
        Me.Panel2.Controls.Add(Me.Label42)
        Me.Panel2.Location = New System.Drawing.Point(3, 17)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(304, 138)
        Me.Panel2.TabIndex = 72
        '
        'LblC_21
        '
        Me.LblC_21.Location = New System.Drawing.Point(5, 10)
        Me.LblC_21.Name = "LblC_21"
        Me.LblC_21.Size = New System.Drawing.Size(80, 16)
        Me.LblC_21.TabIndex = 73
        Me.LblC_21.Text = "Bat Volt"
        '
        'NumericUpDown21
        '
        Me.NumericUpDown21.DecimalPlaces = 1
        Me.NumericUpDown21.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown21.Location = New System.Drawing.Point(88, 7)
        Me.NumericUpDown21.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NumericUpDown21.Name = "NumericUpDown21"
        Me.NumericUpDown21.Size = New System.Drawing.Size(70, 21)
        Me.NumericUpDown21.TabIndex = 74
        Me.NumericUpDown21.Value = New Decimal(New Integer() {276, 0, 0, 65536})
        '
        'LblV_21
        '
        Me.LblV_21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblV_21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblV_21.Location = New System.Drawing.Point(164, 6)
        Me.LblV_21.Name = "LblV_21"
        Me.LblV_21.Size = New System.Drawing.Size(60, 23)
        Me.LblV_21.TabIndex = 75
        Me.LblV_21.Text = "---"
        '
        'Btn_21
        '
        Me.Btn_21.Location = New System.Drawing.Point(230, 5)
        Me.Btn_21.Name = "Btn_21"
        Me.Btn_21.Size = New System.Drawing.Size(60, 25)
        Me.Btn_21.TabIndex = 76
        Me.Btn_21.Text = "Set"
        Me.Btn_21.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(5, 44)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(80, 16)
        Me.Label36.TabIndex = 77
        Me.Label36.Text = ""
        '
        'Label38
        '
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label38.Location = New System.Drawing.Point(164, 40)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(60, 23)
        Me.Label38.TabIndex = 78
        Me.Label38.Text = "---"
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(5, 74)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(80, 16)
        Me.Label39.TabIndex = 79
        Me.Label39.Text = ""
        '
        'Label40
        '
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label40.Location = New System.Drawing.Point(164, 70)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(60, 23)
        Me.Label40.TabIndex = 80
        Me.Label40.Text = "---"
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(5, 104)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(80, 16)
        Me.Label41.TabIndex = 81
        Me.Label41.Text = ""
        '
        'Label42
        '
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label42.Location = New System.Drawing.Point(164, 100)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(60, 23)
        Me.Label42.TabIndex = 82
        Me.Label42.Text = "---"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label43)
        Me.GroupBox5.Controls.Add(Me.NumericUpDownFB1)
        Me.GroupBox5.Controls.Add(Me.Label45)
        Me.GroupBox5.Controls.Add(Me.LabelFB1)
        Me.GroupBox5.Controls.Add(Me.ButtonFB1)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.NumericUpDownFB2)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.LabelFB2)
        Me.GroupBox5.Controls.Add(Me.ButtonFB2)
        Me.GroupBox5.Controls.Add(Me.ButtonFBAll)
        Me.GroupBox5.Controls.Add(Me.ButtonFBDefault)
        Me.GroupBox5.Location = New System.Drawing.Point(319, 281)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(300, 140)
        Me.GroupBox5.TabIndex = 83
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Closing FeedBack"
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(8, 25)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(44, 16)
        Me.Label43.TabIndex = 84
        Me.Label43.Text = "S1"
        '
        'NumericUpDownFB1
        '
        Me.NumericUpDownFB1.Location = New System.Drawing.Point(72, 22)
        Me.NumericUpDownFB1.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDownFB1.Name = "NumericUpDownFB1"
        Me.NumericUpDownFB1.Size = New System.Drawing.Size(70, 21)
        Me.NumericUpDownFB1.TabIndex = 85
        Me.NumericUpDownFB1.Value = New Decimal(New Integer() {220, 0, 0, 0})
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(144, 25)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(16, 16)
        Me.Label45.TabIndex = 86
        Me.Label45.Text = "V"
        '
        'LabelFB1
        '
        Me.LabelFB1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelFB1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelFB1.Location = New System.Drawing.Point(162, 21)
        Me.LabelFB1.Name = "LabelFB1"
        Me.LabelFB1.Size = New System.Drawing.Size(60, 23)
        Me.LabelFB1.TabIndex = 87
        Me.LabelFB1.Text = "---"
        '
        'ButtonFB1
        '
        Me.ButtonFB1.Location = New System.Drawing.Point(228, 20)
        Me.ButtonFB1.Name = "ButtonFB1"
        Me.ButtonFB1.Size = New System.Drawing.Size(60, 25)
        Me.ButtonFB1.TabIndex = 88
        Me.ButtonFB1.Text = ""
        Me.ButtonFB1.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(8, 55)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 16)
        Me.Label6.TabIndex = 89
        Me.Label6.Text = "S2"
        '
        'NumericUpDownFB2
        '
        Me.NumericUpDownFB2.Location = New System.Drawing.Point(72, 52)
        Me.NumericUpDownFB2.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDownFB2.Name = "NumericUpDownFB2"
        Me.NumericUpDownFB2.Size = New System.Drawing.Size(70, 21)
        Me.NumericUpDownFB2.TabIndex = 90
        Me.NumericUpDownFB2.Value = New Decimal(New Integer() {220, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(144, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 16)
        Me.Label4.TabIndex = 91
        Me.Label4.Text = "V"
        '
        'LabelFB2
        '
        Me.LabelFB2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelFB2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelFB2.Location = New System.Drawing.Point(162, 51)
        Me.LabelFB2.Name = "LabelFB2"
        Me.LabelFB2.Size = New System.Drawing.Size(60, 23)
        Me.LabelFB2.TabIndex = 92
        Me.LabelFB2.Text = "---"
        '
        'ButtonFB2
        '
        Me.ButtonFB2.Location = New System.Drawing.Point(228, 50)
        Me.ButtonFB2.Name = "ButtonFB2"
        Me.ButtonFB2.Size = New System.Drawing.Size(60, 25)
        Me.ButtonFB2.TabIndex = 93
        Me.ButtonFB2.Text = ""
        Me.ButtonFB2.UseVisualStyleBackColor = True
        '
        'ButtonFBAll
        '
        Me.ButtonFBAll.Location = New System.Drawing.Point(72, 86)
        Me.ButtonFBAll.Name = "ButtonFBAll"
        Me.ButtonFBAll.Size = New System.Drawing.Size(100, 25)
        Me.ButtonFBAll.TabIndex = 94
        Me.ButtonFBAll.Text = ""
        Me.ButtonFBAll.UseVisualStyleBackColor = True
        '
        'ButtonFBDefault
        '
        Me.ButtonFBDefault.Location = New System.Drawing.Point(188, 86)
        Me.ButtonFBDefault.Name = "ButtonFBDefault"
        Me.ButtonFBDefault.Size = New System.Drawing.Size(100, 25)
        Me.ButtonFBDefault.TabIndex = 95
        Me.ButtonFBDefault.Text = ""
        Me.ButtonFBDefault.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'Err
        '
        Me.Err.ContainerControl = Me
        '
        'frm_Adjust
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(650, 500)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frm_Adjust"
        Me.Text = "frm_Adjust"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.NumericUpDownUA1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownUB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownUC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownUAB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownUBC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownUCA1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownUA2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownUB2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownUC2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownUAB2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownUBC2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownUCA2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownFB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownFB2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Err, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
