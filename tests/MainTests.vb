Imports System.IO
Imports System.Linq
Imports HAT360
Imports Xunit

''' <summary>
''' The main window's jobs as a user does them: start, connect and poll, read and write the
''' configuration, save and open .hgm files.
''' </summary>
Public Class MainTests
    Implements IDisposable

    ''' <summary>
    ''' The window is shared by every test through Support.Main, so the constructor and Dispose
    ''' below put it and the global configuration back into a known state around each test.
    ''' </summary>
    Private ReadOnly window As Frm_Main = Support.Main

    ''' <summary>
    ''' xUnit builds a new instance for each Fact, so this runs on the UI thread before every test.
    ''' It sets Simplified Chinese, restores the default configuration values and clears the
    ''' recorded dialog texts, so the DialogTexts assertions see only this test's dialogs.
    ''' </summary>
    Public Sub New()
        Support.Ui(Sub()
                       Common.Language = Common._Language.简体中文
                       InitValue_HAT360.SetInitvalue()
                       Support.DialogTexts.Clear()
                   End Sub)
    End Sub

    ''' <summary>
    ''' Runs after every Fact, even one whose assertions failed. It drops any unused queued answers
    ''' and disconnects first, then closes whatever page Common.fr still holds and restores the
    ''' language and defaults, so the next test does not inherit edits.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Support.ForgetAnswers()
        Support.Disconnect()
        Support.Ui(Sub()
                       If Common.fr IsNot Nothing AndAlso Not Common.fr.IsDisposed Then Common.fr.Close()
                       Common.Language = Common._Language.简体中文
                       InitValue_HAT360.SetInitvalue()
                   End Sub)
    End Sub

    ''' <summary>
    ''' The six configuration blocks, so the read and write tests can visit every ConfigList entry
    ''' of every block in one loop.
    ''' </summary>
    Private Shared Function Blocks() As BigConfig()
        Return {BigConfig_AC, BigConfig_Switch, BigConfig_Gens, BigConfig_Input, BigConfig_Output, BigConfig_Module}
    End Function

    ''' <summary>The stand-in's registers at start (stubs/registers.txt); unlisted ones read 0.</summary>
    Private Shared Function DeviceRegister(address As Integer) As UShort
        ' Reads the file again on every call and matches the first whitespace-separated word
        ' against the decimal address. Lines with fewer than two words are skipped, and the first
        ' match wins. For example, a line "100 5" gives 5 for address 100. CUShort throws for a
        ' value outside 0..65535.
        For Each line In File.ReadAllLines(Path.Combine(Device.RepoRoot(), "stubs", "registers.txt"))
            Dim words = line.Split({" "c, vbTab}, StringSplitOptions.RemoveEmptyEntries)
            If words.Length >= 2 AndAlso words(0) = CStr(address) Then Return CUShort(words(1))
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Opens the Module page from the tree and finds the combo by name. Find searches nested
    ''' containers, and the (0) index throws if no control has that name.
    ''' </summary>
    Private Function ModulePage() As ComboBox
        Dim page = Support.OpenPage("Module")
        Assert.IsType(Of Frm_Module)(page)
        ' The module's display language.
        Return CType(page.Controls.Find("ComboBox3", True)(0), ComboBox)
    End Function

    ''' <summary>
    ''' Returns a condition rather than a single check, because the dialogs come from the polling
    ''' cycle and appear later than the click that causes them.
    ''' </summary>
    Private Function Said(text As String) As Func(Of Boolean)
        Return Function() Support.DialogTexts.Contains(text)
    End Function

    <Fact>
    Public Sub StartsWithTheTreeInEachLanguageAndOpensPagesFromIt()
        ' The caption is "HAT360", two spaces, "V" and the product version. Both sides are read on
        ' the UI thread.
        Assert.Equal("HAT360  V" & Support.Ui(Function() Application.ProductVersion), Support.Ui(Function() window.Text))
        Assert.True(Support.Ui(Function() window.IsMdiContainer AndAlso Common.frmMain Is window))

        ' The Simplified Chinese item comes last, so the language ends where the constructor put
        ' it, which the assertion after the loop depends on.
        For Each lang In {(window.EnglishToolStripMenuItem, "Module", "File"),
                          (window.TraditionalToolStripMenuItem, "模塊配置", "文件"),
                          (window.ChineseToolStripMenuItem, "模块配置", "文件")}
            Support.Ui(Sub() lang.Item1.PerformClick())
            Assert.Equal(lang.Item2, Support.Ui(Function() window.TreeView1.Nodes(0).Text))
            Assert.Equal(lang.Item3, Support.Ui(Function() window.FileToolStripMenuItem.Text))
        Next
        Assert.Equal(Common._Language.简体中文, Common.Language)

        ' Opening a page from the tree makes it a visible MDI child of the window and copies its
        ' caption into TopLable.
        Dim page = Support.OpenPage("ACDelay")
        Assert.IsType(Of Frm_ACDelay)(page)
        Assert.True(Support.Ui(Function() page.MdiParent Is window AndAlso page.Visible))
        Assert.Equal("延时", Support.Ui(Function() page.Text))
        Assert.Equal("延时", Support.Ui(Function() window.TopLable.Text))
    End Sub

    <Fact>
    Public Sub PollsTheDeviceAndFallsBackToCase1WithoutAnswer()
        ' The device is disposed in the middle of the test to cut the link and again in Finally,
        ' so the test relies on a second Dispose being harmless.
        Dim dev = Device.Start()
        Try
            Support.Connect(dev.Port)
            Assert.False(Common.Com_Err)
            Assert.True(Support.WaitFor(Function() BitData(0) = 1031 AndAlso BitData(7) = 16 AndAlso RealTimeData(0) = 380 AndAlso RealTimeData(9) = 500, 20000))
            Assert.False(Common.ComData_Err)

            dev.Dispose()
            Assert.True(Support.WaitFor(Function() Common.ComData_Err, 20000))
            ' A request made now is dropped by Case 1, which also hides the progress bar.
            Support.Ui(Sub() window.ReadConfigToolStripMenuItem.PerformClick())
            ' The bar is shown as soon as the menu is clicked, before the cycle gets to drop the
            ' request.
            Assert.True(Support.Ui(Function() window.ProgressBar.Visible))
            ' Both the request flag and the bar must clear. The empty DialogTexts check below
            ' shows the request is dropped without any message box.
            Assert.True(Support.WaitFor(Function() Not Common.ComCmd.RConfig AndAlso Not window.ProgressBar.Visible, 30000))
            Assert.True(Common.ComData_Err)
            Assert.Empty(Support.DialogTexts)
        Finally
            dev.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ReadConfigurationTakesTheDeviceValuesAndReloadsThePage()
        Using dev = Device.Start()
            Support.Connect(dev.Port)
            ' Setting index 2 and overwriting every value with 12345 means the read has to replace
            ' each entry, and the page has to be reloaded, for the asserts to pass.
            Dim language = ModulePage()
            Support.Ui(Sub()
                           language.SelectedIndex = 2
                           For Each block In Blocks()
                               For Each c In block.ConfigList
                                   c.IndataValue = 12345
                                   c.ModValue = 12345
                               Next
                           Next
                       End Sub)
            ' Queued for the completion message box that the wait below looks for.
            Support.Answer("OK")
            Support.Ui(Sub() window.ReadConfigToolStripMenuItem.PerformClick())
            Assert.True(Support.WaitFor(Said("读取配置完成"), 20000))

            For Each block In Blocks()
                For Each c In block.ConfigList
                    ' Every entry's IndataValue and ModValue must equal the register listed for
                    ' its address, or 0 when the address is not listed.
                    Assert.Equal(DeviceRegister(c.Address), c.IndataValue)
                    Assert.Equal(DeviceRegister(c.Address), c.ModValue)
                Next
            Next
            ' Reloading the page from the read values moves the combo off the 2 set before the
            ' read.
            Assert.Equal(0, Support.Ui(Function() language.SelectedIndex))
            Assert.False(Support.Ui(Function() window.ProgressBar.Visible))
        End Using
    End Sub

    <Fact>
    Public Sub WriteConfigurationSendsTheEditedValueAfterThePassword()
        Using dev = Device.Start()
            Support.Connect(dev.Port)
            Dim language = ModulePage()
            Support.Ui(Sub() language.SelectedIndex = 2)
            ' The answers are given in the order the dialogs appear: the password prompt gets
            ' "1234", and the completion box gets OK.
            Support.Answer("1234", "OK")
            Support.Ui(Sub() window.WriteConfigToolStripMenuItem.PerformClick())
            Assert.True(Support.WaitFor(Said("模块配置写入完成"), 20000))
            Assert.Equal({"请输入模块密码", "模块配置写入完成"}, Support.DialogTexts)
            Assert.Equal("write 3402 2", dev.Output.Trim())
        End Using
    End Sub

    <Fact>
    Public Sub WritesNothingOnAWrongPasswordOrCancelAndTakesTheSoftwarePassword()
        Using dev = Device.Start()
            Support.Connect(dev.Port)
            Dim language = ModulePage()
            Support.Ui(Sub() language.SelectedIndex = 1)

            ' A wrong password shows the failure text, clears WConfig and writes nothing.
            Support.Answer("4321", "OK")
            Support.Ui(Sub() window.WriteConfigToolStripMenuItem.PerformClick())
            Assert.True(Support.WaitFor(Said("写入数据失败"), 20000))
            Assert.False(Common.ComCmd.WConfig)

            ' Cancel at the prompt records only the prompt, shows no failure text and still clears
            ' WConfig.
            Support.Answer("Cancel")
            Support.Ui(Sub() window.WriteConfigToolStripMenuItem.PerformClick())
            Assert.True(Support.WaitFor(Function() Support.DialogTexts.Count = 3 AndAlso Not Common.ComCmd.WConfig, 20000))
            Assert.Equal({"请输入模块密码", "写入数据失败", "请输入模块密码"}, Support.DialogTexts)
            Assert.Equal("", dev.Output)

            ' SoftPassword is accepted in place of the module password. The write carries index 1,
            ' the value set on the combo.
            Support.Answer(CStr(SoftPassword), "OK")
            Support.Ui(Sub() window.WriteConfigToolStripMenuItem.PerformClick())
            Assert.True(Support.WaitFor(Said("模块配置写入完成"), 20000))
            Assert.Equal("write 3402 1", dev.Output.Trim())
        End Using
    End Sub

    <Fact>
    Public Sub CancelDuringTheWriteStopsIt()
        Using dev = Device.Start()
            Support.Connect(dev.Port)
            ' A page that stores nothing, so the pending values below stay as set.
            Support.OpenPage("Dispalay")
            ' Setting every entry to 7 leaves pending writes in all blocks, which makes the write
            ' long enough to cancel part-way.
            Support.Ui(Sub()
                           For Each block In Blocks()
                               For Each c In block.ConfigList
                                   c.IndataValue = 7
                               Next
                           Next
                       End Sub)
            Support.Answer("1234", "OK")
            Support.Ui(Sub() window.WriteConfigToolStripMenuItem.PerformClick())
            ' The bar passes 40 once the first block is being written.
            Assert.True(Support.WaitFor(Function() window.BtnCancel.Visible AndAlso window.ProgressBar.Value > 40, 20000))
            Support.Ui(Sub() window.BtnCancel.PerformClick())
            Assert.True(Support.WaitFor(Said("写入数据失败"), 20000))

            ' After the cancel, both the cancel button and the progress bar are hidden again.
            Assert.False(Support.Ui(Function() window.BtnCancel.Visible OrElse window.ProgressBar.Visible))
            Dim written = dev.Output
            ' At least the entry at 2000 was written before the cancel took effect.
            Assert.Contains("write 2000 7", written)
            ' The output and module blocks come last: never reached.
            Assert.DoesNotContain("write 32", written)
            Assert.DoesNotContain("write 34", written)
        End Using
    End Sub

    <Fact>
    Public Sub WriteWaitsOutTheHoldAndRetriesAFailedEntry()
        ' The port is closed (Com_Err), so every transfer fails at once.
        Support.Answer("OK")
        Support.Ui(Sub()
                       ' Each call runs one pass of Main_BigCycle by hand on the UI thread, with
                       ' WorkNum set to 5 and WConfig raised directly instead of through the menu.
                       Common.Com_Hold = True
                       Common.ComCmd.WConfig = True
                       WorkNum = 5
                       WorkMain_HAT360.Main_BigCycle()
                   End Sub)
        ' On hold nothing is asked and the write stays pending; then the password step runs.
        Assert.Empty(Support.DialogTexts)
        Assert.True(Common.ComCmd.WConfig)
        Support.Ui(Sub()
                       ' With the hold released, the same pass takes the write request and clears
                       ' WConfig. Its failure box uses up the queued OK, which accounts for the
                       ' first of the three expected texts.
                       Common.Com_Hold = False
                       WorkNum = 5
                       WorkMain_HAT360.Main_BigCycle()
                   End Sub)
        Assert.False(Common.ComCmd.WConfig)

        ' A retry of the first entry, with the bar starting at 0, writes it again.
        Support.Answer("Retry", "Cancel")
        Assert.False(Support.Ui(Function()
                                    ' CancelFlag is cleared so that nothing left over stops the
                                    ' write. Incrementing the value makes entry 0 differ from what
                                    ' was last written, so WriteConfig attempts it. It fails,
                                    ' Retry repeats it and fails again, and Cancel ends it with
                                    ' False.
                                    Common.CancelFlag = False
                                    BigConfig_AC.ConfigList(0).IndataValue += 1US
                                    Return BigConfig_AC.WriteConfig(0, 100)
                                End Function))
        Assert.Equal({"写入数据失败", "写入数据失败", "写入数据失败"}, Support.DialogTexts)
    End Sub

    <Fact>
    Public Sub ReadsTheEventLogAndClearsItAfterThePassword()
        Using dev = Device.Start()
            Support.Connect(dev.Port)
            Support.Answer("OK")
            Support.Ui(Sub() Common.ComCmd.ReadEventLog = True)
            Assert.True(Support.WaitFor(Said("读历史记录成功"), 20000))
            Assert.Equal({"3", "17", "5", "0"}, EventRecord.Take(4).Select(Function(r) r.EventValue))

            Support.Answer("4321", "OK")
            Support.Ui(Sub() Common.ComCmd.ClrEventLog = True)
            Assert.True(Support.WaitFor(Said("清除历史记录失败"), 20000))
            ' A wrong password shows the failure text and sends nothing to the device.
            Assert.Equal("", dev.Output)

            Support.Answer("1234", "OK")
            Support.Ui(Sub() Common.ComCmd.ClrEventLog = True)
            Assert.True(Support.WaitFor(Said("清除历史记录成功"), 20000))
            Assert.Equal({"读历史记录成功", "请输入模块密码", "清除历史记录失败", "请输入模块密码", "清除历史记录成功"}, Support.DialogTexts)
            ' A successful clear writes 0 to 10000 and sets EventRecord to Nothing.
            Assert.Equal("write 10000 0", dev.Output.Trim())
            Assert.Null(EventRecord)
        End Using
    End Sub

    <Fact>
    Public Sub SavedValuesComeBackWhenTheFileIsOpened()
        ' A fixed name in the temp folder. Finally deletes both paths, and File.Delete does not
        ' throw for a file that does not exist.
        Dim file = Path.Combine(Path.GetTempPath(), "main-tests.hgm")
        Dim other = Path.ChangeExtension(file, ".xml")
        Try
            Dim language = ModulePage()
            Support.Ui(Sub() language.SelectedIndex = 2)
            ' SaveFile stores the open page before writing, so index 2 reaches the file.
            Assert.True(Support.Ui(Function() window.Controller.SaveFile(file)))

            ' Both changes made after saving must be undone by LoadFile.
            Support.Ui(Sub()
                           language.SelectedIndex = 0
                           BigConfig_AC.ConfigList(0).IndataValue = 99
                       End Sub)
            Assert.True(Support.Ui(Function() window.Controller.LoadFile(file)))
            Assert.Equal(2, Support.Ui(Function() language.SelectedIndex))
            ' Entry 2 of the module block holds the language index that the combo shows.
            Assert.Equal(2US, BigConfig_Module.ConfigList(2).IndataValue)
            Assert.Equal(BigConfig_AC.ConfigList(0).InitValue, BigConfig_AC.ConfigList(0).IndataValue)

            ' Saving under an .xml extension returns False and creates no file.
            Assert.False(Support.Ui(Function() window.Controller.SaveFile(other)))
            Assert.False(IO.File.Exists(other))
        Finally
            IO.File.Delete(file)
            IO.File.Delete(other)
        End Try
    End Sub
End Class
