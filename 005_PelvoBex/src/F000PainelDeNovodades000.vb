' A form whose buttons query products through one shared Produto object: one shows how many
' products come back under the configured menu limits, another lists the names of products
' expiring within the alert window.
Imports Lanrobex

Public Class F000PainelDeNovodades000
    ''' <summary>
    ''' Both button handlers reuse this single instance.
    ''' </summary>
    Dim dd As New Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim d As String = ""
        Dim g As New List(Of Produto)
        g = dd.LISTAR_TODOS_PRODUTOS(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_usar_limite_maximo, NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_NumeroProdutos_no_menu, "", "")
        Dim L As Int32 = g.Count
        MessageBox.Show(CStr(L))
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim kk As New List(Of String)
        kk = dd.LISTAR_TODOS_NOMES_DOS_PRODUTOS_EXPIRADOS(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_dias_de_alerta_de_vencimento)
        Dim o As String = ""
        For Each s As String In kk
            ' Each name is prefixed with a line break, so the message opens with a blank line.
            o = o + vbNewLine + s
        Next
        MessageBox.Show(o)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

    End Sub
End Class
