''' <summary>
''' Shows live S1 and S2 voltages, phase angles and frequency from RealTimeData. Load sets the
''' captions for the current language and starts Timer1, whose ticks rewrite the twenty value
''' labels.
''' </summary>
Public Class Frm_Power

    Private Sub Frm_Power_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Linguister()
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Rows follow JianKong from UAB1 to 频率1; the S2 row is the same index plus 20.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ' s1, s2 and units are indexed by the JianKong value itself, so they line up only while
        ' UAB1 is 0 and 频率1 is 9.
        Dim s1() As Label = {Lbl_UAB1, Lbl_UBC1, Lbl_UCA1, Lbl_UA1, Lbl_UB1, Lbl_UC1, Lbl_UA1Angle, Lbl_UB1Angle, Lbl_UC1Angle, Lbl_F1}
        Dim s2() As Label = {Lbl_UAB2, Lbl_UBC2, Lbl_UCA2, Lbl_UA2, Lbl_UB2, Lbl_UC2, Lbl_UA2Angle, Lbl_UB2Angle, Lbl_UC2Angle, Lbl_F2}
        Dim units() As String = {" V", " V", " V", " V", " V", " V", " °", " °", " °", " Hz"}
        For i As Integer = JianKong.UAB1 To JianKong.频率1
            ' Frequency has one decimal (500 is 50.0 Hz), the others none.
            Dim point As Integer = IIf(i = JianKong.频率1, 1, -1)
            s1(i).Text = GetMonitorValue(RealTimeData(i), point) & units(i)
            ' For example, the S2 line voltage UAB is read from RealTimeData(UAB1 + 20) and gets
            ' the same unit as its S1 row.
            s2(i).Text = GetMonitorValue(RealTimeData(i + 20), point) & units(i)
        Next
    End Sub

    Private Sub Linguister()
        Dim names() As String
        If SmartGen.Common.Language = SmartGen.Common._Language.简体中文 Then
            names = {"线电压 UAB", "线电压 UBC", "线电压 UCA", "相电压 UA", "相电压 UB", "相电压 UC", "相位 UA", "相位 UB", "相位 UC", "频率"}
        ElseIf SmartGen.Common.Language = SmartGen.Common._Language.繁体中文 Then
            names = {"線電壓 UAB", "線電壓 UBC", "線電壓 UCA", "相電壓 UA", "相電壓 UB", "相電壓 UC", "相位 UA", "相位 UB", "相位 UC", "頻率"}
        Else
            names = {"Line Volt. UAB", "Line Volt. UBC", "Line Volt. UCA", "Phase Volt. UA", "Phase Volt. UB", "Phase Volt. UC", "Angle UA", "Angle UB", "Angle UC", "Frequency"}
        End If
        ' Caption k names row k on both sides, so these arrays and all three name lists must stay
        ' ten long, in the value labels' order.
        Dim s1() As Label = {Label1, Label2, Label3, Label4, Label5, Label6, Label7, Label8, Label9, Label10}
        Dim s2() As Label = {Label11, Label12, Label13, Label14, Label15, Label16, Label17, Label18, Label19, Label20}
        For i As Integer = 0 To names.Length - 1
            s1(i).Text = names(i)
            s2(i).Text = names(i)
        Next
    End Sub
End Class
