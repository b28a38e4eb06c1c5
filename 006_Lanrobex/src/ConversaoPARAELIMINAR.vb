''' <summary>
''' The same conversions as Torvalor.Converter, under the name the older callers use.
''' </summary>
Public Class ConversaoPARAELIMINAR
    Inherits Torvalor.Converter
End Class
