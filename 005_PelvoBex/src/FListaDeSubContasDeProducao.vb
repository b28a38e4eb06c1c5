''' <summary>
''' On load, fills the grid with the SubContaPAI records returned for account 23, using the same
''' shared connection string as the other list form.
''' </summary>
Public Class FListaDeSubContasDeProducao

    Private Sub FListaDeSubContasDeProducao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim gestor As New Lanrobex.SubContaPAI(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim lista As New List(Of Lanrobex.SubContaPAI)
        lista = gestor.LISTAR_TODAS_SUS_CONTAS_PAI_DE_UMA_CONTA(23)
        Tabela.DataSource = lista
    End Sub
End Class
