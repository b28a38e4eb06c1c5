''' <summary>
''' Lists the product categories when they have one level (the micro categories).
''' </summary>
Public Class FrmMenuCategoriaSoN1
    Inherits FormularioComRodape

    Public ReadOnly rodapeStringDeConexao As ToolStripStatusLabel = ETIQUETA("rodapeStringDeConexao")
    Public ReadOnly rodapeEstamosEmTeste As ToolStripStatusLabel = ETIQUETA("rodapeEstamosEmTeste")

    Private Sub FrmMenuCategoriaSoN1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "Categorias de produtos"
        MOSTRAR(rodapeStringDeConexao.Text, "SELECT CodigoMicroCategoriaProduto, Designacao FROM tb03MicroCategoriaProdutos WHERE Excluido = False ORDER BY Designacao")
    End Sub

End Class
