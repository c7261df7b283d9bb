Public Class frm_Adjust

    ''' <summary>
    ''' Box n holds CompanyJZ entry n (TextBox1 = UAB1系数 .. TextBox12 = UC2系数). A box's Tag is
    ''' the value last shown from the device, so Text differing from Tag marks a user edit.
    ''' </summary>
    Private Function Boxes() As TextBox()
        Return {Nothing, TextBox1, TextBox2, TextBox3, TextBox4, TextBox5, TextBox6, TextBox7, TextBox8, TextBox9, TextBox10, TextBox11, TextBox12}
    End Function

    Private Sub frm_Adjust_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Linguister()
        ' Polling reads the CompanyJZ block into JZSJData while this is set.
        SmartGen.Common.ComCmd.ReadJZData = True
        Timer1.Enabled = True
    End Sub

    Private Sub frm_Adjust_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        SmartGen.Common.ComCmd.ReadJZData = False
    End Sub

    ''' <summary>
    ''' An edited box is left alone until the device reports the value it holds.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        Dim b() As TextBox = Boxes()
        For i As Integer = CompanyJZ.UAB1系数 To CompanyJZ.UC2系数
            Dim v As String = JZSJData(i).ToString()
            If b(i).Text = CStr(b(i).Tag) OrElse b(i).Text = v Then
                b(i).Text = v
                b(i).Tag = v
            End If
        Next
    End Sub

    ''' <summary>
    ''' Only edited boxes are sent; &amp;HFFFF marks the entries Case 9 of Main_BigCycle skips.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Dim b() As TextBox = Boxes()
        ReDim JZDataBuf(CompanyJZ.总数 - 1)
        For i As Integer = 0 To JZDataBuf.Length - 1
            JZDataBuf(i) = &HFFFF
            If i >= CompanyJZ.UAB1系数 AndAlso i <= CompanyJZ.UC2系数 Then
                If b(i).Text <> CStr(b(i).Tag) Then JZDataBuf(i) = CLng(Val(b(i).Text))
            End If
        Next
        SmartGen.Common.ComCmd.WriteJZData = CompanyJZAddr
    End Sub

    Private Sub Linguister()
        Dim names() As String = {"S1 UAB", "S1 UBC", "S1 UCA", "S2 UAB", "S2 UBC", "S2 UCA", "S1 UA", "S1 UB", "S1 UC", "S2 UA", "S2 UB", "S2 UC"}
        Dim labels() As Label = {Label1, Label2, Label3, Label4, Label5, Label6, Label7, Label8, Label9, Label10, Label11, Label12}
        Dim suffix As String
        If SmartGen.Common.Language = SmartGen.Common._Language.简体中文 Then
            Me.GroupBox1.Text = "校准系数"
            Me.Button1.Text = "写入"
            suffix = " 系数"
        ElseIf SmartGen.Common.Language = SmartGen.Common._Language.繁体中文 Then
            Me.GroupBox1.Text = "校準係數"
            Me.Button1.Text = "寫入"
            suffix = " 係數"
        Else
            Me.GroupBox1.Text = "Calibration Coefficients"
            Me.Button1.Text = "Write"
            suffix = " Coefficient"
        End If
        For i As Integer = 0 To labels.Length - 1
            labels(i).Text = names(i) & suffix
        Next
    End Sub
End Class
