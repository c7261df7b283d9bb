''' <summary>
''' The main window owns the serial-link settings and the polling timer, and routes menu and tree
''' actions to Controller. Load publishes this form and its caption label, progress bar and Cancel
''' button through Common, fills the port list and defaults, then builds the tree. Opening the port
''' resets WorkNum and starts Timer1, and each tick runs one Controller.Main_Cycle; closing the port
''' stops the timer first. The read and write menu items only raise ComCmd flags, and the language
''' items switch the global Language, re-translate this form and rebuild the tree.
''' </summary>
Public Class Frm_Main
    ''' <summary>
    ''' Typed as Common but holds the HAT360 created in Load; the tree, timer and file handlers all
    ''' act through it.
    ''' </summary>
    Public Controller As Common

    Private Sub Frm_Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Controller = New HAT360("HAT360")
        Common.frmMain = Me
        Common.Frm_MDI = Me
        Common.TopLable = TopLable
        Common.ProgressBar = ProgressBar
        Common.BtnCancel = BtnCancel
        ' 串口关闭时通讯错误
        Com_Err = True
        ' Ports are listed once, at load. With no ports nothing is selected, and the port name
        ' used on opening is whatever text the box holds.
        CmbPortName.Items.AddRange(System.IO.Ports.SerialPort.GetPortNames())
        If CmbPortName.Items.Count > 0 Then CmbPortName.SelectedIndex = 0
        ' Selecting an item raises SelectedIndexChanged, which is what stores 9600 and 1 in
        ' _BaudRate and _StopBits before any port is opened, provided the lists contain those
        ' items.
        CmbBaudRate.SelectedItem = "9600"
        CmbStopBits.SelectedItem = "1"
        Me.Text = ModName & "  V" & Application.ProductVersion
        Linguister()
        Controller.LoadTree(TreeView1)
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        Controller.TreeViewEvents(e)
    End Sub

    ''' <summary>
    ''' 页面最大化显示，AutoSize 不起作用；在 Mono 下最大化的 AutoSize 子窗体会不停地重新布局，
    ''' 消息不断，ReadWriteData 的 DoEvents 无法返回。
    ''' </summary>
    Private Sub Frm_Main_MdiChildActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MdiChildActivate
        If Me.ActiveMdiChild IsNot Nothing Then Me.ActiveMdiChild.AutoSize = False
    End Sub

    Private Sub CmbBaudRate_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbBaudRate.SelectedIndexChanged
        _BaudRate = CInt(CmbBaudRate.SelectedItem)
    End Sub

    Private Sub CmbStopBits_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbStopBits.SelectedIndexChanged
        _StopBits = CInt(CmbStopBits.SelectedItem)
    End Sub

    Private Sub BtnOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOpen.Click
        If ComCmd.isOpen Then
            ' The timer is stopped before the port closes, so no tick starts a cycle on a closed
            ' port.
            Timer1.Enabled = False
            COM.Close()
            ComCmd.isOpen = False
            Com_Err = True
        Else
            Try
                COM.PortName = CmbPortName.Text
                COM.BaudRate = _BaudRate
                COM.StopBits = _StopBits
                COM.Open()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
                ' On failure isOpen stays False and Linguister is skipped, so the button keeps its
                ' open-port text.
                Exit Sub
            End Try
            ComCmd.isOpen = True
            Com_Err = False
            ' 每次连接从 Case 1 开始，重新读取模块信息
            WorkNum = 0
            Timer1.Enabled = True
        End If
        ' Re-run so BtnOpen's text matches the new isOpen.
        Linguister()
    End Sub

    ''' <summary>
    ''' 轮询期间停止定时器：ReadWriteData 等待应答时的 DoEvents 不能再次进入 Main_Cycle。
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Controller.Main_Cycle()
        ' If isOpen is False when Main_Cycle returns, the timer stays off until BtnOpen opens the
        ' port again.
        Timer1.Enabled = ComCmd.isOpen
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ' Only sets the flag; nothing is stopped in this handler.
        CancelFlag = True
    End Sub

    Private Sub ReadConfigToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReadConfigToolStripMenuItem.Click
        ProgressBar.Visible = True
        ComCmd.RConfig = True
    End Sub

    Private Sub WriteConfigToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WriteConfigToolStripMenuItem.Click
        ' Cleared first so a Cancel pressed during an earlier operation is not still set when this
        ' write starts.
        CancelFlag = False
        ComCmd.WConfig = True
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Controller.LoadFile(OpenFileDialog1.FileName)
        End If
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            Controller.SaveFile(SaveFileDialog1.FileName)
        End If
    End Sub

    Private Sub LanguageItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChineseToolStripMenuItem.Click, EnglishToolStripMenuItem.Click, TraditionalToolStripMenuItem.Click
        If sender Is ChineseToolStripMenuItem Then
            Language = _Language.简体中文
        ElseIf sender Is TraditionalToolStripMenuItem Then
            Language = _Language.繁体中文
        Else
            ' Any sender other than the two Chinese items selects English.
            Language = _Language.英文
        End If
        Linguister()
        ' The tree is rebuilt so its node texts follow the new language.
        Controller.LoadTree(TreeView1)
    End Sub

    ''' <summary>
    ''' Must run after every change of Language or of isOpen, because BtnOpen's text depends on
    ''' both.
    ''' </summary>
    Private Sub Linguister()
        If Language = _Language.简体中文 Then
            FileToolStripMenuItem.Text = "文件"
            OpenToolStripMenuItem.Text = "打开配置文件"
            SaveToolStripMenuItem.Text = "保存配置文件"
            CommToolStripMenuItem.Text = "通讯"
            ReadConfigToolStripMenuItem.Text = "读取配置"
            WriteConfigToolStripMenuItem.Text = "写入配置"
            LanguageToolStripMenuItem.Text = "语言"
            Label1.Text = "串口"
            Label2.Text = "波特率"
            Label3.Text = "停止位"
            BtnOpen.Text = IIf(ComCmd.isOpen, "关闭串口", "打开串口")
            BtnCancel.Text = "取消"
        ElseIf Language = _Language.繁体中文 Then
            FileToolStripMenuItem.Text = "文件"
            OpenToolStripMenuItem.Text = "打開配置文件"
            SaveToolStripMenuItem.Text = "保存配置文件"
            CommToolStripMenuItem.Text = "通訊"
            ReadConfigToolStripMenuItem.Text = "讀取配置"
            WriteConfigToolStripMenuItem.Text = "寫入配置"
            LanguageToolStripMenuItem.Text = "語言"
            Label1.Text = "串口"
            Label2.Text = "波特率"
            Label3.Text = "停止位"
            BtnOpen.Text = IIf(ComCmd.isOpen, "關閉串口", "打開串口")
            BtnCancel.Text = "取消"
        Else
            FileToolStripMenuItem.Text = "File"
            OpenToolStripMenuItem.Text = "Open Config File"
            SaveToolStripMenuItem.Text = "Save Config File"
            CommToolStripMenuItem.Text = "Communication"
            ReadConfigToolStripMenuItem.Text = "Read Config"
            WriteConfigToolStripMenuItem.Text = "Write Config"
            LanguageToolStripMenuItem.Text = "Language"
            Label1.Text = "Port"
            Label2.Text = "Baud Rate"
            Label3.Text = "Stop Bits"
            BtnOpen.Text = IIf(ComCmd.isOpen, "Close Port", "Open Port")
            BtnCancel.Text = "Cancel"
        End If
    End Sub

End Class
