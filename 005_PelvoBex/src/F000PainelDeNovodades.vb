' Test form whose four buttons run product and expiry queries and show the raw result in a message
' box. The form-level pp and pv are built once per form instance from the shared connection
' string. Button2 and Button4 both look up product code "059" with the configured alert days.
Imports Lanrobex
Public Class F000PainelDeNovodades

    Dim pp As New Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim pv As New ProdutoVencimento(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim mm As String = ""
        Dim Lista As New List(Of Produto)
        ' Shows only the count of products returned under the configured minimum-limit and
        ' menu-size settings.
        Lista = pp.LISTAR_TODOS_PRODUTOS(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_Usar_limite_minimo, NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_NumeroProdutos_no_menu, "", "")

        Dim k As Integer = Lista.Count
        MessageBox.Show(CStr(k))
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim pv As New ProdutoVencimento(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The new local pv is replaced at once by the result of the form-level Me.pv lookup.
        pv = Me.pv.BUSCAR_DETALHES_DE_EXPIRACAO("059", NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_dias_de_alerta_de_vencimento)
        MessageBox.Show(CStr(pv.Esta_expirado))
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim Lista As New List(Of String)
        Lista = Me.pp.LISTAR_TODOS_NOMES_DOS_PRODUTOS_EXPIRADOS(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_dias_de_alerta_de_vencimento)
        ' This local string hides the field pp, so Me.pp above must be read before this
        ' declaration.
        Dim pp As String = ""
        For Each i As String In Lista
            ' Each name is prefixed with CRLF, so the message opens with a blank line; an empty
            ' list shows an empty box.
            pp = pp & vbCrLf & i
        Next

        MessageBox.Show(pp)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim pv As New ProdutoVencimento(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        pv = Me.pv.BUSCAR_DETALHES_DE_EXPIRACAO("059", NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_dias_de_alerta_de_vencimento)
        MessageBox.Show(pv.Data_de_expiracao)
    End Sub
End Class
