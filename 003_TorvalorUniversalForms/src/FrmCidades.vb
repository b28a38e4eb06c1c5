''' <summary>
''' Lists the cities (of one province when rodapeCodigoProvinciaEmGestao holds its code, all for "Todos").
''' </summary>
Public Class FrmCidades
    Inherits FormularioComRodape

    Public ReadOnly rodapeStringDeConexao As ToolStripStatusLabel = ETIQUETA("rodapeStringDeConexao")
    Public ReadOnly rodapeCodigoProvinciaEmGestao As ToolStripStatusLabel = ETIQUETA("rodapeCodigoProvinciaEmGestao")

    Private Sub FrmCidades_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "Cidades"
        MOSTRAR(rodapeStringDeConexao.Text, "SELECT CodigoCidade, Designacao FROM Tb00Cidades WHERE ? IN ('Todos', 'Vazio') OR CodigoProvincia = ? ORDER BY Designacao", rodapeCodigoProvinciaEmGestao.Text, rodapeCodigoProvinciaEmGestao.Text)
    End Sub

End Class
