''' <summary>
''' Form whose Load handler calls Carregar_Tabela before the form is first shown.
''' </summary>
Public Class Fz00VerEstadoDeConectividade

    Private Sub Carregar_Tabela()

    End Sub

    Private Sub Fz00VerEstadoDeConectividade_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Carregar_Tabela()
    End Sub

End Class
