Public Module SharedFun

    Public Function BitState(ByVal Word As UInt16, ByVal Bit As UInt16) As Boolean
        Return Common.BitByteN(Word, Bit)
    End Function

    ''' <summary>
    ''' A delay countdown shown after a status text, e.g. "25s".
    ''' </summary>
    Public Function DisplayTime_sec(ByVal n As Integer) As String
        Return n & "s"
    End Function

    ''' <summary>
    ''' A delay countdown in minutes, e.g. "12min".
    ''' </summary>
    Public Function DisplayTime_min(ByVal n As Integer) As String
        Return n & "min"
    End Function

End Module
