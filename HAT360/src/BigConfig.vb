' Models a block of device parameters at consecutive addresses, each kept as a Config with an
' initial value, a last-read value (ModValue) and a value to write (IndataValue). The reads fill
' these from InData after a successful ReadWriteData call. WriteConfig sends only the entries
' whose IndataValue differs from ModValue, and after construction all three values match, so
' nothing is written until IndataValue is changed.
Imports SmartGen.Common

Public Class BigConfig
    Public Property Addr As UInteger '起始地址
    Public Property Name As String
    Public Property IfRWValue As Boolean
    Public Property ConfigList As New List(Of Config) '用来存储PC机中参数的值
    '实例化函数，需要将参数的名称、地址、内容传入
    Public Sub New(ByVal InitValue() As UShort, ByVal BigConfigAddr As UInteger, ByVal ConfigNum As Short, ByVal _Name As String)
        Addr = BigConfigAddr
        Name = _Name
        For i As Integer = 0 To ConfigNum - 1
            Dim C As New Config
            C.InitValue = InitValue(i)
            C.IndataValue = InitValue(i)
            C.ModValue = InitValue(i)
            C.Address = CUShort(Addr + i)
            Me.ConfigList.Add(C)
        Next
    End Sub

    ''' <summary>
    ''' limitLength counts only when it lies between 1 and the list size, otherwise the whole list
    ''' is read, so 60 on a 48-entry list reads all 48. Each read value goes into both IndataValue
    ''' and ModValue, which clears any pending edit.
    ''' </summary>
    Public Function ReadConfig(Optional ByVal limitLength As Integer = -1) As Boolean
        Dim ReadLength As Integer = 0 '实际需要读取的长度
        ReadLength = ConfigList.Count
        Dim _ErrString As String = ""

        If ConfigList Is Nothing Then Return False
        debugPrint(Name, False)
        If limitLength > 0 And limitLength <= ConfigList.Count Then '这种情况是，虽然该Bigconfig包含的参数有m个，但由于只显示部分参数，只是有其中一部分参数需要读取，例如Gens，有48个参数，可是控制器只实现了24个
            ReadLength = limitLength
        End If
        If ReadWriteData(ModAddr, 3, Addr, ReadLength, 0) Then
            For i As Integer = 0 To ReadLength - 1
                ConfigList(i).IndataValue = InData(i)
                ConfigList(i).ModValue = InData(i)


                _ErrString = IIf(ConfigList(i).InitValue = ConfigList(i).IndataValue, "", vbTab & "我们不一样")
                debugPrint(ConfigList(i).Address & vbTab & ConfigList(i).InitValue & vbTab & ConfigList(i).IndataValue & _ErrString, False)
            Next
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Same read as ReadConfig, but only ModValue is refreshed, so pending edits in IndataValue
    ''' survive and WriteConfig still sees them as differences.
    ''' </summary>
    Public Function ReadModValue(Optional ByVal limitLength As Integer = -1) As Boolean
        Dim ReadLength As Integer = 0 '实际需要读取的长度
        ReadLength = ConfigList.Count
        Dim _ErrString As String = ""
        If ConfigList Is Nothing Then Return False
        If limitLength > 0 And limitLength <= ConfigList.Count Then
            ReadLength = limitLength
        End If
        If ReadWriteData(ModAddr, 3, Addr, ReadLength, 0) Then
            For i As Integer = 0 To ReadLength - 1
                ConfigList(i).ModValue = InData(i)
                _ErrString = IIf(ConfigList(i).ModValue = ConfigList(i).InitValue, "", vbTab & "我们不一样")
                debugPrint(ConfigList(i).Address & vbTab & ConfigList(i).InitValue & vbTab & ConfigList(i).ModValue & _ErrString, False)
            Next
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Writes each differing entry separately, passing 6 as the second argument. The progress bar
    ''' advances from BarValue by up to AvgBar: with BarValue 40, AvgBar 20 and 8 entries, AvgPer is
    ''' 2.5, so i = 3 gives 40 + CInt(7.5) = 48 and i = 5 gives 40 + CInt(12.5) = 52, since CInt
    ''' rounds halves to even.
    ''' </summary>
    Public Function WriteConfig(ByVal BarValue As Byte, ByVal AvgBar As Byte, Optional ByVal limitLength As Integer = -1) As Boolean '写一批参数的值
        Dim WriteLength As Integer = 0
        Dim AvgPer As Double
        Dim i As Short
        WriteLength = ConfigList.Count
        If limitLength > 0 And limitLength <= ConfigList.Count Then
            WriteLength = limitLength
        End If
        ' With an empty list this division is not finite, but the loop then never runs.
        AvgPer = AvgBar / WriteLength

        For i = 0 To WriteLength - 1
            If ConfigList(i).IndataValue <> ConfigList(i).ModValue Then
                debugPrint("写入参数地址" & ConfigList(i).Address & vbTab & "新值是" & ConfigList(i).IndataValue & vbTab & "旧值是" & ConfigList(i).ModValue, False)
                ' Only in the module group, entry 3 is skipped while IFWriteContrPassword is
                ' False; the jump also bypasses the cancel check and progress update for that
                ' entry.
                If Me Is BigConfig_Module Then
                    If i = 3 And IFWriteContrPassword = False Then
                        GoTo NexttoWrite '用户不允许更改密码，跳过该写入
                    End If
                End If
                If Not CancelFlag Then
                    If Not ReadWriteData(0, 6, ConfigList(i).Address, ConfigList(i).IndataValue, 0) Then '当写不进去的时候
                        If MsgBox(Info(info_Text.写入数据失败), vbExclamation + vbRetryCancel) = MsgBoxResult.Retry Then
                            ' Next adds one back, so the same entry is written again; the jump
                            ' keeps i = -1 away from the progress bar.
                            i -= 1
                            GoTo NexttoWrite
                        Else
                            Return False
                        End If
                    End If

                Else
                    If CancelFlag Then
                        Return False
                    End If
                End If
            End If

            ' This is the only exit that clears CancelFlag; the cancel return inside the write
            ' branch leaves it set.
            If CancelFlag Then '强制跳出
                CancelFlag = False
                Return False

            End If
            Common.ProgressBar.Value = BarValue + CInt(i * AvgPer)
NexttoWrite:
        Next
        Return True
    End Function

    ''' <summary>
    ''' ModValue keeps the last read, so every reset entry whose default differs from it becomes a
    ''' write in the next WriteConfig.
    ''' </summary>
    Public Sub InitValue()
        For Each Con As Config In ConfigList
            Con.IndataValue = Con.InitValue
        Next
    End Sub

End Class
