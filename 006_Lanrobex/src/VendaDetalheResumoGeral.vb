''' <summary>
''' Declares a class with only an empty parameterless constructor.
''' </summary>
Public Class VendaDetalheResumoGeral

    Sub New()

    End Sub

End Class
