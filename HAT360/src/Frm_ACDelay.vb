''' <summary>
''' Edits four AC delay settings by copying the first four entries of BigConfig_AC.ConfigList into
''' four editor controls and back. Load sets the captions for the current language, then reads the
''' values in. When the form is re-enabled, ReadValueFlag decides whether to reload from the shared
''' list or push the editors' values into it. Closing writes them back.
''' </summary>
Public Class Frm_ACDelay

    ''' <summary>
    ''' Acts only when the form becomes enabled. Disabling it does nothing, so edits stay in the
    ''' editors until the next enable or close.
    ''' </summary>
    Private Sub Frm_ACDelay_EnabledChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_ACDelay_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        WriteValue()
    End Sub

    Private Sub Frm_ACDelay_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Linguister()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try

            ' Indexes 0 to 3 map to editors 1 to 4, in the same order WriteValue uses. A list with
            ' fewer than four entries fails at that point, so later editors keep their old values.
            EditConfig_1.CValue = BigConfig_AC.ConfigList(0).IndataValue
            EditConfig_2.CValue = BigConfig_AC.ConfigList(1).IndataValue
            EditConfig_3.CValue = BigConfig_AC.ConfigList(2).IndataValue
            EditConfig_4.CValue = BigConfig_AC.ConfigList(3).IndataValue


        Catch ex As Exception
            MsgBox(ex.Message & vbCr & "Error:" & Me.Name & ".ReadValue", vbCritical)
        End Try

    End Sub

    ''' <summary>
    ''' No Try here, so an error propagates to whichever handler called it.
    ''' </summary>
    Private Sub WriteValue()
        BigConfig_AC.ConfigList(0).IndataValue = EditConfig_1.CValue
        BigConfig_AC.ConfigList(1).IndataValue = EditConfig_2.CValue
        BigConfig_AC.ConfigList(2).IndataValue = EditConfig_3.CValue
        BigConfig_AC.ConfigList(3).IndataValue = EditConfig_4.CValue
    End Sub

    Private Sub Linguister()
        ' Any language other than the two Chinese options gets the English captions.
        If SmartGen.Common.Language = SmartGen.Common._Language.简体中文 Then
            Me.GroupBox1.Text = "交流电延时"
            EditConfig_1.CName = "S1电压正常延时"
            EditConfig_2.CName = "S1电压异常延时"
            EditConfig_3.CName = "S2电压正常延时"
            EditConfig_4.CName = "S2电压异常延时"
        ElseIf SmartGen.Common.Language = SmartGen.Common._Language.繁体中文 Then
            Me.GroupBox1.Text = "交流電延時"
            EditConfig_1.CName = "S1電壓正常延時"
            EditConfig_2.CName = "S1電壓异常延時"
            EditConfig_3.CName = "S2電壓正常延時"
            EditConfig_4.CName = "S2電壓异常延時"
        Else
            Me.GroupBox1.Text = "AC Delay"
            EditConfig_1.CName = "S1 Available Delay"
            EditConfig_2.CName = "S1 UnavailableDelay"
            EditConfig_3.CName = "S2 Available Delay"
            EditConfig_4.CName = "S2 UnavailableDelay"
        End If
    End Sub
End Class
