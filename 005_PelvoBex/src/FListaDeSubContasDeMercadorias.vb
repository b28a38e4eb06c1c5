''' <summary>
''' On load, fills the grid with the SubContaFILHO records that the gestor returns for main account
''' 22.
''' </summary>
Public Class FListaDeSubContasDeMercadorias
    Private Sub FListaDeSubContasDeMercadorias_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim gestor As New Lanrobex.SubContaFILHO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim lista As New List(Of Lanrobex.SubContaFILHO)
        ' The account number is fixed here; the connection string comes from
        ' VARIAVEIS_DE_CONEXAO.dalbenia.
        lista = gestor.LISTAR_TODAS_SUS_CONTAS_FILHO_DE_UMA_CONTA_PRINCIAPAL(22)
        Tabela.DataSource = lista
    End Sub
End Class
