''' <summary>
''' Lists the names of the small table named in rodapeNomeTabela (TabelaUniversalmente).
''' </summary>
Public Class FrmUniversalmente
    Inherits FormularioComRodape

    Public ReadOnly rodapeNomeTabela As ToolStripStatusLabel = ETIQUETA("rodapeNomeTabela")
    Public ReadOnly rodapeStringDeConexao As ToolStripStatusLabel = ETIQUETA("rodapeStringDeConexao")

    Private Sub FrmUniversalmente_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = rodapeNomeTabela.Text
        MOSTRAR(rodapeStringDeConexao.Text, "SELECT Codigo, Designacao FROM " & rodapeNomeTabela.Text & " ORDER BY Designacao")
    End Sub

End Class
