' Holds the program-wide shared state and helpers for polling a monitor controller: the serial
' port and USB flags, receive buffer, CRC registers, picture buffers, language choice and debug
' switches. ReadWriteData is the exchange path. It builds an 8-byte request, signs it with
' Calc_CRC, sends it by USB report or serial port, waits on Tmr_Rxd for the reply, checks the
' reply's CRC, and unpacks its big-endian words into InData. Reads longer than one frame allows
' are split into chunks. The formatting helpers turn raw UInt16 readings into display strings,
' using Cint16 for the signed view and the sentinels &H7FFF and &H7FFE.
Option Explicit On
Imports System.Drawing

Public Class Common
    ''' <summary>
    ''' Selects which string array GetLanString and GetDisplayStr index into; any value other than
    ''' the two Chinese choices falls through to the third array.
    ''' </summary>
    Public Shared Language As _Language = _Language.简体中文
    Public Shared ModName, MonitorName, PortName As String
    Public Shared MonitorVerson As UInt16, StartUpdate, ReadOrNot As Boolean
    Public Shared _BaudRate As Integer = 9600, _StopBits As Integer = 0
    '绘制边框
    Public Shared Frm_MDI As Form
    Public Shared TopLable As Label
    '主窗体
    '操作窗体

    Public Shared fr As New Form
    Public Shared frmMain As New Form
    '进度条
    Public Shared ProgressBar As ToolStripProgressBar, CancelFlag As Boolean = False
    Public Shared ModAddr As Byte
    Public Shared BtnCancel As Button
    Public Shared CommOk As Boolean = False
    Public Const picWidth = 132
    Public Const picHeight = 64
    ''' <summary>
    ''' Sized as 8 rows by 132 columns of bytes, which is picHeight\8 by picWidth.
    ''' </summary>
    Public Shared PicData(7, 131) As Byte
    Public Const picWidth4300 = 480
    Public Const picHeight4300 = 272
    ''' <summary>
    ''' One UInt16 per pixel, indexed row then column, matching picHeight4300 by picWidth4300;
    ''' PicData4300PIC has the same shape.
    ''' </summary>
    Public Shared PicData4300(271, 479) As UInt16
    Public Shared PicData4300PIC(271, 479) As UInt16
    '报警窗口
    Public Shared warnFrm As Form
    Public Shared warnFrmShow As Boolean = False
    Public Shared userPagePic As Bitmap
    '曲线选择窗口
    Public Shared FrmSelectCurve As Form
    Public Shared selectCurve As CurveInfo

    Public Shared AlarmType As _AlarmType = _AlarmType.无报警

    Public Shared ComCmd As Cmd
    Public Shared WriteZKFlag As Boolean
    Public Shared MaintenanceCount As UInt16
    Public Shared ComStyle As _ComType
    ''' <summary>
    ''' ComData_Err starts True and is rewritten at the end of every ReadWriteData call, so it
    ''' reflects only the most recent exchange.
    ''' </summary>
    Public Shared Tmr_Rxd_Flag, Com_Hold, Com_Err, Com_Refresh As Boolean, ComData_Err As Boolean = True
    Public Shared COM As New System.IO.Ports.SerialPort
    ''' <summary>
    ''' CRCL and CRCH are the running CRC register shared by Calc_CRC and ShiftR; callers must set
    ''' both to &amp;HFF before each new frame.
    ''' </summary>
    Public Shared CRCL, CRCH As Byte, USB_Com As Boolean
    ''' <summary>
    ''' Rolling tag in 1..255 that ReadWriteData puts in the address byte of each USB request.
    ''' </summary>
    Public Shared YzCode As Byte
    ''' <summary>
    ''' Receive buffer of 16-bit words; ReadWriteData grows it chunk by chunk, so its length after a
    ''' read is the total word count.
    ''' </summary>
    Public Shared InData() As UInt16
    Public Shared ReadContrName As Boolean = False
    ''' <summary>
    ''' These two are instance fields, unlike their neighbours, so each Common instance has its own
    ''' copy.
    ''' </summary>
    Public ContrMonitorName, ContrVer As String
    Public Shared ContrMonitorSofVersion, ContrMonitorSofVersionDate, ContrMonitorHardVersion As String
    Public Shared debugFlag As Boolean = True
    Public Shared debugLogFile As Boolean = True
    Public Shared debugException As Boolean = True

    Public Enum _AlarmType
        停机报警
        警告报警
        公共散热停机报警
        公共故障怠速报警
        指示
        无报警
    End Enum
    Public Enum _Language '语言选择
        简体中文
        英文
        繁体中文
    End Enum
    Public Enum CurveType
        温度
        压力
        液位
    End Enum

    Public Enum _ComType '通讯方式
        COM
        USB
        TCP_IP
    End Enum
    Public Structure ContrType
        Public Const HEM4100 As String = "HEM4100"
        Public Const HEM4300 As String = "HEM4300"
        Public Const HEM4000 As String = "HEM4000"
        Public InitType As String
    End Structure
    Public Structure CurveInfo
        Public CurveTypeNode As System.Xml.XmlNode
        Public CurveNode As Xml.XmlNode
        Public CurveNameNode As Xml.XmlNode
        Public CurvePointNode As Xml.XmlNode
        Public CurveType As CurveType
        Public PointXY() As Point
    End Structure
    Public Structure Cmd
        Public RConfig As Boolean
        Public WConfig As Boolean '写下载的配置文件
        Public RemoteControl As Byte '远控开关
        Public RData As Byte '触摸命令
        Public RModeConfig As Boolean
        Public RLCDDisPlay As Boolean
        Public ClrEventLog As Boolean
        Public ReadEventLog As Boolean
        Public ReadJZData As Boolean
        Public WriteJZData As UInt32
        Public ReadMonitorData As Boolean
        Public WritePicture As Boolean
        Public WritePicturePIC As Boolean
        Public WriteClearFlash As Boolean
        Public WriteChars As Boolean
        Public WriteLangString As Boolean
        Public ReadUcode As Boolean
        Public isOpen As Boolean
        Public OnCommunicationSet As Boolean
    End Structure

    ''' <summary>
    ''' These overridable members have empty bodies, so on a plain Common the subs do nothing and
    ''' the Boolean functions return False.
    ''' </summary>
    Public Overridable Sub LoadTree(ByRef TV As TreeView)
    End Sub
    Public Overridable Sub TreeViewEvents(ByVal e As TreeViewEventArgs)
    End Sub
    Public Overridable Sub Main_Cycle()
    End Sub
    Public Overridable Function SaveFile(ByVal FileName As String) As Boolean
    End Function
    Public Overridable Function LoadFile(ByVal FileName As String) As Boolean
    End Function
    Public Overridable Function ConvertConfigFile(ByVal Filename As String, ByVal tempStr As String) As Boolean
    End Function

    ''' <summary>
    ''' An Index of 1 with a non-empty UserString returns UserString whatever the language. An index
    ''' past the chosen array's end throws, and the catch turns that into "******".
    ''' </summary>
    Public Shared Function GetLanString(ByVal Index As UInt16, ByVal Str_C As String(), ByVal Str_TW As String(), ByVal Str_E As String(), Optional ByVal UserString As String = "") As String
        Try
            If Index = 1 And UserString <> "" Then
                GetLanString = UserString
            ElseIf Language = _Language.简体中文 Then
                GetLanString = Str_C(Index)
            ElseIf Language = _Language.繁体中文 Then
                GetLanString = Str_TW(Index)
            Else
                GetLanString = Str_E(Index)
            End If
        Catch ex As Exception
            GetLanString = "******"
        End Try
    End Function

    ''' <summary>
    ''' Folds one byte into CRCL/CRCH, one bit per pass, using the reflected 0xA001 polynomial with
    ''' a 0xFFFF start: the Modbus CRC-16, sent low byte first.
    ''' </summary>
    Public Shared Sub Calc_CRC(ByVal Va As Byte)
        Dim I As Integer
        CRCL = (CRCL Xor Va)
        For I = 0 To 7
            If ((CRCL And 1) = 1) Then
                Call ShiftR(CRCH, CRCL)
                CRCH = CRCH Xor &HA0
                CRCL = CRCL Xor &H1
            Else
                Call ShiftR(CRCH, CRCL)
            End If
        Next I
    End Sub
    ''' <summary>
    ''' Shifts the 16-bit value VH:VL right by one bit, carrying bit 0 of VH into bit 7 of VL.
    ''' </summary>
    Public Shared Sub ShiftR(ByRef VH As Byte, ByRef VL As Byte)
        VL = VL \ 2
        If ((VH And 1) = 1) Then
            VL = VL Or &H80
        End If
        VH = VH \ 2
    End Sub
    ''' <summary>
    ''' &amp;H7FFF gives "++++" and &amp;H7FFE gives "####". Any other value is read as signed, so
    ''' &amp;HFFF6 with Point 1 becomes -10/10, shown as "-1.0"; a Point other than 1 or 2 shows the
    ''' plain integer.
    ''' </summary>
    Public Shared Function GetMonitorValue(ByVal monitorValue As UInt16, Optional ByVal Point As Integer = -1) As String
        If monitorValue = &H7FFF Then
            GetMonitorValue = "++++"
        ElseIf monitorValue = &H7FFE Then
            GetMonitorValue = "####"
        Else
            If Point = 1 Then
                GetMonitorValue = Format(Cint16(monitorValue) / 10, "0.0")
            ElseIf Point = 2 Then
                GetMonitorValue = Format(Cint16(monitorValue) / 100, "0.00")
            Else
                GetMonitorValue = Cint16(monitorValue)
            End If
        End If
    End Function
    ''' <summary>
    ''' With Flag 1 only Celsius is returned. Otherwise Fahrenheit is appended unless the value is a
    ''' sentinel, in which case the sentinel text is repeated for both units.
    ''' </summary>
    Public Shared Function GetTempValue(ByVal TempValue As UInt16, Optional ByVal Flag As Byte = 0) As String
        If Flag = 1 Then
            Return GetMonitorValue(TempValue, -1) & " °C"
        ElseIf GetMonitorValue(TempValue, -1) = "++++" Or GetMonitorValue(TempValue, -1) = "####" Then
            Return GetMonitorValue(TempValue, -1) & "°C , " & GetMonitorValue(TempValue, -1) & "°F"
        Else
            ' Example: raw 250 gives 32 + 250*1.8 = 482, so "250°C , 482°F"; the "###" format
            ' drops any fraction.
            Return GetMonitorValue(TempValue, -1) & "°C , " & Format(32 + Cint16(TempValue) * 1.8, "###") & "°F"
        End If
    End Function

    ''' <summary>
    ''' Follows the same Flag and sentinel rules as GetTempValue, with kPa as the base unit.
    ''' </summary>
    Public Shared Function GetPressValue(ByVal PressValue As UInt16, Optional ByVal Flag As Byte = 0) As String
        If Flag = 1 Then
            Return GetMonitorValue(PressValue, -1) & " kPa"
        ElseIf GetMonitorValue(PressValue, -1) = "++++" Or GetMonitorValue(PressValue, -1) = "####" Then
            Return GetMonitorValue(PressValue, -1) & "kPa , " & GetMonitorValue(PressValue, -1) & " bar , " & GetMonitorValue(PressValue, -1) & " psi"
        Else
            ' Example: raw 250 gives 250/100 = "2.50" bar and 250*0.145 = "36.25" psi.
            Return GetMonitorValue(PressValue, -1) & "kPa , " & Format(Cint16(PressValue) / 100, "0.00") & " bar , " & Format(Cint16(PressValue) * 0.145, "0.00") & " psi"
        End If
    End Function
    Public Shared Function GetLevelValue(ByVal LevelValue As UInt16) As String
        Return GetMonitorValue(LevelValue, -1) & " %"
    End Function
    ''' <summary>
    ''' Reinterprets the 16 bits as two's complement: &amp;HFFFF becomes -1 and &amp;H8000 becomes
    ''' -32768.
    ''' </summary>
    Public Shared Function Cint16(ByVal Data As UInt16) As Int16 '转换时要确认是否等于+32767或者-32767，只是作为有符号解析
        If Data >= &H8000 Then
            Cint16 = Data - &H10000
        Else
            Cint16 = Data
        End If
    End Function
    ''' <summary>
    ''' Inverse of Cint16: -1 becomes 65535 and non-negative values pass through.
    ''' </summary>
    Public Shared Function Cuint16(ByVal Data As Int16) As UInt16
        If Data < 0 Then
            Cuint16 = &H10000 + Data
        Else
            Cuint16 = Data
        End If
    End Function
    ''' <summary>
    ''' The same two's-complement reinterpretation as Cint32's 16-bit sibling, at 32 bits:
    ''' &amp;HFFFFFFFF becomes -1.
    ''' </summary>
    Public Shared Function Cint32(ByVal Data As UInt32) As Int32
        If Data >= &H80000000L Then
            Cint32 = Data - &H100000000
        Else
            Cint32 = Data
        End If

    End Function
    ''' <summary>
    ''' Joins a high and a low register into one 32-bit value. H16 &amp;H7FFF with L16 &amp;HFFFF
    ''' gives "++++", and with L16 &amp;HFFFE gives "####".
    ''' </summary>
    Public Shared Function CU16toInt32(ByVal H16 As UInt16, ByVal L16 As UInt16) As String
        If ((CInt(H16) << 16) + L16) = &H7FFFFFFF Then
            Return "++++"
        ElseIf ((CInt(H16) << 16) + L16) = &H7FFFFFFE Then
            Return "####"
        End If
        Return (CInt(H16) << 16) + L16
    End Function

    ''' <summary>
    ''' Tests bit d1 of D; for D = 5 (binary 101), d1 = 2 gives True and d1 = 1 gives False.
    ''' </summary>
    Public Shared Function BitByteN(ByVal D As UInt16, ByVal d1 As UInt16) As Boolean
        Return IIf(((D >> d1) And 1) = 1, True, False)
    End Function

    ''' <summary>
    ''' On the normal path, logFile is only set when debugLogFile is on, and text is appended only
    ''' if Log.txt already exists; this routine never creates it.
    ''' </summary>
    Public Shared Sub debugPrint(ByVal msg As String, Optional ByVal exceptionFlag As Boolean = False)
        Dim exFile As String
        Dim logFile As String = ""
        exFile = ""
        If exceptionFlag Or debugLogFile Then logFile = My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData & "\Log.txt"
        If exceptionFlag And debugException Then
            Debug.Print(msg)
            Try
                If FileLen(exFile) > 524288 Then
                    FileCopy(exFile, exFile & Format(Now, "yyyyMMddHHmmss") & ".txt")
                    System.IO.File.Create(exFile).Close()
                End If
                System.IO.File.AppendAllText(exFile, msg & vbCrLf)
                If System.IO.File.Exists(logFile) Then
                    If FileLen(logFile) > 524288 Then
                        FileCopy(logFile, logFile & Format(Now, "yyyyMMddHHmmss") & ".txt")
                        System.IO.File.Create(logFile).Close()
                    End If
                    System.IO.File.AppendAllText(logFile, msg & vbCrLf)
                End If
            Catch ex As Exception
            End Try
        Else
            Try
                ' debugFlag off suppresses both the debug output and the file write on this path.
                If Not debugFlag Then
                    Return
                End If
                Debug.Print(msg)
                If Not debugLogFile Then
                    Return
                End If
            Catch ex As Exception
            End Try
            Try
                If System.IO.File.Exists(logFile) Then
                    ' Rotation: past 512 KiB the file is copied to a name with a timestamp suffix
                    ' and then truncated, so appends restart from empty.
                    If FileLen(logFile) > 524288 Then
                        FileCopy(logFile, logFile & Format(Now, "yyyyMMddHHmmss") & ".txt")
                        System.IO.File.Create(logFile).Close()
                    End If
                    System.IO.File.AppendAllText(logFile, msg & vbCrLf)
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Unlike debugPrint, this creates LogConnection.txt when it is absent, never rotates it, and
    ''' ignores exceptionFlag.
    ''' </summary>
    Public Shared Sub debugConnectionPrint(ByVal msg As String, Optional ByVal exceptionFlag As Boolean = False)
        Dim logFile As String = ""
        logFile = My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData & "\LogConnection.txt"
        Debug.Print(msg)
        Try
            If Not System.IO.File.Exists(logFile) Then
                System.IO.File.Create(logFile).Close()
            End If
            System.IO.File.AppendAllText(logFile, msg & vbCrLf)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Only Str_C's length is checked, so the other two arrays must be at least as long. The result
    ''' is typed Object even though only strings are returned.
    ''' </summary>
    Public Shared Function GetDisplayStr(ByVal Str_C As String(), ByVal Str_TW As String(), ByVal Str_E As String(), ByVal Index As Integer) As Object
        If Index > Str_C.Length - 1 Then
            Return "******"
        ElseIf Language = _Language.简体中文 Then
            Return Str_C(Index)
        ElseIf Language = _Language.繁体中文 Then
            Return Str_TW(Index)
        Else
            Return Str_E(Index)
        End If
    End Function

    ''' <summary>
    ''' The parameters shadow the shared fields of the same names, which is why the assignments are
    ''' qualified with Common. Any code other than 4100 or 4300 is recorded as HEM4000.
    ''' </summary>
    Public Shared Sub getModTypeAndVersion(ByVal MonitorName As UInt16, ByVal MonitorVerson As UInt16)
        If MonitorName = 4100 Then
            Common.MonitorName = "HEM4100"
            Common.MonitorVerson = MonitorVerson
        ElseIf MonitorName = 4300 Then
            Common.MonitorName = "HEM4300"
            Common.MonitorVerson = MonitorVerson
        Else
            Common.MonitorName = "HEM4000"
            Common.MonitorVerson = MonitorVerson
        End If
    End Sub

    Public Shared WithEvents Tmr_Rxd As New Timers.Timer
    ''' <summary>
    ''' System.Timers.Timer raises Elapsed on a pool thread, so this handler only sets a flag.
    ''' ReadWriteData's wait loop polls that flag on the UI thread.
    ''' </summary>
    Public Shared Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Elapsed
        Tmr_Rxd_Flag = True : Tmr_Rxd.Enabled = False
    End Sub

    ''' <summary>
    ''' Sends one request per chunk and validates the reply. Returns True only when the last chunk's
    ''' reply passed its CRC check, leaving the data in InData from index 0.
    ''' </summary>
    Public Shared Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As Integer, ByVal DataLeng As UInt16, Optional ByVal ByteNum As UInt16 = 0) As Boolean
        debugPrint("#############880 波特率" & COM.BaudRate & "停止位" & COM.StopBits)
        debugPrint(Format(Now, "yyyy-MM-dd HH:mm:ss.fff") & "ReadWriteData功能码" & FunNum & "起始地址" & vbTab & StartAddr & "长度" & DataLeng)
        Dim i As UInt16, Txd() As Byte, c As UInt16, w As UInt16, YqLen As UInt16
        Dim DI As Byte, J As Int16, Flg As Boolean
        Dim LTemp As UInt16
        ' c is the word offset of the current chunk, w the number of data bytes in the reply, DI
        ' the reply offset of the first data byte, and J the remaining attempts. J is set only
        ' once, so the three attempts are shared across all chunks.
        c = 0 : w = 0 : J = 3 : DI = 3
        ' Any runtime error jumps to L1, and the result is whatever Flg held at that moment.
        On Error GoTo L1
        Com_Hold = True
        Do
            ' Over USB the frame's address byte carries YzCode instead of Addr. The counter wraps
            ' 255 to 1, never producing 0.
            If USB_Com Then
                YqLen = 93
                If YzCode = 255 Then
                    YzCode = 0
                End If
                YzCode += 1
                Addr = YzCode
            Else
                YqLen = 120
            End If
            ' Only function 3 is split into chunks: 93 words per request over USB and 120 over
            ' serial.
            If DataLeng > YqLen And FunNum = 3 Then
                LTemp = YqLen
            Else
                LTemp = DataLeng
            End If
            Do
                Flg = False
                If Com_Err Then GoTo L1
                ' When the caller gives no ByteNum, the expected reply length is derived from the
                ' function code, with 5 bytes for address, function, count and CRC.
                If ByteNum = 0 Then
                    If FunNum = 1 Then
                        If LTemp <= 8 Then
                            ByteNum = 6
                        ElseIf LTemp > 8 And LTemp <= 16 Then
                            ByteNum = 7
                        Else
                            ' Coil reads pack 8 bits per byte, so 20 coils give 20\8 + 1 + 5 = 8
                            ' bytes with w = 3.
                            ByteNum = LTemp \ 8 + IIf(LTemp Mod 8 > 0, 1, 0) + 5
                        End If
                        w = ByteNum - 5 : DI = 3
                    ElseIf FunNum = 3 Or FunNum = 4 Then
                        ' Register reads return 2 bytes per word: 10 words give 25 bytes, with w =
                        ' 20 and data starting at byte 3.
                        ByteNum = LTemp * 2 + 5
                        w = ByteNum - 5 : DI = 3
                    ElseIf FunNum = 5 Then
                        ByteNum = 8
                        w = ByteNum - 6 : DI = 4
                    ElseIf FunNum = 6 Then
                        ByteNum = 8
                        w = ByteNum - 6 : DI = 4
                    End If
                Else
                    ' With a caller-supplied length, function 12 is taken to have a 2-byte header;
                    ' all other functions use the usual 3-byte header.
                    If FunNum = 12 Then
                        w = ByteNum - 4 : DI = 2
                    Else
                        w = ByteNum - 5 : DI = 3
                    End If
                End If
                ' The request is always 8 bytes: address, function, start register (big-endian,
                ' offset by c), count, then CRC low and high.
                ReDim Txd(0 To 7)
                Txd(0) = Addr : Txd(1) = FunNum
                Txd(2) = ((StartAddr + c) >> 8) : Txd(3) = (StartAddr + c) And &HFF
                Txd(4) = LTemp >> 8 : Txd(5) = LTemp And &HFF
                CRCH = &HFF : CRCL = &HFF
                Calc_CRC(Txd(0)) : Calc_CRC(Txd(1)) : Calc_CRC(Txd(2)) : Calc_CRC(Txd(3)) : Calc_CRC(Txd(4)) : Calc_CRC(Txd(5))
                Txd(6) = CRCL : Txd(7) = CRCH
                If USB_Com Then
                    ' A zero result from WriteReport is retried once after 5 ms, then handled as a
                    ' failure.
                    If USB_HID_HEM.WriteReport(Txd) = 0 Then
                        Threading.Thread.Sleep(5)
                        If USB_HID_HEM.WriteReport(Txd) = 0 Then GoTo L1
                    End If
                Else
                    COM.WriteTimeout = 1000
                    COM.ReadTimeout = 2000
                    COM.DiscardOutBuffer()
                    COM.DiscardInBuffer()
                    COM.Write(Txd, 0, 8) '发送读命令
                End If
                ' Function codes with no length rule send the request and return False without
                ' waiting for a reply.
                If ByteNum = 0 Then Return Flg
                ReDim Txd(0 To ByteNum - 1)
                '进入等待接收处理中`,在调试的时候发现会偶尔出现串口占线，仅出现一次。
                Tmr_Rxd_Flag = False
                ' Each attempt waits up to 2000 ms. Serial mode leaves the loop only when exactly
                ' ByteNum bytes are buffered; otherwise Txd stays zeroed and the CRC check below
                ' fails.
                Tmr_Rxd.Interval = 2000 : Tmr_Rxd.Enabled = True
                If USB_Com Then
                    Do While Not Tmr_Rxd_Flag
                        If USB_HID_HEM.ReadReport(Txd) Then Exit Do
                        System.Windows.Forms.Application.DoEvents()
                    Loop
                    Tmr_Rxd.Enabled = False
                Else
                    Do While Not Tmr_Rxd_Flag
                        If COM.BytesToRead = ByteNum Then Exit Do
                        System.Windows.Forms.Application.DoEvents()
                    Loop
                    Tmr_Rxd.Enabled = False
                    If COM.BytesToRead = ByteNum Then
                        COM.Read(Txd, 0, ByteNum)
                    End If
                End If
                ' The CRC covers every byte except the last two, which must match CRCL then CRCH.
                CRCH = &HFF : CRCL = &HFF
                For i = 0 To ByteNum - 3
                    Calc_CRC(Txd(i)) : System.Windows.Forms.Application.DoEvents() '得到本次接收的校验值
                Next
                ' Grows InData to hold this chunk after index c, one word per two bytes and one
                ' for an odd last byte; Preserve keeps earlier chunks.
                ReDim Preserve InData((w + 1) \ 2 - 1 + c)
                If Txd(ByteNum - 2) = CRCL And Txd(ByteNum - 1) = CRCH Then
                    ' Each pair of reply bytes forms one big-endian word at InData(c + i/2).
                    For i = 0 To w - 1 Step 2
                        InData(i / 2 + c) = Txd(i + DI)
                        InData(i / 2 + c) = (InData(i / 2 + c) << 8) + Txd(i + DI + 1)
                    Next
                    Flg = True
                End If
                ' A bad reply is retried by repeating the inner Do; once J reaches zero the
                ' routine gives up.
                If Not Flg Then
                    J -= 1
                    If J > 0 Then Continue Do
                    GoTo L1
                Else
                    Exit Do
                End If
            Loop
            ' Example: a serial read of 200 words sends 120 words at c = 0, then 80 words at c =
            ' 120, so InData ends at index 199.
            If DataLeng > YqLen And FunNum <> 1 And FunNum <> 5 And FunNum <> 6 Then
                c += YqLen : DataLeng -= YqLen : ByteNum = 0
            Else
                Exit Do
            End If
        Loop
' Shared exit for success, retry exhaustion and runtime errors. It publishes ComData_Err and
' clears Com_Hold.
L1:
        If Not Flg Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
        ReadWriteData = Flg
    End Function

End Class
