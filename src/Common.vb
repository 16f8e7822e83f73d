Namespace Global.NorleNix

    ''' <summary>
    ''' Base class of a controller module (BQ1 inherits it) and the state that the module, its
    ''' screens and the main window share.
    ''' </summary>
    Public Class Common

        Public Enum _Language
            Chinese = 0
            TW = 1
            English = 2
            ch = Chinese
            LANG_ZH_CN = Chinese
            cht = TW
            LANG_ZH_TW = TW
        End Enum

        Public Delegate Sub De_Set_fr_From()
        Public Delegate Sub De_ChangeTreeview()

        ''' <summary>
        ''' Pending communication requests; WorkMain_BQ1's cycle carries them out and clears them.
        ''' </summary>
        Public Structure _ComCmd
            Public RConfig As Boolean
            Public WConfig As Boolean
            Public RMonitorConfig As Boolean
            Public ReadJZData As Boolean
            Public WritePicture As Boolean
            Public OnCommunicationSet As Boolean
            ''' <summary>Start register of a calibration write in the low 16 bits; 0 = none pending.</summary>
            Public WriteJZData As UInteger
            Public RemoteControl As Integer
            Public RData As Integer
            Public times As Integer
        End Structure

        Public Structure _Cmd
            Public JZFFFFEnable As Boolean
        End Structure

        Public Shared Language As _Language = _Language.Chinese

        Public Shared ReadValueFlag As Boolean
        Public Shared JZCSFlag As Boolean
        Public Shared IFWriteContrPassword As Boolean
        Public Shared CancelFlag As Boolean
        Public Shared Com_Err As Boolean
        Public Shared ComData_Err As Boolean
        Public Shared Com_Refresh As Boolean
        Public Shared USB_Com As Boolean
        Public Shared WorkNum As Integer

        ''' <summary>The child form open in the main window.</summary>
        Public Shared fr As Form
        ''' <summary>0: controller model name; 1: 1 when captions are English.</summary>
        Public Shared InitValue(1) As String

        Public Shared ContrMonitorName As String = ""
        Public Shared ContrMonitorHardVersion As String = ""
        Public Shared ContrMonitorSofVersion As String = ""
        Public Shared ContrMonitorSofVersionDate As String = ""

        ''' <summary>Stored passwords in InPW's encoded form, and their access levels; none stored.</summary>
        Public Shared OperatePW(1, 1) As String
        Public Shared OperatePower As Integer

        Public Shared RemoteContorlFlag As Integer
        Public Shared RemoteContorlValue As UShort

        Public Shared Input_C(), Input_TW(), Input_E() As String
        Public Shared Output_C(), Output_TW(), Output_E() As String

        Public Shared ComCmd As _ComCmd
        Public Shared Cmd As _Cmd

        ''' <summary>The main window.</summary>
        Public Shared Frm_MDI As Global.BQ1.Frm_MDI

        Public Shared ReadOnly Property TopLable As Label
            Get
                Return Frm_MDI.TopLable
            End Get
        End Property

        Public Shared ReadOnly Property ToolStripLabel4 As ToolStripLabel
            Get
                Return Frm_MDI.ToolStripLabel4
            End Get
        End Property

        Public Shared ReadOnly Property ToolStripTextBox4 As ToolStripTextBox
            Get
                Return Frm_MDI.ToolStripTextBox4
            End Get
        End Property

        ''' <summary>Shows the progress bar at Value; -1 hides it.</summary>
        Public Shared Sub ProgressBarShow(ByVal Value As Integer)
            With Frm_MDI.ToolStripProgressBar1
                If Value < 0 Then
                    .Visible = False
                Else
                    .Value = Math.Min(Value, .Maximum)
                    .Visible = True
                End If
            End With
            Frm_MDI.ToolStrip1.Update()
        End Sub

        ''' <summary>Shows or hides the button that cancels a running write (it sets CancelFlag).</summary>
        Public Shared Sub ExitButtonShow(ByVal Show As Boolean)
            If Show Then CancelFlag = False
            Frm_MDI.ExitButton.Visible = Show
        End Sub

        Public Shared Sub MsgboxShow(ByVal Text As String)
            MsgBox(Text, MsgBoxStyle.Information, Global.BQ1.ParaSet_BQ1.Info(Global.BQ1.ParaSet_BQ1.info_Text.提示))
        End Sub

        Public Shared Sub SetTittleName(ByVal Name As String)
            Frm_MDI.Text = Global.BQ1.Frm_MDI.Title & " - " & Name
        End Sub

        ''' <summary>Makes the open form reload (or store) its values, as its EnabledChanged handler does.</summary>
        Public Shared Sub FromRefresh()
            fr.Enabled = False
            fr.Enabled = True
        End Sub

        Public Overridable Sub LoadTree(ByRef TV As TreeView)
        End Sub

        Public Overridable Sub TreeViewEvents(ByVal e As TreeViewEventArgs)
        End Sub

        Public Overridable Function SaveFile(ByVal FileName As String) As Boolean
            Return False
        End Function

        Public Overridable Function LoadFile(ByVal FileName As String) As Boolean
            Return False
        End Function

        ''' <summary>Opens the serial port when it is closed; Com_Err stays set while it cannot.</summary>
        Public Overridable Sub Main_Cycle()
            If Global.BQ1.Communication.COM.IsOpen Then Return
            Try
                Global.BQ1.Communication.COM.Open()
            Catch ex As Exception
                Com_Err = True
                Global.BQ1.Public_Sub.debugPrint(ex.Message, False)
            End Try
        End Sub

        Public Overridable Function ConvertConfigFile(ByVal Filename As String, ByVal tempStr As String) As Boolean
            Return False
        End Function

    End Class

End Namespace
