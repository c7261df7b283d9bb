Imports System.Linq
Imports HAT360
Imports Xunit

''' <summary>
''' The configuration pages, opened from the tree as a user opens them: each shows its block's
''' IndataValue, and a change lands at the right entry when the page closes or Save toggles it.
''' </summary>
Public Class PagesTests
    Implements IDisposable

    ''' <summary>
    ''' The page opened by Open. Dispose closes it if it is still open.
    ''' </summary>
    Private page As Form

    Private Function Ctl(Of T As Control)(name As String) As T
        ' Searches nested containers by name. The (0) index throws when no control has that name,
        ' and CType throws when its type differs from T.
        Return CType(page.Controls.Find(name, True)(0), T)
    End Function

    Private Function Texts(ParamArray names As String()) As String()
        ' Each lookup runs on the UI thread because the pages are WinForms controls.
        Return Support.Ui(Function() names.Select(Function(n) Ctl(Of Control)(n).Text).ToArray())
    End Function

    Private Function Views(ParamArray names As String()) As String()
        ' CView is the editor's display string, such as a percentage with its converted unit.
        Return Support.Ui(Function() names.Select(Function(n) Ctl(Of EditConfig_)(n).CView).ToArray())
    End Function

    Private Function Values(ParamArray names As String()) As Long()
        ' CValue is the editor's numeric value as a Long.
        Return Support.Ui(Function() names.Select(Function(n) Ctl(Of EditConfig_)(n).CValue).ToArray())
    End Function

    Private Shared Function Stored(block As BigConfig, ParamArray entries As Integer()) As Integer()
        ' Reads IndataValue directly, with no UI call, and converts each entry to Integer for
        ' comparison.
        Return entries.Select(Function(i) CInt(block.ConfigList(i).IndataValue)).ToArray()
    End Function

    ''' <summary>Defaults restored, then setup changes stored values, then the tree opens the page.</summary>
    Private Sub Open(nodeKey As String, Optional lang As Common._Language = Common._Language.简体中文, Optional setup As Action = Nothing)
        ' Closing the previous page first lets the tree open a fresh one. Defaults are restored
        ' before setup, so setup's values are the only changes, and the language is set before the
        ' page is built so its texts come out in that language.
        Support.Ui(Sub()
                       If Common.fr IsNot Nothing AndAlso Not Common.fr.IsDisposed Then Common.fr.Close()
                       InitValue_HAT360.SetInitvalue()
                       Common.Language = lang
                       If setup IsNot Nothing Then setup()
                   End Sub)
        page = Support.OpenPage(nodeKey)
    End Sub

    Private Sub ClosePage()
        Support.Ui(Sub() page.Close())
    End Sub

    ''' <summary>Save as the menu does it: SaveFile stores the open page first (the Enabled toggle).</summary>
    Private Sub Save()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "pages-test.hgm")
        Try
            ' The file is deleted afterwards; only the values stored into the blocks are checked.
            Assert.True(Support.Ui(Function() Support.Main.Controller.SaveFile(path)))
        Finally
            IO.File.Delete(path)
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closes the page if it is still open, which also stores its values, then restores the
        ' language and the defaults for the next test.
        Support.Ui(Sub()
                       If page IsNot Nothing AndAlso Not page.IsDisposed Then page.Close()
                       Common.Language = Common._Language.简体中文
                       InitValue_HAT360.SetInitvalue()
                   End Sub)
    End Sub

    <Fact>
    Public Sub AcOptionsPageKeepsEntries6To8And29()
        Open("ACConfig", setup:=Sub()
                                    BigConfig_AC.ConfigList(6).IndataValue = 1
                                    BigConfig_AC.ConfigList(7).IndataValue = 2
                                    BigConfig_AC.ConfigList(8).IndataValue = 3
                                End Sub)
        Assert.IsType(Of Frm_GenAC_Option)(page)
        ' The three combos show the entries set to 1, 2 and 3 in setup. CheckBox1 is checked from
        ' entry 29's default.
        Assert.Equal({"S2主用", "S1市电S2市电", "单相两线"}, Texts("ComboBox1", "ComboBox2", "ComboBox3"))
        Assert.True(Support.Ui(Function() Ctl(Of CheckBox)("CheckBox1").Checked))

        Support.Ui(Sub()
                       Ctl(Of ComboBox)("ComboBox1").SelectedIndex = 0
                       Ctl(Of ComboBox)("ComboBox2").SelectedIndex = 1
                       Ctl(Of ComboBox)("ComboBox3").SelectedIndex = 0
                       Ctl(Of CheckBox)("CheckBox1").Checked = False
                   End Sub)
        Save()
        ' Stored through Save rather than by closing: the combo indices go to entries 6 to 8, and
        ' the unchecked box puts 0 in entry 29.
        Assert.Equal({0, 1, 0, 0}, Stored(BigConfig_AC, 6, 7, 8, 29))
    End Sub

    <Fact>
    Public Sub InputPageOffersTheTransferModeSelectAt30()
        Open("Input", Common._Language.繁体中文)
        Assert.IsType(Of Frm_Input)(page)
        ' Defaults 8 and 0.
        Assert.Equal({"强制分斷", "閉合有效", "輸入口1有效類型"}, Texts("ComboBox1", "ComboBox2", "Label2"))

        Support.Ui(Sub()
                       ' Index 30 is the transfer-mode select. Its text follows the Traditional
                       ' Chinese language.
                       Ctl(Of ComboBox)("ComboBox1").SelectedIndex = 30
                       Ctl(Of ComboBox)("ComboBox2").SelectedIndex = 1
                   End Sub)
        Assert.Equal("自投自復選擇", Texts("ComboBox1")(0))
        ClosePage()
        ' Closing the page stores the combo indices into input entries 0 and 1.
        Assert.Equal({30, 1}, Stored(BigConfig_Input, 0, 1))
    End Sub

    <Fact>
    Public Sub OutputPageStoresRemoteControlAsTheMonitorFindsIt()
        ' The page is opened in English with entry 0 set to 1.
        Open("Output", Common._Language.英文, Sub() BigConfig_Output.ConfigList(0).IndataValue = 1)
        Assert.IsType(Of Frm_Output)(page)
        ' Entry 1 keeps its default 5.
        Assert.Equal({"Normally Closed", "Genset Start Output"}, Texts("ComboBox1", "ComboBox2"))

        Support.Ui(Sub()
                       Ctl(Of ComboBox)("ComboBox1").SelectedIndex = 0
                       Ctl(Of ComboBox)("ComboBox2").SelectedItem = "Remote Control"
                   End Sub)
        ClosePage()
        ' The stored value for "Remote Control" is that item's position in Output_C, whatever
        ' language the combo shows.
        Assert.Equal({0, Array.IndexOf(ParaSet_HAT360.Output_C, "遥控输出")}, Stored(BigConfig_Output, 0, 1))
    End Sub

    <Fact>
    Public Sub CommunicationPageKeepsEntries4To8AndFlagsItselfOpen()
        ' The flag is cleared in setup so that its being set afterwards proves the page set it
        ' when it opened.
        Open("TimeAdjust", setup:=Sub() Common.ComCmd.OnCommunicationSet = False)
        Assert.IsType(Of Frm_Communication)(page)
        Assert.True(Support.Ui(Function() Common.ComCmd.OnCommunicationSet))
        Assert.Equal({"Modbus-RTU", "9600", "2", "无", "监控及控制"}, Texts("ComboBox1", "ComboBox2", "ComboBox3", "ComboBox4", "ComboBox5"))

        Support.Ui(Sub()
                       Ctl(Of ComboBox)("ComboBox2").SelectedItem = "19200"
                       Ctl(Of ComboBox)("ComboBox3").SelectedIndex = 0
                       Ctl(Of ComboBox)("ComboBox4").SelectedItem = "偶"
                       Ctl(Of ComboBox)("ComboBox5").SelectedIndex = 1
                   End Sub)
        ClosePage()
        Assert.False(Support.Ui(Function() Common.ComCmd.OnCommunicationSet))
        ' The combos store indices, not the texts shown: "19200" is stored as 3 and "偶" as 2.
        Assert.Equal({0, 3, 0, 2, 1}, Stored(BigConfig_Module, 4, 5, 6, 7, 8))
    End Sub

    <Fact>
    Public Sub AcDelayPageKeepsEntries0To3()
        Open("ACDelay", setup:=Sub() BigConfig_AC.ConfigList(2).IndataValue = 77)
        Assert.IsType(Of Frm_ACDelay)(page)
        ' Entry 2 shows the 77 from setup, and the others show their defaults.
        Assert.Equal({10L, 5L, 77L, 5L}, Values("EditConfig_1", "EditConfig_2", "EditConfig_3", "EditConfig_4"))

        ' The inner NumericUpDown is set as a user would type it, not through CValue.
        Support.Ui(Sub() Ctl(Of EditConfig_)("EditConfig_4").Controls.OfType(Of NumericUpDown)().Single().Value = 123)
        ClosePage()
        Assert.Equal({10, 5, 77, 123}, Stored(BigConfig_AC, 0, 1, 2, 3))
    End Sub

    <Fact>
    Public Sub AcVoltPageShowsVoltsOfTheRatedVoltage()
        Open("ACVolt")
        Assert.IsType(Of Frm_ACVolt)(page)
        Dim editors = {"EditConfig_2", "EditConfig_3", "EditConfig_4", "EditConfig_5"}
        ' The percentages apply to the default rated voltage. For example, 120% gives 264 V, which
        ' matches a rating of 220 V.
        Assert.Equal({"120%(264V)", "115%(253V)", "80%(176V)", "85%(187V)"}, Views(editors))

        Support.Ui(Sub()
                       Ctl(Of EditConfig_)("EditConfig_1").CValue = 230
                       Ctl(Of CheckBox)("CheckBox1").Checked = False
                   End Sub)
        ' Volts are truncated: 115% of 230 V is 264.5 V.
        Assert.Equal({"120%(276V)", "115%(264V)", "80%(184V)", "85%(195V)"}, Views(editors))
        ClosePage()
        ' The rating 230 goes to entry 11, and the unchecked box gives 0 in entry 12. The
        ' percentage entries keep 120, 115, 80 and 85, and entry 16 keeps 1.
        Assert.Equal({230, 0, 120, 115, 1, 80, 85}, Stored(BigConfig_AC, 11, 12, 13, 14, 16, 17, 18))
    End Sub

    <Fact>
    Public Sub AcFreqPageShowsHertzOfTheRatedFrequency()
        Open("ACFreq")
        Assert.IsType(Of Frm_ACFreq)(page)
        Dim editors = {"EditConfig_2", "EditConfig_3", "EditConfig_4", "EditConfig_5"}
        ' The rated frequency is held in tenths of a hertz. Setting 600 makes it 60.0 Hz, so 110%
        ' is 66 Hz and 104% is 62.4 Hz. Hertz keep a decimal, while volts are truncated.
        Assert.Equal({"110%(55Hz)", "104%(52Hz)", "90%(45Hz)", "96%(48Hz)"}, Views(editors))

        Support.Ui(Sub()
                       Ctl(Of EditConfig_)("EditConfig_1").CValue = 600
                       Ctl(Of CheckBox)("CheckBox2").Checked = False
                   End Sub)
        Assert.Equal({"110%(66Hz)", "104%(62.4Hz)", "90%(54Hz)", "96%(57.6Hz)"}, Views(editors))
        ClosePage()
        ' The unchecked CheckBox2 stores 0 in entry 25, and entries 20 and 21 hold 600 and 1.
        Assert.Equal({600, 1, 0}, Stored(BigConfig_AC, 20, 21, 25))
    End Sub

    <Fact>
    Public Sub SwitchPageScalesTimesAndCrossesEntries11And12()
        Open("Switch", setup:=Sub()
                                  BigConfig_Switch.ConfigList(11).IndataValue = 60
                                  BigConfig_Switch.ConfigList(12).IndataValue = 180
                              End Sub)
        Assert.IsType(Of Frm_ATS)(page)
        ' The editor's inner TextBox, which shows the time as seconds with one decimal.
        Dim closeTime = Function() Ctl(Of EditConfig_)("EditConfig_1").Controls.OfType(Of TextBox)().Single()
        ' Entry 1 holds tenths of a second: 50 shows as 5.0 s.
        Assert.Equal("5.0", Support.Ui(Function() closeTime().Text))
        Assert.Equal("自投自复", Texts("ComboBox5")(0))
        ' The lower limit (entry 11) is EditConfig_7, the upper (entry 12) EditConfig_6.
        Assert.Equal({"开关交流供电下限", "开关交流供电上限"}, Support.Ui(Function() {Ctl(Of EditConfig_)("EditConfig_7").CName, Ctl(Of EditConfig_)("EditConfig_6").CName}))
        Assert.Equal({60L, 180L}, Values("EditConfig_7", "EditConfig_6"))
        ' 自投自复 hides the mutual backup box.
        Assert.False(Support.Ui(Function() Ctl(Of CheckBox)("CheckBox3").Visible))

        Support.Ui(Sub()
                       ' Typing "0.5" stores 5 tenths in entry 1. Index 0 of ComboBox5 puts 0 in
                       ' entry 4 and shows the mutual backup box.
                       closeTime().Text = "0.5"
                       Ctl(Of ComboBox)("ComboBox5").SelectedIndex = 0
                       Ctl(Of EditConfig_)("EditConfig_6").CValue = 190
                   End Sub)
        Assert.True(Support.Ui(Function() Ctl(Of CheckBox)("CheckBox3").Visible))
        ClosePage()
        ' Entry 11 keeps its 60, and entry 12 takes the 190 set on EditConfig_6.
        Assert.Equal({5, 0, 60, 190}, Stored(BigConfig_Switch, 1, 4, 11, 12))

        ' The crossed editors keep their names in each of the other two languages.
        For Each lang In {(Common._Language.繁体中文, "開關交流供電下限", "開關交流供電上限"),
                          (Common._Language.英文, "ATS Power Low Point", "ATS Power High Point")}
            Open("Switch", lang.Item1)
            Assert.Equal({lang.Item2, lang.Item3}, Support.Ui(Function() {Ctl(Of EditConfig_)("EditConfig_7").CName, Ctl(Of EditConfig_)("EditConfig_6").CName}))
        Next
    End Sub

    <Fact>
    Public Sub GensPageKeepsEntries0And1()
        Open("GensSet", setup:=Sub()
                                   BigConfig_Gens.ConfigList(0).IndataValue = 3
                                   BigConfig_Gens.ConfigList(1).IndataValue = 7
                               End Sub)
        Assert.IsType(Of Frm_Gens)(page)
        Assert.Equal({3L, 7L}, Values("EditConfig_1", "EditConfig_2"))

        ' Only entry 1 changes, to 30. Entry 0 keeps the 3 from setup.
        Support.Ui(Sub() Ctl(Of EditConfig_)("EditConfig_2").Controls.OfType(Of NumericUpDown)().Single().Value = 30)
        ClosePage()
        Assert.Equal({3, 30}, Stored(BigConfig_Gens, 0, 1))
    End Sub

    <Fact>
    Public Sub ModulePageKeepsLanguageAddressAndPassword()
        Open("Module", setup:=Sub() BigConfig_Module.ConfigList(1).IndataValue = 17)
        Assert.IsType(Of Frm_Module)(page)
        ' The combo shows the default language, and the text box shows the default password.
        Assert.Equal({"简体中文", "1234"}, Texts("ComboBox3", "TextBox1"))
        Assert.Equal({17L}, Values("EditConfig_1"))

        Support.Ui(Sub()
                       Ctl(Of ComboBox)("ComboBox3").SelectedIndex = 1
                       ' The password is capped at 65534.
                       Ctl(Of TextBox)("TextBox1").Text = "70000"
                   End Sub)
        ' The text box caps the password at 65534. Save then stores the language index 1 and that
        ' password in entries 2 and 3.
        Assert.Equal({"英文", "65534"}, Texts("ComboBox3", "TextBox1"))
        Save()
        Assert.Equal({17, 1, 65534}, Stored(BigConfig_Module, 1, 2, 3))
    End Sub
End Class
