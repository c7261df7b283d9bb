''' <summary>
''' Reuses Frm_Power unchanged: captions, timer and value layout.
''' </summary>
Public Class Frm_Power_880_2
    Inherits Frm_Power
End Class
