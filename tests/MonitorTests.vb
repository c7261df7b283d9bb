Imports System.Linq
Imports HAT360
Imports Xunit

''' <summary>The monitor page (Frm_Monitor) opened from the tree, against the device stand-in.</summary>
Public Class MonitorTests
    ''' <summary>
    ''' The page under test. It is set by Open or by the alarm test, and Ui and Shows read through
    ''' it.
    ''' </summary>
    Private page As Frm_Monitor

    ''' <summary>
    ''' Runs f on the UI thread against the current page and returns its result.
    ''' </summary>
    Private Function Ui(Of T)(f As Func(Of Frm_Monitor, T)) As T
        Return Support.Ui(Function() f(page))
    End Function

    ' The placeholder images are one colour each, so the middle pixel tells which one is shown.
    Private Function Shows(pb As Func(Of Frm_Monitor, PictureBox), image As Bitmap) As Boolean
        ' Only the centre pixel of each bitmap is compared, so two images whose centres share a
        ' colour cannot be told apart.
        Return Ui(Function(p)
                      Dim a = CType(pb(p).Image, Bitmap)
                      Return a.GetPixel(a.Width \ 2, a.Height \ 2) = image.GetPixel(image.Width \ 2, image.Height \ 2)
                  End Function)
    End Function

    ''' <summary>Connects, opens the page and waits until it shows the polled state and the versions.</summary>
    Private Sub Open(port As String)
        ' The language is set before connecting so that every text the page fills in is Chinese.
        Support.Ui(Sub() Common.Language = Common._Language.简体中文)
        Support.Connect(port)
        page = Assert.IsType(Of Frm_Monitor)(Support.OpenPage("Engine Status"))
        ' Waits up to 60 s until both the version label and the ATS status have been filled from
        ' the device.
        Assert.True(Support.WaitFor(Function() page.Label66.Text = "1.2" AndAlso page.lbl_Status_ATS.Text = "S1合闸", 60000))
    End Sub

    Private Sub Close()
        ' The page closes before the link drops, so it never shows the lost-link state after a
        ' test.
        Support.Ui(Sub() page.Close())
        Support.Disconnect()
    End Sub

    ''' <summary>Writes registers of the stand-in before the program connects, while nothing polls.</summary>
    Private Shared Sub Seed(port As String, ParamArray addressValue As Integer())
        ' Opens the port directly and clears Com_Err so ReadWriteData will talk to the device.
        ' Each pair is written with function 6, then the port is closed and Com_Err set again, so
        ' the program sees no link until Support.Connect. Because And does not short-circuit,
        ' every pair is still written after a failure. An odd count throws on the last pair. For
        ' example, Seed(port, 3000, 30) writes 30 to register 3000.
        Assert.True(Support.Ui(Function()
                                   Common.COM.PortName = port
                                   Common.COM.Open()
                                   Common.Com_Err = False
                                   Dim ok = True
                                   For i = 0 To addressValue.Length - 1 Step 2
                                       ok = ok And Common.ReadWriteData(0, 6, addressValue(i), addressValue(i + 1))
                                   Next
                                   Common.COM.Close()
                                   Common.Com_Err = True
                                   Return ok
                               End Function))
    End Sub

    <Fact>
    Public Sub ShowsTheDeviceStateAndDashesOnceTheLinkIsLost()
        ' Loads a resource bitmap by name so that Shows can compare the page's images with it.
        Dim res = Function(name As String) CType(Global.HAT360.My.Resources.Resources.ResourceManager.GetObject(name), Bitmap)
        Dim dev = Device.Start()
        Try
            Open(dev.Port)
            ' Configuration values are read every sixth poll.
            Assert.True(Support.WaitFor(Function() page.LabelIn1.Text = "强制分断", 60000))
            ' stubs/registers.txt: S1 normal, master and closed; S2 abnormal and too low; automatic
            ' mode; warning forced open; fault S2 open failure; output 1 on; module info 1.2 / 1.0.
            Assert.True(Shows(Function(p) p.PicLed1, res("c2")))
            Assert.True(Shows(Function(p) p.PicLed3, res("c1")))
            Assert.True(Shows(Function(p) p.PM1, res("开关_竖上左合")))
            Assert.True(Shows(Function(p) p.PM2, res("开关_竖上右开")))
            Assert.Equal({"主用", "备用"}, Ui(Function(p) {p.Label52.Text, p.Label51.Text}))
            Assert.True(Shows(Function(p) p.PictureBox29, res("LED亮")))
            Assert.True(Shows(Function(p) p.PictureBox30, res("Green_Ulight")))
            Assert.True(Shows(Function(p) p.PictureBox32, res("Green_Ulight")))
            Assert.Equal("自投自复", Ui(Function(p) p.Label95.Text))

            ' The S1 status is its text, four spaces, and the delay formatted by DisplayTime_sec.
            Assert.Equal({"S1电压异常    " & SharedFun.DisplayTime_sec(5), "S2电压异常", "发电机组停机"},
                         Ui(Function(p) {p.lbl_Status_S1.Text, p.lbl_Status_S2.Text, p.lbl_Status_Gen.Text}))

            ' UseStr_C has this text with a leading space.
            Assert.Equal({"警告报警(1)", " 强制分断警告报警"}, Ui(Function(p) {p.Label57.Text}.Concat(p.ListBox1.Items.Cast(Of String)).ToArray()))
            Assert.Equal({"故障报警(1)", "S2分闸失败"}, Ui(Function(p) {p.Label10.Text}.Concat(p.ListBox2.Items.Cast(Of String)).ToArray()))
            ' Lit: S2 too low (word 2 bit 10) and S2 open failure (word 3 bit 5).
            Dim leds = Ui(Function(p) {p.PictureBox1, p.PictureBox2, p.PictureBox3, p.PictureBox4, p.PictureBox5, p.PictureBox6, p.PictureBox7, p.PictureBox8,
                                       p.PictureBox28, p.PictureBox16, p.PictureBox15, p.PictureBox14, p.PictureBox13, p.PictureBox12, p.PictureBox11, p.PictureBox10})
            For Each led In leds
                ' Of the sixteen alarm lamps, only these two are lit. Each assert carries the
                ' lamp's name so a failure shows which one.
                Dim lit = led.Name = "PictureBox16" OrElse led.Name = "PictureBox10"
                Assert.True(Shows(Function(p) led, res(If(lit, "LED亮", "Green_Ulight"))), led.Name)
            Next

            Assert.True(Shows(Function(p) p.PictureBoxIn1, res("开关_断")))
            Assert.True(Shows(Function(p) p.PictureBox25, res("开关_合")))
            Assert.True(Shows(Function(p) p.PictureBox26, res("开关_断")))
            Assert.Equal("发电机组开机输出", Ui(Function(p) p.LabelOut1.Text))
            Assert.True(Shows(Function(p) p.PictureBoxOut1, res("LED亮")))
            Assert.True(Shows(Function(p) p.PictureBox21, res("Green_Ulight")))
            Assert.False(Ui(Function(p) p.BtnA_1.Visible))

            Assert.Equal({"HAT360", "1.2", "2024-5-20", "1.0"}, Ui(Function(p) {p.Label75.Text, p.Label66.Text, p.Label59.Text, p.Label58.Text}))
            Assert.True(Ui(Function(p) p.Button11.Enabled))

            dev.Dispose()
            ' After a lost link, each status label shows dashes in place of a state.
            Assert.True(Support.WaitFor(Function() page.lbl_Status_S1.Text = "  - - -", 60000))
            Assert.Equal({"  - - -", "  - - -", "  - - -"}, Ui(Function(p) {p.lbl_Status_S2.Text, p.lbl_Status_Gen.Text, p.lbl_Status_ATS.Text}))
            Assert.Equal({"---", "---", "---", "---"}, Ui(Function(p) {p.Label75.Text, p.Label66.Text, p.Label59.Text, p.Label58.Text}))
            Assert.Equal(0, Ui(Function(p) p.ListBox1.Items.Count + p.ListBox2.Items.Count))
            ' Every remote-control button is disabled once the link is lost.
            Assert.False(Ui(Function(p) {p.Button11, p.Button12, p.Button21, p.Button14, p.ButtonM1, p.ButtonM2, p.ButtonMO, p.ButtonG1Start, p.ButtonG1Stop, p.Button18}.Any(Function(b) b.Enabled)))
            Assert.False(Ui(Function(p) p.Label52.Visible))
            ' The lamps and switch pictures go back to their unlit or open images.
            Assert.True(Shows(Function(p) p.PicLed1, res("c1")))
            Assert.True(Shows(Function(p) p.PM1, res("开关_竖上左开")))
            Assert.True(Shows(Function(p) p.PictureBox29, res("Green_Ulight")))
            Assert.True(Shows(Function(p) p.PictureBox25, res("开关_断")))
            Assert.True(Shows(Function(p) p.PictureBoxOut1, res("Green_Ulight")))
        Finally
            ' The device was already disposed above, so this second call covers only the case
            ' where an assertion failed first.
            dev.Dispose()
            Close()
        End Try
    End Sub

    <Fact>
    Public Sub AlarmLabelsTurnWhiteWhenTheAlarmsClearOrTheLinkIsLost()
        ' No port is open, so nothing polls: the page shows the BitData set here.
        Support.Ui(Sub() Common.Language = Common._Language.简体中文)
        ' No Connect is made, so nothing polls and the page draws only from the BitData this test
        ' sets.
        page = Assert.IsType(Of Frm_Monitor)(Support.OpenPage("Engine Status"))
        ' Sets a warning and a fault, then ends them as the labels blink coloured.
        Dim blinkThen = Sub(ending As Action)
                            Support.Ui(Sub()
                                           Common.Com_Err = False
                                           Common.ComData_Err = False
                                           BitData(3) = &H20
                                           BitData(4) = 4
                                       End Sub)
                            Assert.True(Support.WaitFor(Function()
                                                            If page.Label57.BackColor <> Color.Yellow Then Return False
                                                            ending()
                                                            Return True
                                                        End Function))
                        End Sub
        Try
            blinkThen(Sub()
                          BitData(3) = 0
                          BitData(4) = 0
                      End Sub)
            ' The counts dropping to 0 show that the page has redrawn after the alarms ended.
            Assert.True(Support.WaitFor(Function() page.Label57.Text = "警告报警(0)" AndAlso page.Label10.Text = "故障报警(0)"))
            ' Ending the alarms mid-blink must leave both labels white, not stuck on their blink
            ' colour.
            Assert.Equal({Color.White, Color.White}, Ui(Function(p) {p.Label57.BackColor, p.Label10.BackColor}))

            ' This time the link loss ends the alarms, and the disabled button shows that the page
            ' has seen it.
            blinkThen(Sub() Common.ComData_Err = True)
            Assert.True(Support.WaitFor(Function() Not page.Button11.Enabled))
            Assert.Equal({Color.White, Color.White}, Ui(Function(p) {p.Label57.BackColor, p.Label10.BackColor}))
        Finally
            ' Restores both error flags and zeroes BitData so that later tests do not start with
            ' alarms or a link.
            Support.Ui(Sub()
                           Common.Com_Err = True
                           Common.ComData_Err = True
                           Array.Clear(BitData, 0, BitData.Length)
                           page.Close()
                       End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub EachButtonSendsItsRemoteControlCoil()
        Using dev = Device.Start()
            Try
                Open(dev.Port)
                ' In Fun05 order: coil 15000 + index.
                Dim buttons = Ui(Function(p) {p.Button11, p.Button12, p.Button21, p.Button14, p.ButtonMO, p.ButtonM1, p.ButtonM2, p.Button18, p.ButtonG1Start, p.ButtonG1Stop})
                ' The i-th button must log a coil write at 15000 + i. RemoteControl returning to 0
                ' marks that the command was handled before the log is checked.
                For i = 0 To buttons.Length - 1
                    Dim button = buttons(i)
                    Support.Ui(Sub() button.PerformClick())
                    Assert.True(Support.WaitFor(Function() Common.ComCmd.RemoteControl = 0, 30000), button.Name)
                    Assert.Contains("coil " & (15000 + i) & " 65280", dev.Output)
                Next
            Finally
                Close()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub InputOneSetsTheTransferModeAndBit15CountsMinutes()
        Using dev = Device.Start()
            Try
                ' Input 1 as the transfer-mode input (30) with the reversed type (1), not active:
                ' auto return, where the switch setting alone (0) would mean none. Bit 15 of the
                ' S1 delay: minutes.
                Seed(dev.Port, 3000, 30, 3001, 1, 2204, 0, 1043, &H8002)
                Open(dev.Port)
                Assert.True(Support.WaitFor(Function() page.LabelIn1.Text = "自投自复选择" AndAlso page.Label95.Text = "自投自复", 60000))
                Assert.Equal("S1电压异常    " & SharedFun.DisplayTime_min(2), Ui(Function(p) p.lbl_Status_S1.Text))
            Finally
                Close()
            End Try
        End Using
    End Sub
End Class
