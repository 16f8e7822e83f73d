Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: the program's start as the tests join it, a message pump, and the modal
''' message boxes that the program shows, closed and read.
''' </summary>
Public Module TestSupport

    ''' <summary>Puts the shared state back to what a fresh start of the program has.</summary>
    Public Sub ResetState()
        If Common.fr IsNot Nothing AndAlso Not Common.fr.IsDisposed Then Common.fr.Close()
        Common.fr = Nothing
        If Common.Frm_MDI IsNot Nothing AndAlso Not Common.Frm_MDI.IsDisposed Then Common.Frm_MDI.Close()
        Common.Frm_MDI = Nothing
        Common.Language = Common._Language.Chinese
        Common.OperatePower = 0
        Common.ReadValueFlag = False
        Common.Com_Err = False
        Common.ComData_Err = False
        Common.JZCSFlag = False
        Common.CancelFlag = False
        Common.WorkNum = 0
        Common.ComCmd = New Common._ComCmd
        Common.Cmd = New Common._Cmd
        Common.RemoteContorlFlag = 0
        Array.Clear(RealTimeData, 0, RealTimeData.Length)
        Array.Clear(RealTimeByteData, 0, RealTimeByteData.Length)
        Array.Clear(JZCSData, 0, JZCSData.Length)
        ReDim JZDataBuf(0)
        Common.ContrMonitorHardVersion = ""
        Common.ContrMonitorSofVersion = ""
        Common.ContrMonitorSofVersionDate = ""
    End Sub

    ''' <summary>
    ''' Starts the program as its start does, with the main window shown. Without Cycle the main
    ''' window's communication cycle is stopped before it runs, and the test plays its part.
    ''' </summary>
    Public Function StartProgram(Optional ByVal Model As String = "HAT553", Optional ByVal Cycle As Boolean = True) As Frm_MDI
        ResetState()
        Dim Main As New Frm_MDI(New BQ1(Model))
        Main.Show()
        If Not Cycle Then Main.Timer1.Stop()
        Pump(100)
        Return Main
    End Function

    Public Sub Pump(ByVal Milliseconds As Integer)
        Dim Clock As Stopwatch = Stopwatch.StartNew
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop While Clock.ElapsedMilliseconds < Milliseconds
    End Sub

    ''' <summary>Runs Action, which opens a modal T; Reply answers it once it is open.</summary>
    Public Sub Answering(Of T As Form)(ByVal Action As Action, ByVal Reply As Action(Of T))
        Using Replier As New Timer With {.Interval = 50}
            AddHandler Replier.Tick, Sub()
                                         Dim Dialog As T = Application.OpenForms.OfType(Of T).FirstOrDefault
                                         If Dialog Is Nothing OrElse Not Dialog.Visible Then Return
                                         Replier.Stop()
                                         Reply(Dialog)
                                     End Sub
            Replier.Start()
            Action()
        End Using
    End Sub

    ''' <summary>
    ''' Runs Action; each message box it shows is read and closed. Returns the texts, in order.
    ''' </summary>
    Public Function MessageBoxes(ByVal Action As Action) As List(Of String)
        Dim Texts As New List(Of String)
        Using Closer As New Timer With {.Interval = 50}
            AddHandler Closer.Tick, Sub()
                                        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                            If f.GetType.Name = "MessageBoxForm" Then
                                                Texts.Add(f.GetType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f))
                                                f.Close()
                                            End If
                                        Next
                                    End Sub
            Closer.Start()
            Action()
        End Using
        Return Texts
    End Function

End Module
