''' <summary>The configuration file, the password dialog and the bit list.</summary>
Public Class ConfigTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own random folder under the temp path; New creates it and
    ''' Dispose deletes it with everything in it.
    ''' </summary>
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly Main As Frm_MDI

    Public Sub New()
        Directory.CreateDirectory(Folder)
        Main = StartProgram()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ResetState()
        Directory.Delete(Folder, True)
    End Sub

    <Fact>
    Public Sub SavedConfigurationLoadsBack()
        ' The test relies on the screen that the start leaves in Common.fr being a Frm_Delay.
        Dim Delay As Frm_Delay = Common.fr
        Delay.EditConfig_1.CValue = 42
        Delay.ComboBox3.SelectedIndex = 1
        Dim FileName As String = Path.Combine(Folder, "a.hgm")
        ' Saving also copies the edit's value into the first configuration entry, as the next
        ' check shows.
        Assert.True(Main.Module_.SaveFile(FileName))
        Assert.Equal(42US, BigConfig_1000.ConfigList(0).IndataValue)

        ' The values are changed before loading so that the checks below prove they came from the
        ' file.
        Delay.EditConfig_1.CValue = 7
        Delay.ComboBox3.SelectedIndex = 0
        Assert.True(Main.Module_.LoadFile(FileName))
        Assert.Equal(42L, Delay.EditConfig_1.CValue)
        Assert.Equal(1, Delay.ComboBox3.SelectedIndex)
        Assert.Equal(New UShort() {42, 10, 30, 2, 5, 0, 1, 0, 0}, BigConfig_1000.ConfigList.Select(Function(c) c.IndataValue))
    End Sub

    <Fact>
    Public Sub EditAfterAReadSurvivesADialogAndIsSaved()
        Dim Delay As Frm_Delay = Common.fr
        ' A read from the controller is mimicked here: the entry is set to 15 and the screen is
        ' refreshed from it.
        BigConfig_1000.ConfigList(0).IndataValue = 15
        Common.ReadValueFlag = True
        Common.FromRefresh()
        Delay.EditConfig_1.CValue = 25
        ' The edit to 25 must outlast the cancelled password dialog and the save, not be replaced
        ' by the read value 15.
        Answering(Of InPW)(Sub() Main.PasswordMenu.PerformClick(), Sub(Dialog) Dialog.Cancel.PerformClick())
        Assert.Equal(25L, Delay.EditConfig_1.CValue)
        Dim FileName As String = Path.Combine(Folder, "a.hgm")
        Main.SaveFile(FileName)
        Assert.Contains("<N0001 Value=""25"" />", File.ReadAllText(FileName))
        Assert.Equal(25L, Delay.EditConfig_1.CValue)
    End Sub

    <Fact>
    Public Sub BadFileNamesAndFilesAreRefused()
        ' A name without the .hgm extension is refused, and no file is written.
        Assert.False(Main.Module_.SaveFile(Path.Combine(Folder, "a.txt")))
        Assert.False(File.Exists(Path.Combine(Folder, "a.txt")))
        Dim Other As String = Path.Combine(Folder, "b.hgm")
        File.WriteAllText(Other, "<Controller><Config/></Controller>")
        Assert.False(Main.Module_.LoadFile(Other))
    End Sub

    <Fact>
    Public Sub PasswordSetsTheAccessLevel()
        Using Dialog As New InPW
            Dialog.Show()
            ' An empty password gives level 4, while the wrong one below gives 0 and a message.
            Dialog.PasswordTextBox.Text = ""
            Dialog.OK.PerformClick()
        End Using
        Assert.Equal(4, Common.OperatePower)

        Dim Texts As List(Of String) = Nothing
        Using Dialog As New InPW
            Dialog.Show()
            Dialog.PasswordTextBox.Text = "wrong"
            Texts = MessageBoxes(Sub() Dialog.OK.PerformClick())
        End Using
        Assert.Equal(0, Common.OperatePower)
        Assert.Equal({Info(info_Text.密码错误或无权操作)}, Texts)
    End Sub

    <Fact>
    Public Sub BitListShowsAndKeepsItsValue()
        Using List As New CboChkList
            List.AddRangeItem({"A", "B", "C"})
            ' 5 is bits 0 and 2, so items A and C show and item 2 is checked.
            List.Value = 5
            Assert.Equal("A,C", List.TextBox1.Text)
            Assert.True(List.CheckedListBox1.GetItemChecked(2))
            List.Value = 0
            Assert.Equal("未使用", List.TextBox1.Text)
            ' The text for 0 follows the language in use.
            Common.Language = Common._Language.English
            List.Value = 0
            Assert.Equal("No Used", List.TextBox1.Text)

            ' After B is unchecked and then selected, Value still reads 2.
            List.Value = 2
            List.CheckedListBox1.SetItemChecked(1, False)
            List.CheckedListBox1.SelectedIndex = 1
            Assert.Equal(2UI, List.Value)
        End Using
    End Sub

End Class
