Imports System.Linq
Imports System.Threading
Imports HAT360
Imports Xunit

''' <summary>The electricity display (Frm_Power, Frm_Power_880_2) and calibration (frm_Adjust) pages against the device stand-in.</summary>
Public Class PowerAdjustTests

    ''' <summary>
    ''' Searches the whole control tree of the page on the UI thread and casts the first match; a
    ''' name with no match throws an index error instead of returning Nothing.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(page As Form, name As String) As T
        Return Support.Ui(Function() CType(page.Controls.Find(name, True)(0), T))
    End Function

    ''' <summary>
    ''' Reads Text through Support.Ui, because the labels belong to the UI thread and are touched
    ''' only there.
    ''' </summary>
    Private Shared Function Text(page As Form, name As String) As String
        Return Support.Ui(Function() page.Controls.Find(name, True)(0).Text)
    End Function

    ' Opens a page as a caller of TreeViewEvents does, for the nodes LoadTree does not add.
    Private Shared Function Open(key As String) As Form
        Return Support.Ui(Function()
                              ' The node is built here from the key and passed straight to
                              ' TreeViewEvents, and the page is read back from Common.fr within
                              ' the same UI call.
                              Support.Main.Controller.TreeViewEvents(New TreeViewEventArgs(New TreeNode(key) With {.Name = key}))
                              Return Common.fr
                          End Function)
    End Function

    <Fact>
    Public Sub PowerPagesShowTheMeasurements()
        Using dev = Device.Start()
            Support.Connect(dev.Port)
            Try
                ' stubs/registers.txt from 1000: S1 380/381/379 V, 220/219/221 V, 0/120/240°, 500;
                ' S2 from 1020: 160.. V, UA2 angle 32767 (no reading), 499.
                Dim page = Support.OpenPage("Dispalay")
                Assert.IsType(Of Frm_Power)(page)
                ' Only Lbl_F2 is waited for, up to 20 s; the labels after it are checked once and
                ' assume the poll has filled them by then.
                Assert.True(Support.WaitFor(Function() page.Controls.Find("Lbl_F2", True)(0).Text = "49.9 Hz", 20000))
                Assert.Equal("380 V", Text(page, "Lbl_UAB1"))
                Assert.Equal("221 V", Text(page, "Lbl_UC1"))
                Assert.Equal("240 °", Text(page, "Lbl_UC1Angle"))
                Assert.Equal("50.0 Hz", Text(page, "Lbl_F1"))
                Assert.Equal("159 V", Text(page, "Lbl_UCA2"))
                Assert.Equal("++++ °", Text(page, "Lbl_UA2Angle"))
                Assert.Equal("120 °", Text(page, "Lbl_UB2Angle"))

                ' The second page comes through Open rather than OpenPage, and its wait below uses
                ' the default 10 s timeout.
                page = Open("Dispalay2")
                Assert.IsType(Of Frm_Power_880_2)(page)
                Assert.True(Support.WaitFor(Function() page.Controls.Find("Lbl_F1", True)(0).Text = "50.0 Hz"))
                Assert.Equal("92 V", Text(page, "Lbl_UA2"))
                Assert.Equal("++++ °", Text(page, "Lbl_UA2Angle"))
            Finally
                ' Closes whichever page is current before Disconnect closes the port and waits for
                ' the poll cycle to let go of it.
                Support.Ui(Sub() Common.fr.Close())
                Support.Disconnect()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub CalibrationWritesOnlyTheChangedCoefficient()
        Using dev = Device.Start()
            Support.Connect(dev.Port)
            Try
                Dim page = Open("DataAdjust")
                Assert.IsType(Of frm_Adjust)(page)
                ' ReadJZData is True while the calibration page is open; the assertion at the end
                ' of the test checks that it is False after the page closes.
                Assert.True(Support.Ui(Function() Common.ComCmd.ReadJZData))
                ' Coefficients 1..12 are 1000..1011 in the stand-in; TextBox n shows entry n.
                Assert.True(Support.WaitFor(Function() page.Controls.Find("TextBox12", True)(0).Text = "1011", 20000))
                Assert.Equal("1000", Text(page, "TextBox1"))
                Assert.Equal("1005", Text(page, "TextBox6"))

                ' An edited box is not refreshed over while polls go on.
                Support.Ui(Sub() Find(Of TextBox)(page, "TextBox3").Text = "1500")
                ' The 1.5 s pause lets polls run, so a refresh would have overwritten the edited
                ' value.
                Thread.Sleep(1500)
                Assert.Equal("1500", Text(page, "TextBox3"))

                ' Queued before the click, so the answerer timer can fill the prompt that Button1
                ' opens.
                Support.Answer("1234")
                Support.Ui(Sub() Find(Of Button)(page, "Button1").PerformClick())
                Assert.True(Support.WaitFor(Function() dev.Output.Contains("write 9003 1500"), 20000))
                Dim writes = dev.Output.Split({ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries).Where(Function(l) l.StartsWith("write 90")).ToArray()
                Assert.Equal({"write 9003 1500"}, writes)
            Finally
                Support.Ui(Sub() Common.fr.Close())
                Support.Disconnect()
            End Try
            ' Checked after Finally has closed the page and the port, so the flag is expected to
            ' end False.
            Assert.False(Support.Ui(Function() Common.ComCmd.ReadJZData))
        End Using
    End Sub
End Class
