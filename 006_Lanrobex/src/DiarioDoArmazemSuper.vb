' Builds one stock-day summary per journal date for a single product, using Diario17 to list the
' dates in a range and FichaSuper to get that day's lots. For each date, the incoming, outgoing
' and still-stocked lots are stored as lists and also flattened into bracketed detail text. The
' value of the still-stocked lots is summed into STOCK_TOTAL_ACTUAL.
Imports System.Data.OleDb
Imports Torvalor.Construtor_de_Aplicacoes
Imports Torvalor.Metodos_de_controle_de_acesso

Public Class DiarioDoArmazemSuper
    Public Property Data As Date
    Public Property LETRA As String
    Public Property HISTORIO As String
    Public Property DETALHES_DE_LOTES_ENTRANTES As String
    Public Property DETALHES_DE_LOTES_CONTRIBUINTES As String
    Public Property DETALHES_DE_LOTES_AINDA_CHEIOS As String
    Public Property LOTES_ENTRANTES As List(Of LoteEntranteSuper)
    Public Property LOTES_CONTRIBUINTES As List(Of LoteSainteSuper)
    Public Property LOTES_AINDA_CHEIOS As List(Of LoteNaoVazioSuper)
    Public Property STOCK_TOTAL_ACTUAL As Double
    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String)

        String_de_conexao_local80 = String_de_conexao_local50

    End Sub

    ''' <summary>
    ''' Only dates that have a journal row between Data1 and Data2 produce an entry. A range with no
    ''' journals returns an empty list.
    ''' </summary>
    Public Function CRIAR_LISTA_DE_DIAS_DE_ESTOQUE(ByVal Data1 As Date,
                                             ByVal Data2 As Date,
                                             ByVal Codigo_do_Produto50 As String) As List(Of DiarioDoArmazemSuper)
        Dim Diario_17 As New Diario17(String_de_conexao_local80)

        Dim Lista_de_Diarios As New List(Of DiarioDoArmazemSuper)
        Dim Lista_de_Datas_de_Diarios_por_hoje As New List(Of Date)

        Dim Entregou_o_diario_de_hoje As Boolean
        Lista_de_Datas_de_Diarios_por_hoje = Diario_17.LISTAR_DATAS_EM_QUE_HOUVE_DIARIO(Data1, Data2)

        For Each Data_ In Lista_de_Datas_de_Diarios_por_hoje
            ' STOCK_TOTAL_ACTUAL belongs to the instance running this method, not to
            ' Diario_De_Hoje. It is reset for each date, so after the loop it holds only the last
            ' date's total.
            STOCK_TOTAL_ACTUAL = 0
            Dim Diario_De_Hoje As New DiarioDoArmazemSuper(String_de_conexao_local80)

            Diario_De_Hoje.Data = Data_
            Diario_De_Hoje.HISTORIO = "Sem historico"
            Diario_De_Hoje.LETRA = "A"

            ' FichaSuper receives the date and the product code, and the three lot lists read
            ' below come from it.
            Dim Ficha_17 As New FichaSuper(String_de_conexao_local80, Data_, Codigo_do_Produto50)

            Dim Lote1 As New LoteEntranteSuper(String_de_conexao_local80)
            Diario_De_Hoje.LOTES_ENTRANTES = Ficha_17.Lotes_Entrados_Hoje
            Dim T01 As String = ""
            For Each loote In Diario_De_Hoje.LOTES_ENTRANTES

                ' Each lot adds one bracketed segment, for example id 7, price 10, quantity 3 and
                ' total 30 give "[Lote 7); Preço: (10); Qtd: (3) Total: (30)]". Numbers take the
                ' current culture's format.
                T01 = T01 + "[Lote " + loote.Id_Lote & "); Preço: (" & loote.Preco_de_Compra & "); Qtd: (" & loote.Quantidade_Entrante & ") Total: (" & loote.Total & ")]"
            Next loote
            Diario_De_Hoje.DETALHES_DE_LOTES_ENTRANTES = T01


            Diario_De_Hoje.LOTES_CONTRIBUINTES = Ficha_17.Lotes_Saidos_Hoje
            Dim T02 As String = ""
            For Each loote7 In Diario_De_Hoje.LOTES_CONTRIBUINTES
                ' The total for an outgoing lot is computed here as quantity out times purchase
                ' price, for example 4 × 2.5 = 10.
                T02 = T02 + "[Lote " + loote7.Id_Lote & "); Preço: (" & loote7.Preco_de_Compra & "); Qtd: (" & loote7.Quantidade_que_Saiu & ") Total: (" & (loote7.Quantidade_que_Saiu * loote7.Preco_de_Compra) & ")]"
            Next loote7
            Diario_De_Hoje.DETALHES_DE_LOTES_CONTRIBUINTES = T02

            Diario_De_Hoje.LOTES_AINDA_CHEIOS = Ficha_17.Lotes_Não_Vazios
            Dim T03 As String = ""

            For Each lote77 In Diario_De_Hoje.LOTES_AINDA_CHEIOS
                T03 = T03 + "[Lote " + lote77.Id_Lote & "); Preço: (" & lote77.Preco_Compra & "); Qtd: (" & lote77.Existencia & ") Total: (" & lote77.Total & ")]"

                ' The stock value is summed from the Total of the lots that still hold stock.
                STOCK_TOTAL_ACTUAL = STOCK_TOTAL_ACTUAL + lote77.Total

            Next lote77

            Diario_De_Hoje.DETALHES_DE_LOTES_AINDA_CHEIOS = T03

            'Pocisionar Diario por data
            Lista_de_Diarios.Add(Diario_De_Hoje)


        Next Data_

        Return Lista_de_Diarios
    End Function

End Class
