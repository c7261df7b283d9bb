''' <summary>
''' One parameter: its address, initial value, last-read value and value to write.
''' </summary>
Public Class Config
    Public Property Name As String
    Public Property Address As UShort
    Public Property InitValue As UShort
    Public Property ModValue As UShort
    Public Property IndataValue As UShort
End Class
