Imports System.IO.Ports
Imports Xunit

''' <summary>Common.ReadWriteData against the device stand-in, and the readings it brings.</summary>
Public Class ReadWriteDataTests
    ' As the main window opens and closes the port: Com_Err is True while it is closed.
    Private Shared Sub Open(port As String)
        Common.COM.PortName = port
        Common.COM.BaudRate = 9600
        Common.COM.StopBits = StopBits.One
        Common.COM.Open()
        Common.Com_Err = False
    End Sub

    Private Shared Sub Close()
        Common.COM.Close()
        Common.Com_Err = True
    End Sub

    <Fact>
    Public Sub ReadsRegistersInRequestsOf120()
        Using d = Device.Start()
            Open(d.Port)
            Try
                Assert.True(Common.ReadWriteData(1, 3, 1000, 3))
                Assert.Equal(New UShort() {380, 381, 379}, Common.InData)
                Assert.False(Common.ComData_Err)

                ' 230 registers from 2000: 120 from 2000, then 110 from 2120 (the switch block at 2200).
                Assert.True(Common.ReadWriteData(1, 3, 2000, 230))
                Assert.Equal(230, Common.InData.Length)
                Assert.Equal(220US, Common.InData(11))
                Assert.Equal(50US, Common.InData(201))
            Finally
                Close()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub WritesRegisterAndCoil()
        Using d = Device.Start()
            Open(d.Port)
            Try
                Assert.True(Common.ReadWriteData(0, 6, 2011, 230))
                Assert.True(Common.ReadWriteData(1, 3, 2011, 1))
                Assert.Equal(230US, Common.InData(0))

                ' A remote-control coil, as WorkMain sends it.
                Assert.True(Common.ReadWriteData(0, 5, 15004, 65280))
                Assert.Equal("write 2011 230" & vbLf & "coil 15004 65280" & vbLf, d.Output.Replace(vbCr, ""))

                ' 20 coils come in three bytes, the first coil in bit 0; the odd last byte is the
                ' high byte of InData(1).
                Assert.True(Common.ReadWriteData(0, 5, 15017, 65280))
                Assert.True(Common.ReadWriteData(1, 1, 15000, 20))
                Assert.Equal(&H1000US, Common.InData(0))
                Assert.Equal(2, Common.InData(1) >> 8)
            Finally
                Close()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub PressureIsSignedInEveryUnit()
        Assert.Equal("250kPa , 2.50 bar , 36.25 psi", Common.GetPressValue(250))
        Assert.Equal("-100kPa , -1.00 bar , -14.50 psi", Common.GetPressValue(&HFF9CUS))
    End Sub

    <Fact>
    Public Sub FailsWithoutAnswerOrOnComErr()
        Using d = Device.Start()
            Open(d.Port)
            Try
                ' Nothing answers address 7: three tries time out.
                Assert.False(Common.ReadWriteData(7, 3, 1000, 1))
                Assert.True(Common.ComData_Err)

                Assert.True(Common.ReadWriteData(1, 3, 1000, 1))
                Assert.False(Common.ComData_Err)
                ' With Com_Err set nothing is sent, though the device would answer.
                Common.Com_Err = True
                Assert.False(Common.ReadWriteData(1, 3, 1000, 1))
                Assert.True(Common.ComData_Err)
            Finally
                Close()
            End Try
        End Using
    End Sub
End Class
