''' <summary>
''' Edits the genset start and stop delays held in ConfigList(0) and ConfigList(1) of the shared
''' BigConfig_Gens through two EditConfig controls. Loading sets captions for the current language
''' and then fills the controls. Closing writes the values back, and re-enabling copies in whichever
''' direction ReadValueFlag picks.
''' </summary>
Public Class Frm_Gens
    Private Sub Frm_Gens_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    Private Sub Frm_Gens_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        WriteValue()
    End Sub
    Private Sub Frm_Gens_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Linguister()
        Call ReadValue()
    End Sub
    Private Sub ReadValue()
        Try
            '开机延时
            EditConfig_1.CValue = BigConfig_Gens.ConfigList(0).IndataValue
            '停机延时
            EditConfig_2.CValue = BigConfig_Gens.ConfigList(1).IndataValue
        Catch ex As Exception
            ' A failed read, such as ConfigList holding fewer than two entries, is shown in a
            ' message box naming this form and method.
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", MsgBoxStyle.Critical)
        End Try

    End Sub
    ''' <summary>
    ''' Nothing is caught here, so a failure reaches the calling event handler.
    ''' </summary>
    Private Sub WriteValue()
        '开机延时
        BigConfig_Gens.ConfigList(0).IndataValue = EditConfig_1.CValue
        '停机延时
        BigConfig_Gens.ConfigList(1).IndataValue = EditConfig_2.CValue
    End Sub

    Private Sub Linguister()

        '//中文
        If SmartGen.Common.Language = SmartGen.Common._Language.简体中文 Then

            GroupBox1.Text = "基本设置"
            EditConfig_1.CName = "开机延时时间"
            EditConfig_2.CName = "停机延时时间"

            '//繁体
        ElseIf SmartGen.Common.Language = SmartGen.Common._Language.繁体中文 Then

            GroupBox1.Text = "基本設置"
            EditConfig_1.CName = "開機延時時間"
            EditConfig_2.CName = "停機延時時間"

            '//英文
        Else

            ' Any language other than the two Chinese variants falls back to English.
            GroupBox1.Text = "Basic Settings"
            EditConfig_1.CName = "Genset Start Delay"
            EditConfig_2.CName = "Genset Stop Delay"
        End If

    End Sub

End Class
