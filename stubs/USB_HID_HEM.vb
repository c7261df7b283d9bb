''' <summary>
''' Stand-in for the USB HID link to the controller, which needs Windows DLLs this machine lacks.
''' No device is attached: nothing is sent and no report arrives.
''' </summary>
Public Class USB_HID_HEM
    ''' <summary>Returns the number of bytes sent: always 0, as no device is attached.</summary>
    Public Shared Function WriteReport(ByVal Txd() As Byte) As Integer
        Return 0
    End Function

    ''' <summary>True when a report arrived into Txd: never, as no device is attached.</summary>
    Public Shared Function ReadReport(ByVal Txd() As Byte) As Boolean
        Return False
    End Function
End Class
