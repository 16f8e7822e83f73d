''' <summary>The module settings screen and its setting rows.</summary>
Public Class SettingsTests
    Implements IDisposable

    ''' <summary>
    ''' Each test starts with the cycle running and the settings screen open.
    ''' </summary>
    Private ReadOnly Main As Frm_MDI = StartProgram()

    Public Sub Dispose() Implements IDisposable.Dispose
        ResetState()
    End Sub

    Private ReadOnly Property Delay As Frm_Delay
        Get
            ' The open screen must be the settings screen, or the conversion from Common.fr
            ' throws.
            Return Common.fr
        End Get
    End Property

    Private Shared Function Part(Of T As Control)(ByVal Row As UserControl.EditConfig_) As T
        ' Single throws unless the row holds exactly one child control of type T.
        Return Row.Controls.OfType(Of T).Single
    End Function

    ''' <summary>Stores Values in entries 0-7 and has the open screen read them, as after a read.</summary>
    Private Sub Store(ByVal ParamArray Values() As UShort)
        ' Only as many entries as Values are set, so Store(150) changes entry 0 alone.
        ' ReadValueFlag True makes FromRefresh load the screen from ConfigList, and False makes it
        ' store the screen into ConfigList.
        For i As Integer = 0 To Values.Length - 1
            BigConfig_1000.ConfigList(i).IndataValue = Values(i)
        Next
        Common.ReadValueFlag = True
        Common.FromRefresh()
    End Sub

    <Fact>
    Public Sub ShowsTheEntriesInTheCurrentLanguage()
        Main.EnglishMenu.PerformClick()
        Store(12, 34, 56, 2, 99, 3, 7, 1)
        ' Entry 3 = 2 shows as "B Priority", entry 5 = 3 picks ACSystem_E(3), and entry 4 = 99 is
        ' held in tenths, so it shows as 9.9.
        Assert.Equal({12L, 34L, 56L, 99L, 7L}, {Delay.EditConfig_1.CValue, Delay.EditConfig_2.CValue, Delay.EditConfig_4.CValue, Delay.EditConfig_5.CValue, Delay.EditConfig_6.CValue})
        Assert.Equal(34, Part(Of TrackBar)(Delay.EditConfig_2).Value)
        Assert.Equal(9.9D, Part(Of NumericUpDown)(Delay.EditConfig_5).Value)
        Assert.Equal("9.9", Part(Of NumericUpDown)(Delay.EditConfig_5).Text)
        Assert.Equal("B Priority", Delay.ComboBox3.Text)
        Assert.Equal(ParaSet_BQ1.ACSystem_E(3), Delay.ComboBox1.Text)
        Assert.True(Delay.CheckBox1.Checked)
        Assert.Equal("Open Delay", Delay.EditConfig_5.CName)
    End Sub

    <Fact>
    Public Sub EditsAreStoredWhenWrittenAndOnClose()
        Part(Of TrackBar)(Delay.EditConfig_1).Value = 20
        Delay.ComboBox1.SelectedIndex = 2
        Common.ReadValueFlag = False
        Common.FromRefresh()
        Assert.Equal(20US, BigConfig_1000.ConfigList(0).IndataValue)
        Assert.Equal(2US, BigConfig_1000.ConfigList(5).IndataValue)

        ' 3.5 on the NumericUpDown is stored as 35 in tenths, and closing the screen stores it
        ' without a FromRefresh call.
        Part(Of NumericUpDown)(Delay.EditConfig_5).Value = 3.5D
        Delay.CheckBox1.Checked = True
        Delay.Close()
        Assert.Equal(35US, BigConfig_1000.ConfigList(4).IndataValue)
        Assert.Equal(1US, BigConfig_1000.ConfigList(7).IndataValue)
    End Sub

    <Fact>
    Public Sub ValueOutsideARowEndsInTheReadValueMessage()
        ' 150 is outside the first row, so the load shows the ReadValue error twice, and the tree
        ' still switches screens afterwards.
        Dim Texts As List(Of String) = MessageBoxes(Sub() Store(150))
        Assert.Equal({Delay.Text & " - ReadValue() Error!", Delay.Text & " - ReadValue() Error!"}, Texts)
        Main.TreeView1.SelectedNode = Main.TreeView1.Nodes.Find("实时监控", True)(0)
        Assert.IsType(Of frmWatch)(Common.fr)
    End Sub

End Class
