''' <summary>
''' Lists the product categories on two levels (rodapeNivel "2": each category) or three ("3": each category with its super category).
''' </summary>
Public Class FrmMenuCategoriaMultiNivel
    Inherits FormularioComRodape

    Public ReadOnly rodapeStringDeConexao As ToolStripStatusLabel = ETIQUETA("rodapeStringDeConexao")
    Public ReadOnly rodapeEstamosEmTeste As ToolStripStatusLabel = ETIQUETA("rodapeEstamosEmTeste")
    Public ReadOnly rodapeNivel As ToolStripStatusLabel = ETIQUETA("rodapeNivel")

    Private Sub FrmMenuCategoriaMultiNivel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "Categorias de produtos"
        ' Only the exact text "3" picks the three-level list; "2", "Vazio" or any other text gives
        ' the flat one.
        If rodapeNivel.Text = "3" Then
            ' The join keeps only categories whose super category exists, and Excluido is tested
            ' on categories only. The third column holds the super category name; rows are sorted
            ' by it, then by category name.
            MOSTRAR(rodapeStringDeConexao.Text, "SELECT C.CodigoCategoriaProduto, C.Designacao, S.Designacao FROM tb03CategoriaProdutos AS C, tb03SuperCategoriaProdutos AS S WHERE C.CodigoSuperCategoriaProduto = S.CodigoSuperCategoriaProduto AND C.Excluido = False ORDER BY S.Designacao, C.Designacao")
        Else
            MOSTRAR(rodapeStringDeConexao.Text, "SELECT CodigoCategoriaProduto, Designacao FROM tb03CategoriaProdutos WHERE Excluido = False ORDER BY Designacao")
        End If
    End Sub

End Class
