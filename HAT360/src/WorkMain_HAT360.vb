' Drives all communication with the controller module as a step machine that the caller invokes
' again and again. Each call advances the shared WorkNum by one and runs the matching step of
' Main_BigCycle. The normal path loops on a polling step. That step reads bit data, live values
' and optional extra blocks into module-level arrays, then routes to one command step when a
' ComCmd flag asks for it. Command steps cover module info, remote control, reading or writing the
' BigConfig_* blocks, event logs and step data; each checks its own flag, runs once and clears it.
' A failed exchange sets WorkNum to 0, so the next call lands on the reset step;
' RestoreInitPassword runs after a full configuration read.
Imports SmartGen
Imports System.IO.Ports
Imports SmartGen.Common
Module WorkMain_HAT360
    ''' <summary>
    ''' 主任务循环：完成与模块的通讯
    ''' </summary>
    Public Sub Main_BigCycle()
        Dim i As Integer

        WorkNum += 1

        ' The increment has already happened, so forcing 9 runs case 9 on this very call, ahead of
        ' whatever step was due. Every path through case 9 sets WriteJZData back to 0, so the jump
        ' happens once per request.
        If SmartGen.Common.ComCmd.WriteJZData > 0 Then   '在记步阶段换页
            WorkNum = 9
        End If

        ' Port settings are copied from the shared _BaudRate and _StopBits values before any
        ' exchange in this call, so a change made elsewhere applies to every exchange from this
        ' pass on.
        If SmartGen.Common.COM.BaudRate <> SmartGen.Common._BaudRate Then
            SmartGen.Common.COM.BaudRate = SmartGen.Common._BaudRate
            SmartGen.Common.debugPrint("切换了_BaudRate @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@", False)
        End If


        If SmartGen.Common.COM.StopBits <> SmartGen.Common._StopBits Then
            SmartGen.Common.COM.StopBits = SmartGen.Common._StopBits
            SmartGen.Common.debugPrint("切换了_StopBit @@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@", False)
        End If

        Select Case WorkNum
            ' Reset step: runs only when the call began with WorkNum at 0, which failed exchanges
            ' set. It drops every pending command, so a request queued when communication failed
            ' is lost. It sets RModeConfig so that the first polling pass afterwards routes to
            ' case 3 and reads module info again.
            Case 1
                SmartGen.Common.ComCmd.RConfig = False
                SmartGen.Common.ComCmd.WConfig = False
                SmartGen.Common.ComCmd.WriteClearFlash = False
                SmartGen.Common.ComCmd.WriteChars = False
                SmartGen.Common.ComCmd.RLCDDisPlay = True
                SmartGen.Common.ComCmd.RModeConfig = True
                SmartGen.Common.ComCmd.WriteJZData = 0
                SmartGen.Common.ComCmd.RemoteControl = 0
                SmartGen.Common.ComCmd.ReadEventLog = False
                SmartGen.Common.ComCmd.ClrEventLog = False
                SmartGen.Common.ComCmd.WriteLangString = False

                SmartGen.Common.AlarmType = SmartGen.Common._AlarmType.无报警
                SmartGen.Common.ProgressBar.Visible = False
                SmartGen.Common.ProgressBar.Value = 0
                ' Com_Refresh is raised only when no communication error is flagged.
                If SmartGen.Common.Com_Err = False Then
                    SmartGen.Common.Com_Refresh = True
                End If

            ' Polling step: reads JianKongBitData.总数 registers from address 500 into BitData, then
            ' JianKong.总数 registers at JianKongAddr into RealTimeData. Both copies come from
            ' InData, which each ReadWriteData call refills, so each copy must finish before the
            ' next request.
            Case 2
                If ReadWriteData(ModAddr, 3, 500, JianKongBitData.总数, 0) = False Then
                    WorkNum = 0
                    Exit Sub
                End If
                For i = 0 To JianKongBitData.总数 - 1
                    BitData(i) = InData(i)
                Next

                '读取实时数据
                If ReadWriteData(ModAddr, 3, Mod_Enum_HAT360.JianKongAddr, JianKong.总数, 0) = False Then
                    WorkNum = 0
                    Exit Sub
                End If
                For i = 0 To JianKong.总数 - 1
                    RealTimeData(i) = InData(i)
                Next

                '报警类型
                If SmartGen.Common.BitByteN(BitData(0), 1) Then
                    SmartGen.Common.AlarmType = SmartGen.Common._AlarmType.停机报警
                ElseIf SmartGen.Common.BitByteN(BitData(0), 2) Then
                    SmartGen.Common.AlarmType = SmartGen.Common._AlarmType.警告报警
                Else
                    SmartGen.Common.AlarmType = SmartGen.Common._AlarmType.无报警
                End If

                '读取记步数据
                If SmartGen.Common.ComCmd.ReadJZData = True Then
                    If ReadWriteData(ModAddr, 3, Mod_Enum_HAT360.CompanyJZAddr, CompanyJZ.总数, 0) = False Then
                        WorkNum = 0
                        Exit Sub
                    End If
                    For i = 0 To CompanyJZ.总数 - 1
                        JZSJData(i) = InData(i)
                    Next
                End If

                If SmartGen.Common.ComCmd.ReadMonitorData = True Then
                    ' Monitor blocks are read on one pass in six: with the counter at 0, five
                    ' passes raise it to 5, and the sixth resets it and reads the five BigConfig_*
                    ' value sets in order. Any failure sends the machine back to the reset step.
                    If ReadModdataCount <= 4 Then
                        ReadModdataCount += 1
                    Else
                        ReadModdataCount = 0
                        If BigConfig_AC.ReadModValue() = False Then
                            WorkNum = 0
                            Exit Sub
                        End If

                        If BigConfig_Switch.ReadModValue() = False Then
                            WorkNum = 0
                            Exit Sub
                        End If

                        If BigConfig_Input.ReadModValue() = False Then
                            WorkNum = 0
                            Exit Sub
                        End If

                        If BigConfig_Output.ReadModValue() = False Then
                            WorkNum = 0
                            Exit Sub
                        End If

                        If BigConfig_Module.ReadModValue() = False Then
                            WorkNum = 0
                            Exit Sub
                        End If
                    End If

                End If

                ' While OnCommunicationSet is set, BigConfig_Module values are also read on every
                ' polling pass, regardless of the six-pass counter.
                If SmartGen.Common.ComCmd.OnCommunicationSet = True Then
                    If BigConfig_Module.ReadModValue() = False Then
                        WorkNum = 0
                        Exit Sub
                    End If
                End If


                ' Routing: the first set flag in this order wins, and WorkNum is set one below the
                ' target case, e.g. RConfig sets 4 so that the next call runs case 5. Flags
                ' further down stay set and are handled as the machine walks through the following
                ' cases.
                If SmartGen.Common.ComCmd.RModeConfig = True Then
                    WorkNum = 2
                    Exit Sub
                End If

                If SmartGen.Common.ComCmd.RemoteControl <> 0 Then
                    WorkNum = 3
                    Exit Sub
                End If

                If SmartGen.Common.ComCmd.RConfig = True Then '判断是否有读配置命令
                    WorkNum = 4
                    Exit Sub
                End If

                If SmartGen.Common.ComCmd.WConfig = True Then '写配置
                    WorkNum = 5
                    Exit Sub
                End If

                If SmartGen.Common.ComCmd.ReadEventLog = True Then
                    WorkNum = 6
                    Exit Sub
                End If

                If SmartGen.Common.ComCmd.ClrEventLog = True Then
                    WorkNum = 7
                    Exit Sub
                End If

                If SmartGen.Common.ComCmd.WriteJZData = &HFFFFFFFFFFFFFFFFUL Then
                    WorkNum = 8
                    Exit Sub
                End If

                ' With no command pending, WorkNum 1 makes the next call poll again, so case 2
                ' repeats until a flag is set.
                WorkNum = 1
                Exit Sub

            Case 3
                ' Each command step exits without changing WorkNum when its flag is clear, so the
                ' next call simply moves on to the next case; after case 9, the Case Else branch
                ' returns to polling.
                If SmartGen.Common.ComCmd.RModeConfig = False Then
                    Exit Sub
                End If
                ' The flag is cleared before the read, so a failure does not retry here; the reset
                ' step that the failure leads to sets RModeConfig again.
                SmartGen.Common.ComCmd.RModeConfig = False
                If ReadWriteData(ModAddr, 3, Addr_ModuleInfo, ModuleInfo.总数, 0) = False Then
                    WorkNum = 0
                    Exit Sub
                End If
                ' Version strings join raw register values: software version 2 with revision 5
                ' gives "2.5". The date parts are joined with "-" and no zero padding, so a month
                ' of 3 stays "3".
                SmartGen.Common.ContrMonitorSofVersion = InData(ModuleInfo.软件版本) & "." & InData(ModuleInfo.软件修订版本)
                SmartGen.Common.ContrMonitorSofVersionDate = InData(ModuleInfo.软件发布年) & "-" & InData(ModuleInfo.软件发布月) & "-" & InData(ModuleInfo.软件发布日)
                SmartGen.Common.ContrMonitorHardVersion = InData(ModuleInfo.硬件版本) & "." & InData(ModuleInfo.硬件修订版本)

            Case 4
                If SmartGen.Common.ComCmd.RemoteControl = 0 Then
                    Exit Sub
                End If
                ' RemoteControl is a 1-based index into the block starting at Addr_05Info, so a
                ' value of 3 targets Addr_05Info + 2. While RemoteContorlFlag is 0 the value
                ' argument is Nothing, otherwise 65280. The flag becomes 1 after any successful
                ' send, so later commands pass 65280.
                If RemoteContorlFlag = 0 Then
                    If ReadWriteData(ModAddr, 5, Addr_05Info + SmartGen.Common.ComCmd.RemoteControl - 1, Nothing, 0) = False Then
                        WorkNum = 0
                        Exit Sub
                    End If
                Else
                    If ReadWriteData(ModAddr, 5, Addr_05Info + SmartGen.Common.ComCmd.RemoteControl - 1, 65280, 0) = False Then
                        WorkNum = 0
                        Exit Sub
                    End If
                End If
                RemoteContorlFlag = 1
                ' RemoteControl is cleared only after a successful write. A failed write is
                ' dropped by the reset step, not retried.
                SmartGen.Common.ComCmd.RemoteControl = 0
                Exit Sub

            Case 5     '读取参数
                If SmartGen.Common.ComCmd.RConfig = False Then
                    Exit Sub
                End If
                ' While Com_Hold is set, the step exits with RConfig still True, so the read is
                ' tried again when polling next routes here.
                If SmartGen.Common.Com_Hold Then
                    Exit Sub
                End If
                ' Blocks are read in the fixed order AC, Switch, Gens, Input, Output, Module, with
                ' the bar stepping 20, 40, 50, 60, 70, 80. The first failure clears RConfig, hides
                ' the bar, shows the read-failed message and sends the machine to the reset step.
                SmartGen.Common.ProgressBar.Value = 20
                If BigConfig_AC.ReadConfig() = False Then
                    WorkNum = 0
                    SmartGen.Common.ComCmd.RConfig = False
                    SmartGen.Common.ProgressBar.Visible = False
                    MsgBox(Common_HAT360.Info(ParaSet_HAT360.info_Text.读取数据失败), MsgBoxStyle.Information, Common_HAT360.Info(ParaSet_HAT360.info_Text.提示))
                    Exit Sub
                End If

                SmartGen.Common.ProgressBar.Value = 40
                If BigConfig_Switch.ReadConfig() = False Then
                    WorkNum = 0
                    SmartGen.Common.ComCmd.RConfig = False
                    SmartGen.Common.ProgressBar.Visible = False
                    MsgBox(Common_HAT360.Info(ParaSet_HAT360.info_Text.读取数据失败), MsgBoxStyle.Information, Common_HAT360.Info(ParaSet_HAT360.info_Text.提示))
                    Exit Sub
                End If

                SmartGen.Common.ProgressBar.Value = 50
                If BigConfig_Gens.ReadConfig() = False Then
                    WorkNum = 0
                    SmartGen.Common.ComCmd.RConfig = False
                    SmartGen.Common.ProgressBar.Visible = False
                    MsgBox(Common_HAT360.Info(ParaSet_HAT360.info_Text.读取数据失败), MsgBoxStyle.Information, Common_HAT360.Info(ParaSet_HAT360.info_Text.提示))
                    Exit Sub
                End If

                SmartGen.Common.ProgressBar.Value = 60
                If BigConfig_Input.ReadConfig() = False Then
                    WorkNum = 0
                    SmartGen.Common.ComCmd.RConfig = False
                    SmartGen.Common.ProgressBar.Visible = False
                    MsgBox(Common_HAT360.Info(ParaSet_HAT360.info_Text.读取数据失败), MsgBoxStyle.Information, Common_HAT360.Info(ParaSet_HAT360.info_Text.提示))
                    Exit Sub
                End If

                SmartGen.Common.ProgressBar.Value = 70
                If BigConfig_Output.ReadConfig() = False Then
                    WorkNum = 0
                    SmartGen.Common.ComCmd.RConfig = False
                    SmartGen.Common.ProgressBar.Visible = False
                    MsgBox(Common_HAT360.Info(ParaSet_HAT360.info_Text.读取数据失败), MsgBoxStyle.Information, Common_HAT360.Info(ParaSet_HAT360.info_Text.提示))
                    Exit Sub
                End If

                SmartGen.Common.ProgressBar.Value = 80
                If BigConfig_Module.ReadConfig() = False Then
                    WorkNum = 0
                    SmartGen.Common.ComCmd.RConfig = False
                    SmartGen.Common.ProgressBar.Visible = False
                    MsgBox(Common_HAT360.Info(ParaSet_HAT360.info_Text.读取数据失败), MsgBoxStyle.Information, Common_HAT360.Info(ParaSet_HAT360.info_Text.提示))
                    Exit Sub
                End If
                ' RestoreInitPassword runs after the Module block is read. ConfigList(3) of
                ' BigConfig_Module therefore ends at its InitValue, not the value just read, and
                ' IFWriteContrPassword is cleared.
                RestoreInitPassword()
                SmartGen.Common.ProgressBar.Value = 100
                SmartGen.Common.ProgressBar.Visible = False
                SmartGen.Common.ProgressBar.Value = 0
                SmartGen.Common.ComCmd.RConfig = False
                ' fr is disabled and re-enabled while ReadValueFlag is True, so anything reacting
                ' to that change sees the flag set. The flag is cleared straight after, and case 6
                ' makes the same toggle with it False.
                ReadValueFlag = True
                SmartGen.Common.fr.Enabled = False
                SmartGen.Common.fr.Enabled = True
                ReadValueFlag = False
                ' The title is rebuilt from ModName and Application.ProductVersion, and ReadOrNot
                ' records that a full configuration read has completed.
                SmartGen.Common.frmMain.Text = SmartGen.Common.ModName & "  V" & Application.ProductVersion
                SmartGen.Common.ReadOrNot = True
                MsgBox(Common_HAT360.Info(ParaSet_HAT360.info_Text.读取配置完成), MsgBoxStyle.Information, Common_HAT360.Info(ParaSet_HAT360.info_Text.提示))

            Case 6    '写参数
                If SmartGen.Common.ComCmd.WConfig = False Then
                    Exit Sub
                End If
                ' While Com_Hold is set, WConfig stays True and the write, password step included,
                ' is tried again the next time polling routes here.
                If SmartGen.Common.Com_Hold Then  '用户禁止读写
                    Exit Sub
                End If

                ' ReadModulePassword result: 0 aborts with the write-failed message, 2 cancels
                ' quietly, and any other value continues. Neither abort changes WorkNum, so the
                ' machine carries on to the next case instead of resetting.
                Select Case ReadModulePassword()
                    Case 0
                        SmartGen.Common.ComCmd.WConfig = False
                        '写数据失败
                        MsgBox(Common_HAT360.Info(ParaSet_HAT360.info_Text.写入数据失败), MsgBoxStyle.Information, Common_HAT360.Info(ParaSet_HAT360.info_Text.提示))
                        Exit Sub
                    Case 2
                        SmartGen.Common.ComCmd.WConfig = False   '取消写
                        SmartGen.Common.ProgressBar.Visible = False
                        Exit Sub
                End Select

                ReadValueFlag = False
                SmartGen.Common.fr.Enabled = False
                SmartGen.Common.fr.Enabled = True

                SmartGen.Common.ProgressBar.Visible = True
                SmartGen.Common.ProgressBar.Value = 5
                ' BtnCancel stays visible for the whole write and is hidden again on every exit
                ' path below.
                SmartGen.Common.BtnCancel.Visible = True
                SmartGen.Common.ProgressBar.Visible = True
                SmartGen.Common.ProgressBar.Value = 5

                ' Current module values of all six blocks are read first, in the same order as the
                ' writes, stepping the bar from 15 to 40. A failure here aborts before anything is
                ' written.
                If BigConfig_AC.ReadModValue() = False Then
                    WorkNum = 0
                    SmartGen.Common.ComCmd.WConfig = False
                    SmartGen.Common.ProgressBar.Visible = False
                    SmartGen.Common.BtnCancel.Visible = False
                    MsgBox(Common_HAT360.Info(ParaSet_HAT360.info_Text.写入数据失败), MsgBoxStyle.Information, Common_HAT360.Info(ParaSet_HAT360.info_Text.提示))
                    Exit Sub
                Else
                    SmartGen.Common.ProgressBar.Value = 15
                End If

                If BigConfig_Switch.ReadModValue() = False Then
                    WorkNum = 0
                    SmartGen.Common.ComCmd.WConfig = False   '取消写
                    SmartGen.Common.ProgressBar.Visible = False
                    SmartGen.Common.BtnCancel.Visible = False
                    MsgBox(Common_HAT360.Info(ParaSet_HAT360.info_Text.写入数据失败), MsgBoxStyle.Information, Common_HAT360.Info(ParaSet_HAT360.info_Text.提示))
                    Exit Sub
                Else
                    SmartGen.Common.ProgressBar.Value = 25
                End If

                If BigConfig_Gens.ReadModValue() = False Then
                    WorkNum = 0
                    SmartGen.Common.ComCmd.WConfig = False   '取消写
                    SmartGen.Common.ProgressBar.Visible = False
                    SmartGen.Common.BtnCancel.Visible = False
                    MsgBox(Common_HAT360.Info(ParaSet_HAT360.info_Text.写入数据失败), MsgBoxStyle.Information, Common_HAT360.Info(ParaSet_HAT360.info_Text.提示))
                    Exit Sub
                Else
                    SmartGen.Common.ProgressBar.Value = 30
                End If

                If BigConfig_Input.ReadModValue() = False Then
                    WorkNum = 0
                    SmartGen.Common.ComCmd.WConfig = False   '取消写
                    SmartGen.Common.ProgressBar.Visible = False
                    SmartGen.Common.BtnCancel.Visible = False
                    MsgBox(Common_HAT360.Info(ParaSet_HAT360.info_Text.写入数据失败), MsgBoxStyle.Information, Common_HAT360.Info(ParaSet_HAT360.info_Text.提示))
                    Exit Sub
                Else
                    SmartGen.Common.ProgressBar.Value = 35
                End If

                If BigConfig_Output.ReadModValue() = False Then
                    WorkNum = 0
                    SmartGen.Common.ComCmd.WConfig = False   '取消写
                    SmartGen.Common.ProgressBar.Visible = False
                    SmartGen.Common.BtnCancel.Visible = False
                    MsgBox(Common_HAT360.Info(ParaSet_HAT360.info_Text.写入数据失败), MsgBoxStyle.Information, Common_HAT360.Info(ParaSet_HAT360.info_Text.提示))
                    Exit Sub
                Else
                    SmartGen.Common.ProgressBar.Value = 40
                End If


                If BigConfig_Module.ReadModValue() = False Then
                    WorkNum = 0
                    SmartGen.Common.ComCmd.WConfig = False   '取消写
                    SmartGen.Common.ProgressBar.Visible = False
                    SmartGen.Common.BtnCancel.Visible = False
                    MsgBox(Common_HAT360.Info(ParaSet_HAT360.info_Text.写入数据失败), MsgBoxStyle.Information, Common_HAT360.Info(ParaSet_HAT360.info_Text.提示))
                    Exit Sub
                End If

                ' Writes follow the same block order. The first argument of each call continues
                ' 40, 50 … 90 with a fixed 10, carrying on the values the bar was given above. The
                ' first failed block stops the rest and resets the machine, with no rollback of
                ' blocks already written.
                If BigConfig_AC.WriteConfig(40, 10) = False Then           '写配置
                    WorkNum = 0
                    SmartGen.Common.ComCmd.WConfig = False   '取消写
                    SmartGen.Common.ProgressBar.Visible = False
                    SmartGen.Common.BtnCancel.Visible = False
                    MsgBox(Common_HAT360.Info(ParaSet_HAT360.info_Text.写入数据失败), MsgBoxStyle.Information, Common_HAT360.Info(ParaSet_HAT360.info_Text.提示))
                    Exit Sub
                End If


                If BigConfig_Switch.WriteConfig(50, 10) = False Then
                    WorkNum = 0
                    SmartGen.Common.ComCmd.WConfig = False   '取消写
                    SmartGen.Common.ProgressBar.Visible = False
                    SmartGen.Common.BtnCancel.Visible = False
                    MsgBox(Common_HAT360.Info(ParaSet_HAT360.info_Text.写入数据失败), MsgBoxStyle.Information, Common_HAT360.Info(ParaSet_HAT360.info_Text.提示))
                    Exit Sub
                End If

                If BigConfig_Gens.WriteConfig(60, 10) = False Then
                    WorkNum = 0
                    SmartGen.Common.ComCmd.WConfig = False   '取消写
                    SmartGen.Common.ProgressBar.Visible = False
                    SmartGen.Common.BtnCancel.Visible = False
                    MsgBox(Common_HAT360.Info(ParaSet_HAT360.info_Text.写入数据失败), MsgBoxStyle.Information, Common_HAT360.Info(ParaSet_HAT360.info_Text.提示))
                    Exit Sub
                End If

                If BigConfig_Input.WriteConfig(70, 10) = False Then
                    WorkNum = 0
                    SmartGen.Common.ComCmd.WConfig = False   '取消写
                    SmartGen.Common.ProgressBar.Visible = False
                    SmartGen.Common.BtnCancel.Visible = False
                    MsgBox(Common_HAT360.Info(ParaSet_HAT360.info_Text.写入数据失败), MsgBoxStyle.Information, Common_HAT360.Info(ParaSet_HAT360.info_Text.提示))
                    Exit Sub
                End If


                If BigConfig_Output.WriteConfig(80, 10) = False Then
                    WorkNum = 0
                    SmartGen.Common.ComCmd.WConfig = False   '取消写
                    SmartGen.Common.ProgressBar.Visible = False
                    SmartGen.Common.BtnCancel.Visible = False
                    MsgBox(Common_HAT360.Info(ParaSet_HAT360.info_Text.写入数据失败), MsgBoxStyle.Information, Common_HAT360.Info(ParaSet_HAT360.info_Text.提示))
                    Exit Sub
                End If

                If BigConfig_Module.WriteConfig(90, 10) = False Then
                    WorkNum = 0
                    SmartGen.Common.ComCmd.WConfig = False   '取消写
                    SmartGen.Common.ProgressBar.Visible = False
                    SmartGen.Common.BtnCancel.Visible = False
                    MsgBox(Common_HAT360.Info(ParaSet_HAT360.info_Text.写入数据失败), MsgBoxStyle.Information, Common_HAT360.Info(ParaSet_HAT360.info_Text.提示))
                    Exit Sub
                End If

                ' Success clears WConfig and hides the bar and button but leaves WorkNum alone, so
                ' the walk continues to case 7.
                SmartGen.Common.ComCmd.WConfig = False   '取消写
                SmartGen.Common.ProgressBar.Visible = False
                SmartGen.Common.BtnCancel.Visible = False
                MsgBox(Common_HAT360.Info(ParaSet_HAT360.info_Text.模块配置写入完成), MsgBoxStyle.Information, Common_HAT360.Info(ParaSet_HAT360.info_Text.提示))

            Case 7    '读历史记录
                If SmartGen.Common.ComCmd.ReadEventLog = False Then
                    Exit Sub
                End If

                ' Both outcomes clear ReadEventLog and hide the bar; only failure also sends the
                ' machine to the reset step. Unlike the other steps, the message box title here is
                ' ModName.
                If ReadEventlog() = True Then
                    SmartGen.Common.ProgressBar.Visible = False
                    SmartGen.Common.ComCmd.ReadEventLog = False
                    MsgBox(Common_HAT360.Info(ParaSet_HAT360.info_Text.读历史记录成功), MsgBoxStyle.Information, ModName)
                Else
                    WorkNum = 0
                    SmartGen.Common.ComCmd.ReadEventLog = False
                    SmartGen.Common.ProgressBar.Visible = False
                    MsgBox(Common_HAT360.Info(ParaSet_HAT360.info_Text.读历史记录失败), MsgBoxStyle.Information, ModName)
                End If

            Case 8    '清历史记录
                If SmartGen.Common.ComCmd.ClrEventLog = False Then
                    Exit Sub
                End If

                ' Password handling matches case 6. A ClearEvent failure shows a message but does
                ' not reset WorkNum, unlike most failures here.
                Select Case ReadModulePassword()
                    Case 0
                        SmartGen.Common.ComCmd.ClrEventLog = False
                        '写数据失败
                        MsgBox(Common_HAT360.Info(ParaSet_HAT360.info_Text.清除历史记录失败), MsgBoxStyle.Information, Common_HAT360.Info(ParaSet_HAT360.info_Text.提示))
                        Exit Sub
                    Case 2
                        SmartGen.Common.ComCmd.ClrEventLog = False  '取消写
                        SmartGen.Common.ProgressBar.Visible = False
                        Exit Sub
                End Select

                If ClearEvent() = False Then
                    MsgBox(Common_HAT360.Info(ParaSet_HAT360.info_Text.清除历史记录失败), MsgBoxStyle.Information, Common_HAT360.Info(ParaSet_HAT360.info_Text.提示))
                    SmartGen.Common.ComCmd.ClrEventLog = False
                Else
                    MsgBox(Common_HAT360.Info(ParaSet_HAT360.info_Text.清除历史记录成功), MsgBoxStyle.Information, Common_HAT360.Info(ParaSet_HAT360.info_Text.提示))
                End If
                ' ClrEventLog ends cleared on both outcomes.
                SmartGen.Common.ComCmd.ClrEventLog = False  '取消写

            Case 9  '写记步数据
                If SmartGen.Common.ComCmd.WriteJZData = 0 Then
                    Exit Sub
                End If
                '选择密码
                Select Case ReadModulePassword()
                    Case 0
                        SmartGen.Common.ComCmd.WriteJZData = 0
                        '写数据失败
                        MsgBox(Common_HAT360.Info(ParaSet_HAT360.info_Text.写入数据失败), MsgBoxStyle.Information, Common_HAT360.Info(ParaSet_HAT360.info_Text.提示))
                        Exit Sub
                    Case 2
                        SmartGen.Common.ComCmd.WriteJZData = 0
                        SmartGen.Common.ProgressBar.Visible = False
                        Exit Sub
                End Select

                ' Two address modes. With JZAddrUsed, each entry goes to the low 16 bits of its
                ' matching JZAddrDataBuf entry; otherwise, entries go to consecutive addresses
                ' starting at the low 16 bits of WriteJZData. These writes pass 0 as the first
                ' argument rather than ModAddr.
                If JZAddrUsed = True Then
                    For i = 0 To JZDataBuf.Length - 1
                        ' Entries equal to &HFFFF are skipped, and nothing is written for them.
                        If JZDataBuf(i) <> &HFFFF Then
                            If ReadWriteData(0, 6, CInt(JZAddrDataBuf(i) And 65535), CUShort(JZDataBuf(i)), 0) = False Then
                                WorkNum = 0
                                SmartGen.Common.ComCmd.WriteJZData = 0
                                JZAddrUsed = False
                                Exit Sub
                            End If
                        End If
                    Next
                    ' JZAddrUsed is cleared after a successful pass and on failure, so each
                    ' address-list write must set it again.
                    JZAddrUsed = False
                Else
                    For i = 0 To JZDataBuf.Length - 1
                        If JZDataBuf(i) <> &HFFFF Then
                            ' Address example: WriteJZData &H10020 masks to &H20, so entries 0, 1
                            ' and 2 go to &H20, &H21 and &H22. A skipped &HFFFF entry still uses
                            ' up its address, leaving a gap.
                            If ReadWriteData(0, 6, CInt((SmartGen.Common.ComCmd.WriteJZData And 65535) + i), CUShort(JZDataBuf(i)), 0) = False Then
                                WorkNum = 0
                                SmartGen.Common.ComCmd.WriteJZData = 0
                                Exit Sub
                            End If
                        End If
                    Next
                End If

                ' Clearing WriteJZData stops the check at the top of the method from forcing case
                ' 9; the next call reaches Case Else and returns to polling.
                SmartGen.Common.ComCmd.WriteJZData = 0

            Case Else
                ' Any step number outside 1–9, such as 10 after case 9, goes back to 1 without
                ' running the reset step, so the next call polls.
                WorkNum = 1
        End Select
    End Sub
    ''' <summary>
    ''' 配置密码恢复默认值
    ''' </summary>
    Public Sub RestoreInitPassword()
        '重启生效
        IFWriteContrPassword = False
        '写控制密码
        BigConfig_Module.ConfigList(3).IndataValue = BigConfig_Module.ConfigList(3).InitValue
    End Sub


End Module
