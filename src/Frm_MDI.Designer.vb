<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_MDI
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ComMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ReadConfigMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.WriteConfigMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.LanguageMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ChineseMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.TWMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.EnglishMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.PasswordMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripTextBox4 = New System.Windows.Forms.ToolStripTextBox
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.ExitButton = New System.Windows.Forms.ToolStripButton
        Me.TreeView1 = New System.Windows.Forms.TreeView
        Me.TopLable = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.ComMenu, Me.LanguageMenu, Me.PasswordMenu})
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenMenu, Me.SaveMenu, Me.ExitMenu})
        Me.ComMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReadConfigMenu, Me.WriteConfigMenu})
        Me.LanguageMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChineseMenu, Me.TWMenu, Me.EnglishMenu})
        Me.ChineseMenu.Text = "简体中文"
        Me.TWMenu.Text = "繁體中文"
        Me.EnglishMenu.Text = "English"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel4, Me.ToolStripTextBox4, Me.ToolStripProgressBar1, Me.ExitButton})
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStripLabel4.Visible = False
        Me.ToolStripTextBox4.ReadOnly = True
        Me.ToolStripTextBox4.Size = New System.Drawing.Size(160, 25)
        Me.ToolStripTextBox4.Visible = False
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(200, 22)
        Me.ToolStripProgressBar1.Visible = False
        Me.ExitButton.Visible = False
        '
        'TreeView1
        '
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Left
        Me.TreeView1.HideSelection = False
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(180, 500)
        '
        'TopLable
        '
        Me.TopLable.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopLable.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TopLable.Name = "TopLable"
        Me.TopLable.Size = New System.Drawing.Size(600, 28)
        Me.TopLable.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        Me.Timer1.Interval = 50
        '
        'Frm_MDI
        '
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.TopLable)
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Frm_MDI"
        Me.Text = Title
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReadConfigMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WriteConfigMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LanguageMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChineseMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TWMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnglishMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasswordMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripTextBox4 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ExitButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents TopLable As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
