''' <summary>
''' Returns the system variable "Package" read through
''' Aplicacao.BUSCAR_VALOR_DE_UMA_VARIAVEL_DO_SISTEMA.
''' </summary>
Public Class Package
    Public Shared Function Selecciona_Pacote80() As String
        Dim PacoteSeleccionado80 As String
        PacoteSeleccionado80 = Aplicacao.BUSCAR_VALOR_DE_UMA_VARIAVEL_DO_SISTEMA("Package")

        Return PacoteSeleccionado80
    End Function
End Class
