''' <summary>
''' Controls are built in the designer partial; inner panels ignore resizing.
''' </summary>
Public Class FrmViagemDetalhes

End Class
