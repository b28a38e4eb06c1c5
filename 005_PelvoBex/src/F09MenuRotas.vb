''' <summary>
''' The routes the trips take: the services (tb011Servicos) with the bases they join, their price
''' and the stops their comment holds, as the travel menu's panel reads them, in a window of their
''' own; a double-click opens a route in the service form. New routes are made with a new trip
''' (FrmViagemDetalhes).
''' </summary>
Public Class F09MenuRotas
    Inherits F09MenuViagens

    Private WithEvents tabelaRotas As New DataGridView With {.ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False,
                                                             .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}

    Public Sub New()
        Text = "JALNEVAN/Rotas e serviços"
    End Sub

    Protected Overrides Function PAINEL() As Control
        For Each Cabecalho As String In {"Id", "ROTA", "PARTIDA", "CHEGADA", "PREÇO", "PARAGENS"}
            tabelaRotas.Columns.Add(Cabecalho, Cabecalho)
        Next
        tabelaRotas.Columns(0).Visible = False
        LISTAR_ROTAS()
        Return tabelaRotas
    End Function

    Private Sub LISTAR_ROTAS()
        Dim Bases As New Lanrobex.Agencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        tabelaRotas.Rows.Clear()
        For Each Rota As Lanrobex.Servico In New Lanrobex.Servico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).LISTAR_TODOS_SERVICOS("", " ORDER BY S.Designacao Asc")
            tabelaRotas.Rows.Add(Rota.Codigo_Servico, Rota.Designacao, Bases.BUSCAR_NOME_DA_AGENCIA(Rota.CodigoBasePartida), Bases.BUSCAR_NOME_DA_AGENCIA(Rota.CodigoBaseChegada),
                                 Rota.Preco_Com_Desconto_Com_IVA, Rota.Comentario)
        Next
    End Sub

    Private Sub tabelaRotas_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles tabelaRotas.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Dim Rota As New F02Servicos13
        Rota.rodapeCodigoServico.Text = tabelaRotas.Rows(e.RowIndex).Cells(0).Value
        Rota.ShowDialog()
        LISTAR_ROTAS()
    End Sub
End Class
