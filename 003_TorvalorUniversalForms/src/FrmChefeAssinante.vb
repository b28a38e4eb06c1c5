''' <summary>
''' Lists the people who sign the documents (tbConfVariaveisAssinantes).
''' </summary>
Public Class FrmChefeAssinante
    Inherits FormularioComRodape

    Public ReadOnly rodapeStringDeConexao As ToolStripStatusLabel = ETIQUETA("rodapeStringDeConexao")

    Private Sub FrmChefeAssinante_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "Assinantes"
        ' Rows follow NumeroOrdem, not the name. MOSTRAR builds one unnamed column per field, so
        ' the grid shows no headers.
        MOSTRAR(rodapeStringDeConexao.Text, "SELECT CodigoAssinante, Designacao, TituloHonorifico, NomeDoAssinante FROM tbConfVariaveisAssinantes ORDER BY NumeroOrdem")
    End Sub

End Class
