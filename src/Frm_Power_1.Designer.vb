<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Power_1
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LblUAB1 = New System.Windows.Forms.Label()
        Me.LabelUAB1 = New System.Windows.Forms.Label()
        Me.LblUBC1 = New System.Windows.Forms.Label()
        Me.LabelUBC1 = New System.Windows.Forms.Label()
        Me.LblUCA1 = New System.Windows.Forms.Label()
        Me.LabelUCA1 = New System.Windows.Forms.Label()
        Me.LblUA1 = New System.Windows.Forms.Label()
        Me.LabelUA1 = New System.Windows.Forms.Label()
        Me.LblUB1 = New System.Windows.Forms.Label()
        Me.LabelUB1 = New System.Windows.Forms.Label()
        Me.LblUC1 = New System.Windows.Forms.Label()
        Me.LabelUC1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LblUAB2 = New System.Windows.Forms.Label()
        Me.LabelUAB2 = New System.Windows.Forms.Label()
        Me.LblUBC2 = New System.Windows.Forms.Label()
        Me.LabelUBC2 = New System.Windows.Forms.Label()
        Me.LblUCA2 = New System.Windows.Forms.Label()
        Me.LabelUCA2 = New System.Windows.Forms.Label()
        Me.LblUA2 = New System.Windows.Forms.Label()
        Me.LabelUA2 = New System.Windows.Forms.Label()
        Me.LblUB2 = New System.Windows.Forms.Label()
        Me.LabelUB2 = New System.Windows.Forms.Label()
        Me.LblUC2 = New System.Windows.Forms.Label()
        Me.LabelUC2 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LblUAB1)
        Me.GroupBox1.Controls.Add(Me.LabelUAB1)
        Me.GroupBox1.Controls.Add(Me.LblUBC1)
        Me.GroupBox1.Controls.Add(Me.LabelUBC1)
        Me.GroupBox1.Controls.Add(Me.LblUCA1)
        Me.GroupBox1.Controls.Add(Me.LabelUCA1)
        Me.GroupBox1.Controls.Add(Me.LblUA1)
        Me.GroupBox1.Controls.Add(Me.LabelUA1)
        Me.GroupBox1.Controls.Add(Me.LblUB1)
        Me.GroupBox1.Controls.Add(Me.LabelUB1)
        Me.GroupBox1.Controls.Add(Me.LblUC1)
        Me.GroupBox1.Controls.Add(Me.LabelUC1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(220, 200)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "A电源电压"
        '
        'LblUAB1
        '
        Me.LblUAB1.Location = New System.Drawing.Point(20, 28)
        Me.LblUAB1.Name = "LblUAB1"
        Me.LblUAB1.Size = New System.Drawing.Size(50, 18)
        Me.LblUAB1.TabIndex = 0
        Me.LblUAB1.Text = "UAB"
        '
        'LabelUAB1
        '
        Me.LabelUAB1.Location = New System.Drawing.Point(90, 28)
        Me.LabelUAB1.Name = "LabelUAB1"
        Me.LabelUAB1.Size = New System.Drawing.Size(100, 18)
        Me.LabelUAB1.TabIndex = 1
        Me.LabelUAB1.Text = "---"
        '
        'LblUBC1
        '
        Me.LblUBC1.Location = New System.Drawing.Point(20, 55)
        Me.LblUBC1.Name = "LblUBC1"
        Me.LblUBC1.Size = New System.Drawing.Size(50, 18)
        Me.LblUBC1.TabIndex = 2
        Me.LblUBC1.Text = "UBC"
        '
        'LabelUBC1
        '
        Me.LabelUBC1.Location = New System.Drawing.Point(90, 55)
        Me.LabelUBC1.Name = "LabelUBC1"
        Me.LabelUBC1.Size = New System.Drawing.Size(100, 18)
        Me.LabelUBC1.TabIndex = 3
        Me.LabelUBC1.Text = "---"
        '
        'LblUCA1
        '
        Me.LblUCA1.Location = New System.Drawing.Point(20, 82)
        Me.LblUCA1.Name = "LblUCA1"
        Me.LblUCA1.Size = New System.Drawing.Size(50, 18)
        Me.LblUCA1.TabIndex = 4
        Me.LblUCA1.Text = "UCA"
        '
        'LabelUCA1
        '
        Me.LabelUCA1.Location = New System.Drawing.Point(90, 82)
        Me.LabelUCA1.Name = "LabelUCA1"
        Me.LabelUCA1.Size = New System.Drawing.Size(100, 18)
        Me.LabelUCA1.TabIndex = 5
        Me.LabelUCA1.Text = "---"
        '
        'LblUA1
        '
        Me.LblUA1.Location = New System.Drawing.Point(20, 109)
        Me.LblUA1.Name = "LblUA1"
        Me.LblUA1.Size = New System.Drawing.Size(50, 18)
        Me.LblUA1.TabIndex = 6
        Me.LblUA1.Text = "UA"
        '
        'LabelUA1
        '
        Me.LabelUA1.Location = New System.Drawing.Point(90, 109)
        Me.LabelUA1.Name = "LabelUA1"
        Me.LabelUA1.Size = New System.Drawing.Size(100, 18)
        Me.LabelUA1.TabIndex = 7
        Me.LabelUA1.Text = "---"
        '
        'LblUB1
        '
        Me.LblUB1.Location = New System.Drawing.Point(20, 136)
        Me.LblUB1.Name = "LblUB1"
        Me.LblUB1.Size = New System.Drawing.Size(50, 18)
        Me.LblUB1.TabIndex = 8
        Me.LblUB1.Text = "UB"
        '
        'LabelUB1
        '
        Me.LabelUB1.Location = New System.Drawing.Point(90, 136)
        Me.LabelUB1.Name = "LabelUB1"
        Me.LabelUB1.Size = New System.Drawing.Size(100, 18)
        Me.LabelUB1.TabIndex = 9
        Me.LabelUB1.Text = "---"
        '
        'LblUC1
        '
        Me.LblUC1.Location = New System.Drawing.Point(20, 163)
        Me.LblUC1.Name = "LblUC1"
        Me.LblUC1.Size = New System.Drawing.Size(50, 18)
        Me.LblUC1.TabIndex = 10
        Me.LblUC1.Text = "UC"
        '
        'LabelUC1
        '
        Me.LabelUC1.Location = New System.Drawing.Point(90, 163)
        Me.LabelUC1.Name = "LabelUC1"
        Me.LabelUC1.Size = New System.Drawing.Size(100, 18)
        Me.LabelUC1.TabIndex = 11
        Me.LabelUC1.Text = "---"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LblUAB2)
        Me.GroupBox2.Controls.Add(Me.LabelUAB2)
        Me.GroupBox2.Controls.Add(Me.LblUBC2)
        Me.GroupBox2.Controls.Add(Me.LabelUBC2)
        Me.GroupBox2.Controls.Add(Me.LblUCA2)
        Me.GroupBox2.Controls.Add(Me.LabelUCA2)
        Me.GroupBox2.Controls.Add(Me.LblUA2)
        Me.GroupBox2.Controls.Add(Me.LabelUA2)
        Me.GroupBox2.Controls.Add(Me.LblUB2)
        Me.GroupBox2.Controls.Add(Me.LabelUB2)
        Me.GroupBox2.Controls.Add(Me.LblUC2)
        Me.GroupBox2.Controls.Add(Me.LabelUC2)
        Me.GroupBox2.Location = New System.Drawing.Point(242, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(220, 200)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "B电源电压"
        '
        'LblUAB2
        '
        Me.LblUAB2.Location = New System.Drawing.Point(20, 28)
        Me.LblUAB2.Name = "LblUAB2"
        Me.LblUAB2.Size = New System.Drawing.Size(50, 18)
        Me.LblUAB2.TabIndex = 0
        Me.LblUAB2.Text = "UAB"
        '
        'LabelUAB2
        '
        Me.LabelUAB2.Location = New System.Drawing.Point(90, 28)
        Me.LabelUAB2.Name = "LabelUAB2"
        Me.LabelUAB2.Size = New System.Drawing.Size(100, 18)
        Me.LabelUAB2.TabIndex = 1
        Me.LabelUAB2.Text = "---"
        '
        'LblUBC2
        '
        Me.LblUBC2.Location = New System.Drawing.Point(20, 55)
        Me.LblUBC2.Name = "LblUBC2"
        Me.LblUBC2.Size = New System.Drawing.Size(50, 18)
        Me.LblUBC2.TabIndex = 2
        Me.LblUBC2.Text = "UBC"
        '
        'LabelUBC2
        '
        Me.LabelUBC2.Location = New System.Drawing.Point(90, 55)
        Me.LabelUBC2.Name = "LabelUBC2"
        Me.LabelUBC2.Size = New System.Drawing.Size(100, 18)
        Me.LabelUBC2.TabIndex = 3
        Me.LabelUBC2.Text = "---"
        '
        'LblUCA2
        '
        Me.LblUCA2.Location = New System.Drawing.Point(20, 82)
        Me.LblUCA2.Name = "LblUCA2"
        Me.LblUCA2.Size = New System.Drawing.Size(50, 18)
        Me.LblUCA2.TabIndex = 4
        Me.LblUCA2.Text = "UCA"
        '
        'LabelUCA2
        '
        Me.LabelUCA2.Location = New System.Drawing.Point(90, 82)
        Me.LabelUCA2.Name = "LabelUCA2"
        Me.LabelUCA2.Size = New System.Drawing.Size(100, 18)
        Me.LabelUCA2.TabIndex = 5
        Me.LabelUCA2.Text = "---"
        '
        'LblUA2
        '
        Me.LblUA2.Location = New System.Drawing.Point(20, 109)
        Me.LblUA2.Name = "LblUA2"
        Me.LblUA2.Size = New System.Drawing.Size(50, 18)
        Me.LblUA2.TabIndex = 6
        Me.LblUA2.Text = "UA"
        '
        'LabelUA2
        '
        Me.LabelUA2.Location = New System.Drawing.Point(90, 109)
        Me.LabelUA2.Name = "LabelUA2"
        Me.LabelUA2.Size = New System.Drawing.Size(100, 18)
        Me.LabelUA2.TabIndex = 7
        Me.LabelUA2.Text = "---"
        '
        'LblUB2
        '
        Me.LblUB2.Location = New System.Drawing.Point(20, 136)
        Me.LblUB2.Name = "LblUB2"
        Me.LblUB2.Size = New System.Drawing.Size(50, 18)
        Me.LblUB2.TabIndex = 8
        Me.LblUB2.Text = "UB"
        '
        'LabelUB2
        '
        Me.LabelUB2.Location = New System.Drawing.Point(90, 136)
        Me.LabelUB2.Name = "LabelUB2"
        Me.LabelUB2.Size = New System.Drawing.Size(100, 18)
        Me.LabelUB2.TabIndex = 9
        Me.LabelUB2.Text = "---"
        '
        'LblUC2
        '
        Me.LblUC2.Location = New System.Drawing.Point(20, 163)
        Me.LblUC2.Name = "LblUC2"
        Me.LblUC2.Size = New System.Drawing.Size(50, 18)
        Me.LblUC2.TabIndex = 10
        Me.LblUC2.Text = "UC"
        '
        'LabelUC2
        '
        Me.LabelUC2.Location = New System.Drawing.Point(90, 163)
        Me.LabelUC2.Name = "LabelUC2"
        Me.LabelUC2.Size = New System.Drawing.Size(100, 18)
        Me.LabelUC2.TabIndex = 11
        Me.LabelUC2.Text = "---"
        '
        'Frm_Power_1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(474, 224)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_Power_1"
        Me.Text = "Frm_Power_1"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LblUAB1 As System.Windows.Forms.Label
    Friend WithEvents LabelUAB1 As System.Windows.Forms.Label
    Friend WithEvents LblUBC1 As System.Windows.Forms.Label
    Friend WithEvents LabelUBC1 As System.Windows.Forms.Label
    Friend WithEvents LblUCA1 As System.Windows.Forms.Label
    Friend WithEvents LabelUCA1 As System.Windows.Forms.Label
    Friend WithEvents LblUA1 As System.Windows.Forms.Label
    Friend WithEvents LabelUA1 As System.Windows.Forms.Label
    Friend WithEvents LblUB1 As System.Windows.Forms.Label
    Friend WithEvents LabelUB1 As System.Windows.Forms.Label
    Friend WithEvents LblUC1 As System.Windows.Forms.Label
    Friend WithEvents LabelUC1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LblUAB2 As System.Windows.Forms.Label
    Friend WithEvents LabelUAB2 As System.Windows.Forms.Label
    Friend WithEvents LblUBC2 As System.Windows.Forms.Label
    Friend WithEvents LabelUBC2 As System.Windows.Forms.Label
    Friend WithEvents LblUCA2 As System.Windows.Forms.Label
    Friend WithEvents LabelUCA2 As System.Windows.Forms.Label
    Friend WithEvents LblUA2 As System.Windows.Forms.Label
    Friend WithEvents LabelUA2 As System.Windows.Forms.Label
    Friend WithEvents LblUB2 As System.Windows.Forms.Label
    Friend WithEvents LabelUB2 As System.Windows.Forms.Label
    Friend WithEvents LblUC2 As System.Windows.Forms.Label
    Friend WithEvents LabelUC2 As System.Windows.Forms.Label
End Class
