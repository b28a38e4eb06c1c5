Imports Lanrobex

''' <summary>
''' The factories (tb18Fabricas), each making one product: listed, added or changed in F018Fabrica,
''' excluded. Fz02MenuMateriaPrima is the same panel on the raw materials.
''' </summary>
Public Class FzMenuFabricas2

    ''' <summary>One row a record: code, name, what it makes or its category, sub-account, observation.</summary>
    Protected Overridable Function LINHAS() As IEnumerable(Of Object())
        Return New Fabrica(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).LISTAR().Select(Function(F) New Object() {F.Codigo_Fabrica, F.Designacao, F.Nome_Produto, F.SubContaPai, F.Observacao})
    End Function

    ''' <summary>The window that adds ("Novo") or changes the record of that code.</summary>
    Protected Overridable Function JANELA(ByVal Codigo50 As String) As Form
        Dim F As New F018Fabrica
        F.rodapeCodigo.Text = Codigo50
        Return F
    End Function

    Protected Overridable Sub EXCLUIR(ByVal Codigo50 As String)
        Call New Fabrica(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).Eliminar(Codigo50)
    End Sub

    Private Sub LISTAR()
        tabela.Rows.Clear()
        For Each Linha In LINHAS()
            tabela.Rows.Add(Linha)
        Next
    End Sub

    Private Sub ABRIR(ByVal Codigo50 As String)
        JANELA(Codigo50).ShowDialog()
        LISTAR()
    End Sub

    Private Sub FzMenuFabricas2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LISTAR()
    End Sub

    Private Sub botaoAdicionar_Click(sender As Object, e As EventArgs) Handles botaoAdicionar.Click
        ABRIR("Novo")
    End Sub

    Private Sub botaoEditar_Click(sender As Object, e As EventArgs) Handles botaoEditar.Click, tabela.CellDoubleClick
        If tabela.CurrentRow Is Nothing Then Exit Sub
        ABRIR(CStr(tabela.CurrentRow.Cells(colunaCodigo.Index).Value))
    End Sub

    Private Sub botaoExcluir_Click(sender As Object, e As EventArgs) Handles botaoExcluir.Click
        If tabela.CurrentRow Is Nothing Then Exit Sub
        EXCLUIR(CStr(tabela.CurrentRow.Cells(colunaCodigo.Index).Value))
        LISTAR()
    End Sub
End Class
