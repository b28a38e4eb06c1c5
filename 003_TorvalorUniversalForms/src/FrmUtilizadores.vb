''' <summary>
''' Lists the users and their types.
''' </summary>
Public Class FrmUtilizadores
    Inherits FormularioComRodape

    Public ReadOnly rodapeStringDeConexao As ToolStripStatusLabel = ETIQUETA("rodapeStringDeConexao")
    Public ReadOnly rodapeEstamosEmTeste As ToolStripStatusLabel = ETIQUETA("rodapeEstamosEmTeste")
    Public ReadOnly rodapeEntidade As ToolStripStatusLabel = ETIQUETA("rodapeEntidade")

    Private Sub FrmUtilizadores_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "Utilizadores"
        MOSTRAR(rodapeStringDeConexao.Text, "SELECT NomeDeUsuario, NomeCompleto, CodigoTipoUtilizador, Estado FROM Tb00Utilizadores ORDER BY NomeCompleto")
    End Sub

End Class
