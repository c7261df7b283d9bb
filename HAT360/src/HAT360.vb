' Specializes Common for the HAT360 module. It builds the navigation tree in the chosen language,
' opens one MDI child form per selected node into Common.fr, and saves or loads the six parameter
' groups as an XML .hgm file. Saving writes each entry's IndataValue, and loading puts file values
' back into IndataValue by position, so loaded values become pending values that a later
' WriteConfig sends wherever they differ from ModValue. ReadValueFlag is cleared while saving and
' set after a successful load.
Imports SmartGen
Imports SmartGen.Common

Public Class HAT360
    Inherits Common

    Public Sub New(ByVal _Name As String)
        ModName = _Name
        ContrMonitorName = _Name
        If Not ComCmd.isOpen Then InitValue_HAT360.SetInitvalue()
    End Sub

    '设置左边的树的目录
    Public Overrides Sub LoadTree(ByRef TV As TreeView)
        ' Node keys are the same in every language branch and only the shown text changes.
        ' TreeViewEvents picks forms by these keys, so a key changed here must change there as
        ' well, including the spelling Dispalay.
        TV.Nodes.Clear()
        Select Case Common.Language
            Case _Language.简体中文
                TV.Nodes.Add("Config", "模块配置")
                With TV.Nodes("Config").Nodes
                    .Add("ACSet", "交流选项")
                    .Add("Switch", "开关设置")
                    .Add("GensSet", "发电机组设置")
                    .Add("Input", "输入口设置")
                    .Add("Output", "输出口设置")
                    .Add("Module", "模块设置")
                End With
                With TV.Nodes("Config").Nodes("ACSet").Nodes
                    .Add("ACConfig", "选项")
                    .Add("ACDelay", "延时")
                    .Add("ACVolt", "电压")
                    .Add("ACFreq", "频率")
                End With
                TV.Nodes.Add("Monitor", "模块监控")
                With TV.Nodes("Monitor").Nodes
                    .Add("Engine Status", "实时监控")
                    .Add("Dispalay", "电量显示")
                End With
                TV.Nodes.Add("Adjust", "模块校准")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "通信设置")
                End With

            Case _Language.繁体中文
                TV.Nodes.Add("Config", "模塊配置")
                With TV.Nodes("Config").Nodes
                    .Add("ACSet", "交流選項")
                    .Add("Switch", "開關設置")
                    .Add("GensSet", "發電機組設置")
                    .Add("Input", "輸入口設置")
                    .Add("Output", "輸出口設置")
                    .Add("Module", "模塊設置")
                End With
                With TV.Nodes("Config").Nodes("ACSet").Nodes
                    .Add("ACConfig", "選項")
                    .Add("ACDelay", "延時")
                    .Add("ACVolt", "電壓")
                    .Add("ACFreq", "頻率")
                End With
                TV.Nodes.Add("Monitor", "模塊監控")
                With TV.Nodes("Monitor").Nodes
                    .Add("Engine Status", "實時監控")
                    .Add("Dispalay", "電量顯示")
                End With
                TV.Nodes.Add("Adjust", "模塊校準")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "通信設置")
                End With

            Case Else
                TV.Nodes.Add("Config", "Module")

                With TV.Nodes("Config").Nodes
                    .Add("ACSet", "AC Config")
                    .Add("Switch", "Switch")
                    .Add("GensSet", "Generator")
                    .Add("Input", "Input Set")
                    .Add("Output", "Output Set")
                    .Add("Module", "Module Set")
                End With
                With TV.Nodes("Config").Nodes("ACSet").Nodes
                    .Add("ACConfig", "Option")
                    .Add("ACDelay", "Delay")
                    .Add("ACVolt", "Voltage")
                    .Add("ACFreq", "Frequency")
                End With
                TV.Nodes.Add("Monitor", "Module Monitor")
                With TV.Nodes("Monitor").Nodes
                    .Add("Engine Status", "Monitorint")
                    .Add("Dispalay", "Electricity Display")
                End With

                TV.Nodes.Add("Adjust", "Mudule Calibrate")
                With TV.Nodes("Adjust").Nodes
                    .Add("TimeAdjust", "Communications")
                End With
        End Select
        ' Nodes(0) is the Config root in every branch, because it is added first.
        TV.Nodes(0).Expand()
        TV.SelectedNode = TV.Nodes(0)
    End Sub   'LoadTree

    ''' <summary>
    ''' Closes the form held in fr before creating the one for the clicked node. A parent node opens
    ''' the same form as its first child: Config and ACSet both open Frm_GenAC_Option, and Monitor
    ''' opens Frm_Monitor like Engine Status.
    ''' </summary>
    Public Overrides Sub TreeViewEvents(ByVal e As System.Windows.Forms.TreeViewEventArgs)

        If fr IsNot Nothing Then
            fr.Close()
        End If

        Common.TopLable.Text = e.Node.Text
        Select Case e.Node.Name
            Case "Config", "ACSet", "ACConfig"
                Common.fr = New Frm_GenAC_Option
            Case "ACDelay"
                Common.fr = New Frm_ACDelay
            Case "ACVolt"
                Common.fr = New Frm_ACVolt
            Case "ACFreq"
                Common.fr = New Frm_ACFreq
            Case "Switch"
                Common.fr = New Frm_ATS
            Case "GensSet"
                Common.fr = New Frm_Gens
            Case "Input"
                Common.fr = New Frm_Input
            Case "Output"
                Common.fr = New Frm_Output
            Case "Module"
                Common.fr = New Frm_Module
            Case "Monitor", "Engine Status"
                Common.fr = New Frm_Monitor
            Case "Dispalay"
                Common.fr = New Frm_Power
            Case "Dispalay2"
                Common.fr = New Frm_Power_880_2
            Case "Adjust", "TimeAdjust"
                Common.fr = New Frm_Communication
            Case "DataAdjust"
                Common.fr = New frm_Adjust
        End Select
        If Common.fr Is Nothing Then
            Exit Sub
        Else
            Common.fr.Text = e.Node.Text
        End If
        ' Each form is shown maximized as a child of Frm_MDI without a control box, so it fills
        ' the MDI area until the next selection closes it.
        Common.fr.AutoScroll = True
        Common.fr.AutoSize = True
        Common.fr.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Common.fr.MdiParent = Common.Frm_MDI
        Common.fr.ControlBox = False
        Common.fr.WindowState = FormWindowState.Maximized
        Common.fr.Show()

    End Sub
    ''' <summary>
    ''' Returns False without writing unless FileName is at least 5 characters long and ends in .hgm
    ''' in any letter case. For "a.hgm", Mid from position 2 for 4 characters gives ".hgm".
    ''' Exceptions from creating or writing the file are not caught here.
    ''' </summary>
    Public Overrides Function SaveFile(ByVal FileName As String) As Boolean
        Dim ConIndex As Integer = 0
        Dim b As Boolean = False
        If Len(FileName) < 5 Then
            Exit Function
        ElseIf LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm" Then
            Exit Function
        End If
        ReadValueFlag = False
        fr.Enabled = False
        fr.Enabled = True
        Dim Settings As New Xml.XmlWriterSettings()
        Settings.Indent = True
        ' Layout: a Controller root holding Info (program version, ModName, and the password flag
        ' as 1 or 0) and Config. Config has one element per group, named by the group's Name,
        ' whose children N0001, N0002 and so on each carry an IndataValue in a Value attribute.
        Using writer As Xml.XmlWriter = Xml.XmlWriter.Create(FileName, Settings)
            writer.WriteStartElement("Controller")
            writer.WriteStartElement("Info")
            writer.WriteElementString("Version", Application.ProductVersion)
            writer.WriteElementString("ConName", ModName)
            writer.WriteElementString("IFWriteContrPassword", IIf(IFWriteContrPassword, 1, 0))
            writer.WriteEndElement()
            writer.WriteStartElement("Config")
            ' The groups go out in the same order LoadFile reads them. Loading matches groups by
            ' name and entries by position, not by the N numbers.
            writer.WriteStartElement(BigConfig_AC.Name)
            ConIndex = 0
            For Each C As Config In BigConfig_AC.ConfigList
                ConIndex += 1
                writer.WriteStartElement("N" & Format(ConIndex, "0000"))
                writer.WriteAttributeString("Value", C.IndataValue)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()

            writer.WriteStartElement(BigConfig_Switch.Name)
            ConIndex = 0
            For Each C As Config In BigConfig_Switch.ConfigList
                ConIndex += 1
                writer.WriteStartElement("N" & Format(ConIndex, "0000"))
                writer.WriteAttributeString("Value", C.IndataValue)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()


            writer.WriteStartElement(BigConfig_Gens.Name)
            ConIndex = 0
            For Each C As Config In BigConfig_Gens.ConfigList
                ConIndex += 1
                writer.WriteStartElement("N" & Format(ConIndex, "0000"))
                writer.WriteAttributeString("Value", C.IndataValue)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()

            writer.WriteStartElement(BigConfig_Input.Name)
            ConIndex = 0
            For Each C As Config In BigConfig_Input.ConfigList
                ConIndex += 1
                writer.WriteStartElement("N" & Format(ConIndex, "0000"))
                writer.WriteAttributeString("Value", C.IndataValue)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()


            writer.WriteStartElement(BigConfig_Output.Name)
            ConIndex = 0
            For Each C As Config In BigConfig_Output.ConfigList
                ConIndex += 1
                writer.WriteStartElement("N" & Format(ConIndex, "0000"))
                writer.WriteAttributeString("Value", C.IndataValue)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()

            writer.WriteStartElement(BigConfig_Module.Name)
            ConIndex = 0
            For Each C As Config In BigConfig_Module.ConfigList
                ConIndex += 1
                writer.WriteStartElement("N" & Format(ConIndex, "0000"))
                writer.WriteAttributeString("Value", C.IndataValue)
                writer.WriteEndElement()
            Next
            writer.WriteEndElement()

            ' These two end calls close Config and then Controller.
            writer.WriteEndElement()


            writer.WriteEndElement()

            writer.Flush()
            ' b becomes True only after every element is written and flushed.
            b = True
        End Using
        Return b
    End Function


    ''' <summary>
    ''' Returns True only when every step succeeds. Any exception, such as a missing
    ''' IFWriteContrPassword node or a Value outside 0 to 65535, returns False, but ModName,
    ''' ReadOrNot, the window title and any groups already loaded keep their new values.
    ''' </summary>
    Public Overrides Function LoadFile(ByVal FileName As String) As Boolean
        Dim Xml As New Xml.XmlDocument
        Try
            Xml.Load(FileName)
            Dim TempXml As Xml.XmlNode = Xml.SelectSingleNode("//ConName")
            ' ModName is set to HAT360 whatever ConName the file holds.
            ModName = "HAT360"

            ReadOrNot = True
            frmMain.Text = ModName & "  V" & Application.ProductVersion
            TempXml = Xml.SelectSingleNode("//IFWriteContrPassword")
            ' Val of the text must equal 1 exactly; 0, empty or other text gives False.
            IFWriteContrPassword = IIf(Val(TempXml.InnerText) = 1, True, False)
            LoadBigConfig(BigConfig_AC, Xml)
            LoadBigConfig(BigConfig_Switch, Xml)
            LoadBigConfig(BigConfig_Gens, Xml)
            LoadBigConfig(BigConfig_Input, Xml)
            LoadBigConfig(BigConfig_Output, Xml)
            LoadBigConfig(BigConfig_Module, Xml)
            LoadStringConfig(Xml)
            ' Set only after every group has loaded, while SaveFile clears it before writing.
            ReadValueFlag = True
            fr.Enabled = False
            fr.Enabled = True
            Return True
        Catch ex As Exception
            Return False
        Finally
            Xml = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Takes the first element anywhere in the document named after the group and assigns its
    ''' children to entries by position. With 30 children and 24 entries only the first 24 are used;
    ''' with fewer children the remaining entries keep their values. A missing group element leaves
    ''' the whole group unchanged, and non-numeric Value text becomes 0 through Val.
    ''' </summary>
    Private Sub LoadBigConfig(ByRef BigCon As BigConfig, ByVal xmlDoc As Xml.XmlDocument)
        Dim ConIndex As Integer = 0
        Dim xmlRoot As Xml.XmlNode
        Dim Xmlchild As Xml.XmlNode
        xmlRoot = xmlDoc.SelectSingleNode("//" & BigCon.Name)
        If xmlRoot Is Nothing Then Exit Sub
        For Each Xmlchild In xmlRoot.ChildNodes
            If ConIndex >= BigCon.ConfigList.Count Then Exit Sub
            ' A child without a Value attribute, or a number outside 0 to 65535, throws here and
            ' makes the whole LoadFile fail.
            BigCon.ConfigList(ConIndex).IndataValue = CUShort(Val(Xmlchild.Attributes("Value").Value))

            ConIndex += 1
        Next
    End Sub
    Private Sub LoadStringConfig(ByVal xmlDoc As Xml.XmlDocument)

    End Sub

    ''' <summary>
    ''' The base cycle runs before Main_BigCycle on every call.
    ''' </summary>
    Public Overrides Sub Main_Cycle()
        MyBase.Main_Cycle()
        Main_BigCycle()

    End Sub


End Class
