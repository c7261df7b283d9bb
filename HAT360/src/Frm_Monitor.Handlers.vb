' Keeps the monitor form in step with the controller: Frm_Monitor_Load starts Timer1 and sets
' Common.ComCmd.ReadMonitorData, and Frm_Monitor_FormClosed clears that flag again. Each Timer1
' tick reads the shared BitData, RealTimeData and BigConfig_* values and redraws LEDs, switch
' pictures, status texts and the two alarm lists. When either communication error flag is set, the
' tick instead blanks the display and disables the command buttons. RemoteButton_Click turns a
' button press into a code in Common.ComCmd.RemoteControl. Linguister fills the fixed captions
' once, at load.
Imports SmartGen
Imports SmartGen.SharedFun

Partial Public Class Frm_Monitor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The two branches must touch the same controls. Otherwise a value from the last good read
    ''' would stay on screen after communication fails, or a blanked control would stay blank once
    ''' data returns.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Common.ComData_Err Or Common.Com_Err Then
            PicLed1.Image = My.Resources.c1
            PicLed3.Image = My.Resources.c1

            PictureBox29.Image = My.Resources.Green_Ulight
            PictureBox30.Image = My.Resources.Green_Ulight
            PictureBox32.Image = My.Resources.Green_Ulight

            Led1.Visible = False
            Led2.Visible = False

            PM1.Image = My.Resources.开关_竖上左开
            PM2.Image = My.Resources.开关_竖上右开
            Label52.Visible = False
            Label51.Visible = False
            Label51.Text = GetStr(UseStr.备用)
            Label52.Text = GetStr(UseStr.主用)

            ' Disabling the command buttons here means RemoteButton_Click cannot store a new code
            ' while communication is down. The Else branch enables them again on the first good
            ' tick.
            Button11.Enabled = False
            Button12.Enabled = False
            ButtonM1.Enabled = False
            ButtonMO.Enabled = False
            ButtonM2.Enabled = False
            Button1.Enabled = False
            Button14.Enabled = False
            Button21.Enabled = False
            ButtonG1Start.Enabled = False
            ButtonG1Stop.Enabled = False
            Button2.Enabled = False
            Button18.Enabled = False

            Panel3.Visible = False
            Panel4.Visible = False
            Label95.Visible = False
            lbl_Status_S1.Text = "  - - -"
            lbl_Status_S2.Text = "  - - -"
            lbl_Status_Gen.Text = "  - - -"
            lbl_Status_ATS.Text = "  - - -"

            LabelIn1.Text = GetStr(UseStr.可编程输入口1)
            ' For Each ... As PictureBox casts every child control, so Panel5 and Panel6 must hold
            ' only PictureBox controls or this loop throws InvalidCastException.
            For Each pb As PictureBox In Panel5.Controls
                pb.Image = My.Resources.开关_断
            Next
            LabelOut1.Text = GetStr(UseStr.可编程输出口1)
            For Each pb As PictureBox In Panel6.Controls
                pb.Image = My.Resources.Green_Ulight
            Next
            Label75.Text = "---"
            Label66.Text = "---"
            Label59.Text = "---"
            Label58.Text = "---"
            ' Emptying both lists makes the first good tick find a count mismatch and fill them
            ' again from the current bits.
            ListBox1.Items.Clear()
            ListBox2.Items.Clear()
            ' Resetting to White means any flashing restarts from its first colour (Yellow or Red)
            ' once alarms are read again.
            Label57.BackColor = Color.White
            Label10.BackColor = Color.White
            ' Puts the Tag values back to False, the same state Frm_Monitor_Load gives them.
            PictureBoxIn1.Tag = False
            PictureBoxOut1.Tag = False
        Else
            Button11.Enabled = True
            Button12.Enabled = True
            ButtonM1.Enabled = True
            ButtonMO.Enabled = True
            ButtonM2.Enabled = True
            Button1.Enabled = True
            Button14.Enabled = True
            Button21.Enabled = True
            ButtonG1Start.Enabled = True
            ButtonG1Stop.Enabled = True
            Button2.Enabled = True
            Button18.Enabled = True

            '主用
            If (BitByteN(BitData(1), 0)) Then
                PicLed1.Image = My.Resources.c2
            Else
                PicLed1.Image = My.Resources.c1
            End If
            If (BitByteN(BitData(7), 4)) Then
                PM1.Image = My.Resources.开关_竖上左合
            Else
                PM1.Image = My.Resources.开关_竖上左开
            End If
            '备用
            If (BitByteN(BitData(2), 0)) Then
                PicLed3.Image = My.Resources.c2
            Else
                PicLed3.Image = My.Resources.c1
            End If
            If (BitByteN(BitData(7), 5)) Then
                PM2.Image = My.Resources.开关_竖上右合
            Else
                PM2.Image = My.Resources.开关_竖上右开
            End If
            Label52.Visible = True
            Label51.Visible = True
            Label95.Visible = True
            Label51.Text = GetStr(UseStr.备用)
            Label52.Text = GetStr(UseStr.主用)
            '切换模式
            If (BigConfig_Input.ConfigList(0).ModValue = 30) Then '可编程输入口1做输入切换信号选择
                If (BigConfig_Input.ConfigList(1).ModValue = 0) Then
                    If BitState(BitData(5), 0) Then
                        Label95.Text = GetStr(UseStr.自投自复)
                    Else
                        Label95.Text = GetStr(UseStr.自投不自复)
                    End If
                Else
                    If BitState(BitData(5), 0) Then
                        Label95.Text = GetStr(UseStr.自投不自复)
                    Else
                        Label95.Text = GetStr(UseStr.自投自复)
                    End If
                End If
            Else
                '自动切换功能1）内部模块，自投自复，跳变沿响应：只要有信号即切换
                If (BigConfig_Switch.ConfigList(4).ModValue = 1) Then '1内部
                    Label95.Text = GetStr(UseStr.自投自复)
                Else
                    Label95.Text = GetStr(UseStr.自投不自复)
                End If
            End If
            '开关方式
            If (BitByteN(BitData(0), 10)) Then
                Label52.Text = GetStr(UseStr.主用)
            Else
                Label52.Text = GetStr(UseStr.备用)
            End If
            If (BitByteN(BitData(0), 11)) Then
                Label51.Text = GetStr(UseStr.主用)
            Else
                Label51.Text = GetStr(UseStr.备用)
            End If
            'ATS  HAT360模式显示
            If (BitByteN(BitData(0), 12)) Then '手动
                PictureBox32.Image = My.Resources.LED亮
                PictureBox29.Image = My.Resources.Green_Ulight
                PictureBox30.Image = My.Resources.Green_Ulight
            ElseIf (BitByteN(BitData(0), 8)) Then  '锁定主用
                PictureBox29.Image = My.Resources.Green_Ulight
                PictureBox30.Image = My.Resources.LED亮
                PictureBox32.Image = My.Resources.Green_Ulight
            ElseIf (Not (BitByteN(BitData(0), 8))) Then '自动
                PictureBox29.Image = My.Resources.LED亮
                PictureBox30.Image = My.Resources.Green_Ulight
                PictureBox32.Image = My.Resources.Green_Ulight
            End If
            '一路状态
            If (RealTimeData(43) = 0) Then
                lbl_Status_S1.Text = GetDisplayStr(Status_A_C, Status_A_TW, Status_A_E, RealTimeData(42))
            Else
                If (BitByteN(RealTimeData(43), 15)) Then
                    lbl_Status_S1.Text = GetDisplayStr(Status_A_C, Status_A_TW, Status_A_E, RealTimeData(42)) & "    " & DisplayTime_min(RealTimeData(43) And &H7FFF)
                Else
                    lbl_Status_S1.Text = GetDisplayStr(Status_A_C, Status_A_TW, Status_A_E, RealTimeData(42)) & "    " & DisplayTime_sec(RealTimeData(43))
                End If
            End If
            '二路状态
            If (RealTimeData(45) = 0) Then
                lbl_Status_S2.Text = GetDisplayStr(Status_B_C, Status_B_TW, Status_B_E, RealTimeData(44))
            Else
                If (BitByteN(RealTimeData(45), 15)) Then
                    lbl_Status_S2.Text = GetDisplayStr(Status_B_C, Status_B_TW, Status_B_E, RealTimeData(44)) & "    " & DisplayTime_min(RealTimeData(45) And &H7FFF)
                Else
                    lbl_Status_S2.Text = GetDisplayStr(Status_B_C, Status_B_TW, Status_B_E, RealTimeData(44)) & "    " & DisplayTime_sec(RealTimeData(45))
                End If
            End If
            '发电机状态
            If (RealTimeData(47) = 0) Then
                lbl_Status_Gen.Text = GetDisplayStr(Status_Gen_C, Status_Gen_TW, Status_Gen_E, RealTimeData(46))
            Else
                If (BitByteN(RealTimeData(47), 15)) Then
                    lbl_Status_Gen.Text = GetDisplayStr(Status_Gen_C, Status_Gen_TW, Status_Gen_E, RealTimeData(46)) & "    " & DisplayTime_min(RealTimeData(47) And &H7FFF)
                Else
                    lbl_Status_Gen.Text = GetDisplayStr(Status_Gen_C, Status_Gen_TW, Status_Gen_E, RealTimeData(46)) & "    " & DisplayTime_sec(RealTimeData(47))
                End If
            End If
            'ATS  HAT360状态
            If (RealTimeData(49) = 0) Then
                lbl_Status_ATS.Text = GetDisplayStr(Status_ATS_C, Status_ATS_TW, Status_ATS_E, RealTimeData(48))
            Else
                If (BitByteN(RealTimeData(49), 15)) Then
                    lbl_Status_ATS.Text = GetDisplayStr(Status_ATS_C, Status_ATS_TW, Status_ATS_E, RealTimeData(48)) & "    " & DisplayTime_min(RealTimeData(49) And &H7FFF)
                Else
                    lbl_Status_ATS.Text = GetDisplayStr(Status_ATS_C, Status_ATS_TW, Status_ATS_E, RealTimeData(48)) & "    " & DisplayTime_sec(RealTimeData(49))
                End If
            End If
            ' These panels are visible only on ticks with good data; the error branch hides them.
            Panel3.Visible = True
            Panel4.Visible = True

            ' reverse is False in every call, so each LED lights on a set bit. The S1 block reads
            ' word 1 in the bit order 9, 10, 13, 14, 11, 12 and then word 3 bits 1 and 2. The S2
            ' block below reads word 2 in the same order and then word 3 bits 4 and 5. A change to
            ' the order in one block should be matched in the other.
            SetLed(1, 9, PictureBox1, False)
            SetLed(1, 10, PictureBox2, False)
            SetLed(1, 13, PictureBox3, False)
            SetLed(1, 14, PictureBox4, False)
            SetLed(1, 11, PictureBox5, False)
            SetLed(1, 12, PictureBox6, False)
            SetLed(3, 1, PictureBox7, False)
            SetLed(3, 2, PictureBox8, False)


            SetLed(2, 9, PictureBox28, False)
            SetLed(2, 10, PictureBox16, False)
            SetLed(2, 13, PictureBox15, False)
            SetLed(2, 14, PictureBox14, False)
            SetLed(2, 11, PictureBox13, False)
            SetLed(2, 12, PictureBox12, False)
            SetLed(3, 4, PictureBox11, False)
            SetLed(3, 5, PictureBox10, False)

            ' The list is rebuilt from the bits on every tick, so an alarm disappears as soon as
            ' its bit clears.
            Dim lstr As New List(Of String)
            '警告报警
            If BitState(BitData(4), 2) Then
                lstr.Add(GetStr(UseStr.强制分断警告报警))
            End If

            ' The ListBox is replaced only when the count differs or a message is missing, so an
            ' unchanged alarm set leaves the list, its selection and its scroll position alone.
            ' Example: the list holds A and the new set is B; the counts match but B is missing,
            ' so the list is rebuilt.
            If lstr.Count <> ListBox1.Items.Count Then
                ListBox1.Items.Clear()
                ListBox1.Items.AddRange(lstr.ToArray)
            Else
                For Each msg As String In lstr
                    If Not ListBox1.Items.Contains(msg) Then
                        ListBox1.Items.Clear()
                        ListBox1.Items.AddRange(lstr.ToArray)
                        Exit For
                    End If
                Next
            End If
            ' While alarms exist, each tick swaps the colour between Yellow and White, so one
            ' flash lasts two Timer1 intervals. The count is appended to the text, for example
            ' "(2)".
            If ListBox1.Items.Count > 0 Then '有报警信息，开始闪烁报警灯并附加报警个数
                Label57.Text = GetStr(UseStr.警告报警) & "(" & ListBox1.Items.Count & ")"
                If Label57.BackColor <> Color.Yellow Then
                    Label57.BackColor = Color.Yellow
                Else
                    Label57.BackColor = Color.White
                End If

            Else
                Label57.Text = GetStr(UseStr.警告报警) & "(0)"
                Label57.BackColor = Color.White
            End If
            ' The same list is reused for fault alarms after being emptied.
            lstr.Clear()
            '故障报警
            If BitState(BitData(3), 1) Then
                lstr.Add(GetStr(UseStr.S1合闸失败))
            End If
            If BitState(BitData(3), 2) Then
                lstr.Add(GetStr(UseStr.S1分闸失败))
            End If
            If BitState(BitData(3), 4) Then
                lstr.Add(GetStr(UseStr.S2合闸失败))
            End If
            If BitState(BitData(3), 5) Then
                lstr.Add(GetStr(UseStr.S2分闸失败))
            End If
            If BitState(BitData(3), 10) Then
                lstr.Add(GetStr(UseStr.强制分断故障报警))
            End If
            If BitState(BitData(3), 15) Then
                lstr.Add(GetStr(UseStr.两路同时合闸故障))
            End If
            If BitState(BitData(3), 13) Then
                lstr.Add(GetStr(UseStr.开关脱扣))
            End If
            ' Same rebuild rule as for ListBox1.
            If lstr.Count <> ListBox2.Items.Count Then
                ListBox2.Items.Clear()
                ListBox2.Items.AddRange(lstr.ToArray)
            Else
                For Each msg As String In lstr
                    If Not ListBox2.Items.Contains(msg) Then
                        ListBox2.Items.Clear()
                        ListBox2.Items.AddRange(lstr.ToArray)
                        Exit For
                    End If
                Next
            End If
            If ListBox2.Items.Count > 0 Then
                Label10.Text = GetStr(UseStr.故障报警) & "(" & ListBox2.Items.Count & ")"
                ' Faults flash Red and White at the same two-tick rhythm as warnings.
                If Label10.BackColor <> Color.Red Then
                    Label10.BackColor = Color.Red
                Else
                    Label10.BackColor = Color.White
                End If
            Else
                Label10.Text = GetStr(UseStr.故障报警) & "(0)"
                Label10.BackColor = Color.White
            End If

            ' The input caption is the display text at index ConfigList(0).ModValue. The output
            ' caption below uses ConfigList(1) of the output configuration instead.
            LabelIn1.Text = GetDisplayStr(Input_C, Input_TW, Input_E, BigConfig_Input.ConfigList(0).ModValue)

            ' This is the same bit 0 of BitData(5) that decides the switch-mode text when input 1
            ' is configured as value 30.
            SetInput(5, 0, PictureBoxIn1) '可编程输入口
            '三路输入
            SetInput(7, 4, PictureBox25)
            SetInput(7, 5, PictureBox26)
            SetInput(7, 6, PictureBox27)

            LabelOut1.Text = GetDisplayStr(Output_C, Output_TW, Output_E, BigConfig_Output.ConfigList(1).ModValue)
            ' Output 1 comes from BitData(6) bit 0. Outputs 2 to 5 use bits 0 to 3 of BitData(7),
            ' whose bits 4 to 6 drive PM1, PM2 and the three input pictures.
            LedDisplayN1(PictureBoxOut1, BitData(6), 0)     '输出一路
            LedDisplayN1(PictureBox21, BitData(7), 0)       '输出二路
            LedDisplayN1(PictureBox22, BitData(7), 1)       '输出三路
            LedDisplayN1(PictureBox23, BitData(7), 2)       '输出四路
            LedDisplayN1(PictureBox24, BitData(7), 3)       '输出五路
            LedDisplayN1(PictureBox31, BitData(0), 15)      '油表低报警
            LedDisplayN1(PictureBox33, BitData(0), 3)     '紧急停机
            ' Button visibility is checked on every tick, so a change to the output 1 setting
            ' shows or hides BtnA_1 and BtnB_1 on the next tick.
            RemoteOutput(BigConfig_Output.ConfigList(1).ModValue, BtnA_1, BtnB_1)

            ' The version labels are written again on each good tick because the error branch
            ' replaces them with "---".
            Label75.Text = "HAT360"
            Label66.Text = Common.ContrMonitorSofVersion
            Label59.Text = Common.ContrMonitorSofVersionDate
            Label58.Text = Common.ContrMonitorHardVersion

        End If
    End Sub

    ''' <summary>
    ''' The tooltip text depends on the sender's name. Because sender is Object, sender.name is
    ''' resolved late-bound at run time. Any other sender would get an empty tooltip.
    ''' </summary>
    Private Sub PicLed_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicLed1.MouseEnter, PicLed3.MouseEnter
        Dim str As String = ""
        Select Case sender.name
            Case PicLed1.Name
                str = GetStr(UseStr.一路电压正常)
            Case PicLed3.Name
                str = GetStr(UseStr.二路电压正常)

        End Select
        ToolTip1.SetToolTip(sender, str)
    End Sub
    Private Sub PicLed_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicLed1.MouseLeave, PicLed3.MouseLeave
        ' Hides the tooltip as soon as the pointer leaves, rather than waiting for its timeout.
        ToolTip1.Hide(sender)
    End Sub

    ''' <summary>
    ''' Stops the monitor polling that Frm_Monitor_Load turned on. These two must stay paired, or
    ''' polling continues after the form is gone.
    ''' </summary>
    Private Sub Frm_Monitor_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Common.ComCmd.ReadMonitorData = False
    End Sub

    ''' <summary>
    ''' The two Tags get Boolean values before the timer starts, so any code that reads them before
    ''' the first SetInput or LedDisplayN1 call finds False. Setting ReadMonitorData here is undone
    ''' in Frm_Monitor_FormClosed. The version labels are filled now so they show before the first
    ''' tick.
    ''' </summary>
    Private Sub Frm_Monitor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        PictureBoxIn1.Tag = False
        PictureBoxOut1.Tag = False
        Timer1.Enabled = True
        Common.ComCmd.ReadMonitorData = True
        Linguister()
        Label75.Text = "HAT360"
        Label66.Text = Common.ContrMonitorSofVersion
        Label59.Text = Common.ContrMonitorSofVersionDate
        Label58.Text = Common.ContrMonitorHardVersion

    End Sub

    ''' <summary>
    ''' Any language other than the two Chinese values gets English captions. Each branch assigns
    ''' faults, so the loop below always has an array to read.
    ''' </summary>
    Private Sub Linguister()
        Dim faults() As String
        If Language = _Language.简体中文 Then
            GroupBox10.Text = "运行状态"
            GroupBox8.Text = "报警信息"
            GroupBox2.Text = "S1状态"
            GroupBox1.Text = "S2状态"
            GroupBox3.Text = "输入口状态"
            GroupBox7.Text = "输出口状态"
            GroupBox9.Text = "模块信息"
            faults = {"电压过高", "电压过低", "缺相", "逆相序", "频率过高", "频率过低", "合闸失败", "分闸失败"}
            Label19.Text = "锁定主用"
            Label27.Text = "强制分断状态"
            Label21.Text = "S1合闸控制输出"
            Label22.Text = "S1分闸控制输出"
            Label23.Text = "S2合闸控制输出"
            Label24.Text = "S2分闸控制输出"
            Label28.Text = "发电机组开机输出"
            Label9.Text = "LONO输出"
            BtnA_1.Text = "开"
            BtnB_1.Text = "关"
            Label77.Text = "模块型号"
            Label76.Text = "软件版本"
            Label53.Text = "发布日期"
            Label20.Text = "硬件版本"
        ElseIf Language = _Language.繁体中文 Then
            GroupBox10.Text = "運行狀態"
            GroupBox8.Text = "報警信息"
            GroupBox2.Text = "S1狀態"
            GroupBox1.Text = "S2狀態"
            GroupBox3.Text = "輸入口狀態"
            GroupBox7.Text = "輸出口狀態"
            GroupBox9.Text = "模塊信息"
            faults = {"電壓過高", "電壓過低", "缺相", "逆相序", "頻率過高", "頻率過低", "合閘失敗", "分閘失敗"}
            Label19.Text = "鎖定主用"
            Label27.Text = "强制分斷狀態"
            Label21.Text = "S1合閘控制輸出"
            Label22.Text = "S1分閘控制輸出"
            Label23.Text = "S2合閘控制輸出"
            Label24.Text = "S2分閘控制輸出"
            Label28.Text = "發電機組開機輸出"
            Label9.Text = "LONO輸出"
            BtnA_1.Text = "開"
            BtnB_1.Text = "關"
            Label77.Text = "模塊型號"
            Label76.Text = "軟件版本"
            Label53.Text = "發佈日期"
            Label20.Text = "硬件版本"
        Else
            GroupBox10.Text = "Status"
            GroupBox8.Text = "Alarms"
            GroupBox2.Text = "S1 Status"
            GroupBox1.Text = "S2 Status"
            GroupBox3.Text = "Inputs"
            GroupBox7.Text = "Outputs"
            GroupBox9.Text = "Module Info"
            faults = {"Over Volt", "Under Volt", "Loss of Phase", "Phase SeqWrong", "Over Freq", "Under Freq", "Close Fail", "Open Fail"}
            Label19.Text = "Master Locked"
            Label27.Text = "Forced Open Status"
            Label21.Text = "S1 Close Output"
            Label22.Text = "S1 Open Output"
            Label23.Text = "S2 Close Output"
            Label24.Text = "S2 Open Output"
            Label28.Text = "Genset Start Output"
            Label9.Text = "LO/NO Output"
            BtnA_1.Text = "On"
            BtnB_1.Text = "Off"
            Label77.Text = "Module"
            Label76.Text = "Software Version"
            Label53.Text = "Release Date"
            Label20.Text = "Hardware Version"
        End If
        ' S1 and S2 show the same faults in the same order.
        Dim s1() As Label = {Label1, Label2, Label3, Label4, Label5, Label6, Label7, Label8}
        Dim s2() As Label = {Label56, Label11, Label55, Label16, Label12, Label15, Label13, Label14}
        For i As Integer = 0 To faults.Length - 1
            s1(i).Text = faults(i)
            s2(i).Text = faults(i)
        Next
        ' These captions come from GetStr instead of from the branches above.
        Label17.Text = GetStr(UseStr.自动)
        Label18.Text = GetStr(UseStr.手动)
        Label25.Text = GetStr(UseStr.S1开关合闸状态)
        Label26.Text = GetStr(UseStr.S2开关合闸状态)
        Label57.Text = GetStr(UseStr.警告报警) & "(0)"
        Label10.Text = GetStr(UseStr.故障报警) & "(0)"
        Button11.Text = GetStr(UseStr.S1合闸)
        Button12.Text = GetStr(UseStr.S1分闸)
        Button21.Text = GetStr(UseStr.S2合闸)
        Button14.Text = GetStr(UseStr.S2分闸)
        ButtonM1.Text = GetStr(UseStr.S1主用)
        ButtonM2.Text = GetStr(UseStr.S2主用)
        ' One button serves both modes, so its caption joins the two texts around a slash.
        ButtonMO.Text = GetStr(UseStr.手动) & " / " & GetStr(UseStr.自动)
        ButtonG1Start.Text = GetStr(UseStr.发电机组开机)
        ButtonG1Stop.Text = GetStr(UseStr.发电机组停机)
        Button18.Text = GetStr(UseStr.报警复位)
    End Sub

    ''' <summary>
    ''' Lights the LED while the bit of BitData(word) is set, or while it is clear when reverse is
    ''' True.
    ''' </summary>
    Private Sub SetLed(ByVal word As Integer, ByVal bit As Integer, ByVal pb As PictureBox, ByVal reverse As Boolean)
        ' Comparing with <> reverse works as an exclusive-or. Bit set and reverse False lights the
        ' LED, and bit clear and reverse True also lights it.
        If BitByteN(BitData(word), bit) <> reverse Then
            pb.Image = My.Resources.LED亮
        Else
            pb.Image = My.Resources.Green_Ulight
        End If
    End Sub

    ''' <summary>
    ''' Shows the bit of BitData(word) as a closed or open switch; the Tag keeps the state shown.
    ''' </summary>
    Private Sub SetInput(ByVal word As Integer, ByVal bit As Integer, ByVal pb As PictureBox)
        ' Tag is an Object, so If pb.Tag converts it back to Boolean at run time.
        pb.Tag = BitByteN(BitData(word), bit)
        If pb.Tag Then
            pb.Image = My.Resources.开关_合
        Else
            pb.Image = My.Resources.开关_断
        End If
    End Sub

    ''' <summary>
    ''' Shows the bit of value as a lit or unlit LED; the Tag keeps the state shown.
    ''' </summary>
    Private Sub LedDisplayN1(ByVal pb As PictureBox, ByVal value As UInt16, ByVal bit As Integer)
        pb.Tag = BitByteN(value, bit)
        If pb.Tag Then
            pb.Image = My.Resources.LED亮
        Else
            pb.Image = My.Resources.Green_Ulight
        End If
    End Sub

    ''' <summary>
    ''' The two output buttons show only while output 1 is set to the remote-controlled output.
    ''' </summary>
    Private Sub RemoteOutput(ByVal setting As Integer, ByVal btnA As Button, ByVal btnB As Button)
        ' The setting is compared with the position of "遥控输出" in Output_C. If the text is not in
        ' the array, IndexOf returns -1, and the buttons show only for a setting of -1. Example:
        ' with the text at index 7, a setting of 7 shows both buttons.
        Dim remote As Boolean = (setting = Array.IndexOf(Output_C, "遥控输出"))
        btnA.Visible = remote
        btnB.Visible = remote
    End Sub

    ''' <summary>
    ''' Main_BigCycle sends the command as coil 15000 + RemoteControl - 1 and then clears it.
    ''' </summary>
    Private Sub RemoteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click, Button12.Click, Button21.Click, Button14.Click, ButtonM1.Click, ButtonM2.Click, ButtonMO.Click, ButtonG1Start.Click, ButtonG1Stop.Click, Button18.Click
        ' Each case stores the Fun05 value plus 1, so a member equal to 0 still gives a non-zero
        ' code. Example: a member worth 3 is stored as 4 and becomes coil 15000 + 4 - 1 = 15003. A
        ' new click overwrites any code still stored in RemoteControl.
        Select Case sender.name
            Case Button11.Name
                Common.ComCmd.RemoteControl = Fun05.遥控1路合闸 + 1
            Case Button12.Name
                Common.ComCmd.RemoteControl = Fun05.遥控分闸1 + 1
            Case Button21.Name
                Common.ComCmd.RemoteControl = Fun05.遥控2路合闸 + 1
            Case Button14.Name
                Common.ComCmd.RemoteControl = Fun05.遥控2路分闸 + 1
            Case ButtonM1.Name
                Common.ComCmd.RemoteControl = Fun05.S1主用状态设置 + 1
            Case ButtonM2.Name
                Common.ComCmd.RemoteControl = Fun05.S2主用状态设置 + 1
            Case ButtonMO.Name
                Common.ComCmd.RemoteControl = Fun05.自动_手动 + 1
            Case ButtonG1Start.Name
                Common.ComCmd.RemoteControl = Fun05.遥控发电机组开机 + 1
            Case ButtonG1Stop.Name
                Common.ComCmd.RemoteControl = Fun05.遥控发电机组停机 + 1
            Case Button18.Name
                Common.ComCmd.RemoteControl = Fun05.报警复位 + 1
        End Select
    End Sub


End Class
