''' <summary>
''' Sets up one controller module and drives its screens and configuration files. The constructor
''' loads initial values and sensor curve points, then uses InitValue(0) to choose the HAT552 or 553
''' input and output tables. LoadTree builds the navigation tree, and TreeViewEvents opens the
''' matching child form into the shared field fr. SaveFile writes the IndataValue of every
''' BigConfig_1000 entry to XML, and LoadFile reads them back by position. Both file methods toggle
''' fr.Enabled, so a form must already be open when they are called.
''' </summary>
Public Class BQ1
    Inherits NorleNix.Common

    Public Sub New(ByVal _Name As String, Optional ByVal ifSetContrName As Boolean = True)
        If ifSetContrName = True Then
            ContrMonitorName = _Name '设置控制器名称
        End If

        ' This runs before the table choice below, which reads InitValue(0).
        Initvalue_BQ1.SetInitvalue()                                     '初始化初始化值
        Mod_SersorPoint.Initial_CurvePoint()                             '初始化变送器曲线点

        ' Every value other than HAT552 selects the 553 tables.
        If InitValue(0) = "HAT552" Then
            Input_C = Input_552_C
            Input_TW = Input_552_TW
            Input_E = Input_552_E
            Output_C = Output_552_C
            Output_TW = Output_552_TW
            Output_E = Output_552_E
        Else
            Input_C = Input_553_C
            Input_TW = Input_553_TW
            Input_E = Input_553_E
            Output_C = Output_553_C
            Output_TW = Output_553_TW
            Output_E = Output_553_E
        End If
    End Sub

    ''' <summary>
    ''' 目录树设置
    ''' </summary>
    ''' <param name="TV">目录树对象</param>
    ''' <remarks></remarks>
    Public Overrides Sub LoadTree(ByRef TV As System.Windows.Forms.TreeView)
        ' Clearing first keeps repeated calls from adding duplicate nodes.
        TV.Nodes.Clear()
        Select Case Language
            Case _Language.Chinese
                ' Node keys stay Chinese in every language and only the shown text changes, so
                ' TreeViewEvents matches on the same Name whatever the language.
                TV.Nodes.Add("模块配置", "模块配置")
                With TV.Nodes("模块配置").Nodes
                    .Add("延时", "模块设置")
                End With

                TV.Nodes.Add("模块监控", "模块监控")
                With TV.Nodes("模块监控").Nodes
                    .Add("实时监控", "实时监控")
                    .Add("电力监控1", "电力监控")
                End With

            Case _Language.Tw
                TV.Nodes.Add("模块配置", "模塊配置")
                With TV.Nodes("模块配置").Nodes
                    .Add("延时", "模塊配置")
                End With
                TV.Nodes.Add("模块监控", "模塊監控")
                With TV.Nodes("模块监控").Nodes
                    .Add("实时监控", "實時監控")
                    .Add("电力监控1", "電力監控")
                End With

            Case Else
                TV.Nodes.Add("模块配置", "Module")
                With TV.Nodes("模块配置").Nodes
                    .Add("延时", "Module Set")
                End With

                TV.Nodes.Add("模块监控", "Module Monitoring")
                With TV.Nodes("模块监控").Nodes
                    .Add("实时监控", "Monitoring")
                    .Add("电力监控1", "Electricity Display")
                End With
        End Select
        ' fr still holds the closed form here; TreeViewEvents closes it again and clears it before
        ' opening a new one.
        If fr IsNot Nothing Then fr.Close()
        TV.ExpandAll()
        ' Selects the first root node, the configuration group.
        TV.SelectedNode = TV.Nodes(0)
    End Sub

    ''' <summary>
    ''' 目录树事件处理
    ''' </summary>
    ''' <param name="e">事件数据</param>
    ''' <remarks></remarks>
    Public Overrides Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)

        ' Keeps at most one child form open at a time.
        If fr IsNot Nothing Then
            fr.Close()
            fr = Nothing
        End If
        TopLable.Text = e.Node.Text

        ' Case Else leaves fr as Nothing, so the exit below skips the form setup.
        Select Case e.Node.Name
            Case "模块配置", "延时"
                fr = New Frm_Delay
            Case "模块监控", "实时监控"
                fr = New frmWatch
            Case "电力监控1"
                fr = New Frm_Power_1
            Case "模块校准", "日期/时间及累计数据"
                fr = New frm_Adjust
            Case "数据校准"
                fr = New frm_Adjust
            Case Else

        End Select
        If fr Is Nothing Then Exit Sub

        fr.Text = e.Node.Text
        fr.AutoScroll = True
        fr.AutoSize = True
        fr.AutoSizeMode = Windows.Forms.AutoSizeMode.GrowAndShrink
        ' With no control box and a maximized window, the form fills the client area of Frm_MDI.
        fr.MdiParent = Frm_MDI
        fr.ControlBox = False
        fr.WindowState = Windows.Forms.FormWindowState.Maximized
        fr.Show()
    End Sub
    ''' <summary>
    ''' 保存设备配置
    ''' </summary>
    ''' <param name="FileName">文件名称</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        Dim sl As Integer = 0
        SaveFile = False
        ' The name must be at least five characters and end in .hgm in any case. For example,
        ' "a.HGM" gives Mid(name, 2, 4) = ".HGM", which passes, while "x.hg" is rejected.
        If Len(FileName) < 5 Then Exit Function
        If LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm" Then Exit Function

        ' The Enabled toggle runs with ReadValueFlag cleared, the opposite of LoadFile, which sets
        ' it before the same toggle.
        ReadValueFlag = False
        fr.Enabled = False
        fr.Enabled = True

        Dim xmlsetting As New System.Xml.XmlWriterSettings()
        xmlsetting.Indent = True
        Using xmlWr As System.Xml.XmlWriter = System.Xml.XmlWriter.Create(FileName, xmlsetting)
            xmlWr.WriteStartElement("Controller")
            xmlWr.WriteStartElement("Info")
            xmlWr.WriteElementString("Version", Application.ProductVersion)
            xmlWr.WriteElementString("ConName", InitValue(0))
            ' This writes the text 1 or 0, which LoadFile compares with 1 through Val.
            xmlWr.WriteElementString("IFWriteContrPassword", IIf(IFWriteContrPassword, 1, 0))
            xmlWr.WriteEndElement()

            xmlWr.WriteStartElement("Config")

            xmlWr.WriteStartElement(BigConfig_1000.Name)

            sl = 0
            ' Entries are written in list order as N0001, N0002 and so on, with the value held in
            ' a Value attribute; the third entry becomes N0003.
            For Each it As Config In BigConfig_1000.configList
                sl = sl + 1
                xmlWr.WriteStartElement("N" + Format(sl, "0000"))
                xmlWr.WriteAttributeString("Value", it.IndataValue)
                xmlWr.WriteEndElement()
            Next
            xmlWr.WriteEndElement()

            xmlWr.WriteEndElement()

            xmlWr.WriteEndElement()
            xmlWr.Flush()
            ' True is set only after every element is written; an exception from the writer
            ' reaches the caller instead of returning False.
            SaveFile = True
        End Using

    End Function

    ''' <summary>
    ''' 加载设备配置
    ''' </summary>
    ''' <param name="FileName">文件名称</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        LoadFile = False
        Dim xmlDoc As New System.Xml.XmlDocument
        ' With no resolver, external references such as DTDs are not fetched while loading.
        xmlDoc.XmlResolver = Nothing
        Try
            xmlDoc.Load(FileName)

            ' A missing node throws, which the Catch turns into a False result; only the text
            ' value 1 means True. It is stored only once the configuration has loaded, so a bad
            ' file changes neither.
            Dim nodeIFWriteContrPassword As System.Xml.XmlNode = xmlDoc.SelectSingleNode("//IFWriteContrPassword")
            Dim FileWriteContrPassword As Boolean = IIf(Val(nodeIFWriteContrPassword.InnerText) = 1, True, False)


            ' This throws on bad data, which skips the flag and password assignments below.
            LoadBigConfig(BigConfig_1000, xmlDoc)
            IFWriteContrPassword = FileWriteContrPassword

            ReadValueFlag = True        '读取所有值
            fr.Enabled = False
            fr.Enabled = True
            LoadFile = True
        Catch ex As Exception
            LoadFile = False
        Finally
            xmlDoc = Nothing
        End Try


    End Function

    ''' <summary>
    ''' Uses the first element named after BigCon anywhere in the document. If no such element
    ''' exists, it returns without changes and LoadFile still reports success. With fewer children
    ''' than entries, the trailing entries keep their old values.
    ''' </summary>
    Private Sub LoadBigConfig(ByRef BigCon As BigConfig, ByVal xmlDoc As System.Xml.XmlDocument)
        Dim sl As Integer = 0
        Dim node_inputBox As System.Xml.XmlNode = xmlDoc.SelectSingleNode("//" + BigCon.Name)
        If node_inputBox Is Nothing Then Return

        ' Extra children, a missing Value attribute, or a number outside 0 to 65535 throws here,
        ' before any value is stored, so a bad file leaves every entry as it was.
        If node_inputBox.ChildNodes.Count > BigCon.ConfigList.Count Then Throw New IndexOutOfRangeException()
        For Each childNode As System.Xml.XmlNode In node_inputBox.ChildNodes
            ' This first pass only checks the values. The Double from Val is converted to UInt16,
            ' so 70000 or -1 throws before anything is stored.
            Dim Checked As UInt16 = Val(childNode.Attributes("Value").Value)
        Next
        For Each childNode As System.Xml.XmlNode In node_inputBox.ChildNodes
            ' Children are matched by position, not by their N number.
            BigCon.configList(sl).IndataValue = Val(childNode.Attributes("Value").Value)
            sl = sl + 1
        Next
    End Sub

    ''' <summary>
    ''' The base cycle runs before Main_BigCycle.
    ''' </summary>
    Public Overrides Sub Main_Cycle()
        MyBase.Main_Cycle()
        Call Main_BigCycle()
    End Sub
    Public Overrides Function ConvertConfigFile(ByVal Filename As String, ByVal tempStr As String) As Boolean
        ' Conversion is never supported; this always returns False.
        Return False
    End Function


End Class
