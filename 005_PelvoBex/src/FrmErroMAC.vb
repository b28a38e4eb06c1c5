''' <summary>
''' Form class with an empty body and no members of its own.
''' </summary>
Public Class FrmErroMAC

End Class
