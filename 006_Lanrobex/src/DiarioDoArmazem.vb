''' <summary>
''' Builds a per-day stock journal for one product between two dates. For each date that has a
''' journal record, it loads a Ficha for that date and product and copies its incoming, contributing
''' and still-non-empty lots into a new DiarioDoArmazem. Each list is also rendered as a bracketed
''' text summary. The connection string given to the constructor is passed to every Diario, Ficha
''' and LoteEntrante created here.
''' </summary>
Public Class DiarioDoArmazem
    Public Property Data As Date
    Public Property LETRA As String
    Public Property HISTORIO As String
    Public Property DETALHES_DE_LOTES_ENTRANTES As String
    Public Property DETALHES_DE_LOTES_CONTRIBUINTES As String
    Public Property DETALHES_DE_LOTES_AINDA_CHEIOS As String
    Public Property LOTES_ENTRANTES As List(Of LoteEntrante)
    Public Property LOTES_CONTRIBUINTES As List(Of LoteSainte)
    Public Property LOTES_AINDA_CHEIOS As List(Of LoteNaoVazio)
    Public Property STOCK_TOTAL_ACTUAL As Double
    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub


    Public Function CRIAR_LISTA_DE_DIAS_DE_ESTOQUE(ByVal Data1 As Date, ByVal Data2 As Date, ByVal Codigo_do_Produto50 As String) As List(Of DiarioDoArmazem)
        Dim Diario80 As New Diario(Me.String_de_conexao_local80)
        Dim Lista_de_diarios70 As New List(Of DiarioDoArmazem)
        Dim Lista_de_datas As New List(Of Date)
        ' Only dates returned by LISTAR_DATAS_EM_QUE_HOUVE_DIARIO produce entries. If it returns
        ' no dates, the result is an empty list.
        Lista_de_datas = Diario80.LISTAR_DATAS_EM_QUE_HOUVE_DIARIO(Data1, Data2)

        For Each Data_local As Date In Lista_de_datas
            ' The running total is reset and summed on the calling instance, not on the per-day
            ' entries. After the call it holds the sum for the last date processed, and each
            ' returned entry keeps zero.
            Me.STOCK_TOTAL_ACTUAL = 0
            Dim Diario_local70 As New DiarioDoArmazem(Me.String_de_conexao_local80)
            Diario_local70.Data = Data_local
            Diario_local70.HISTORIO = "Sem historico"
            Diario_local70.LETRA = "A"
            Dim Ficha_de_stock_armazem_local60 As New Ficha(Me.String_de_conexao_local80, Data_local, Codigo_do_Produto50)
            Dim Lote_Entrante_local As New LoteEntrante(Me.String_de_conexao_local80)
            Diario_local70.LOTES_ENTRANTES = Ficha_de_stock_armazem_local60.Lotes_Entrados_Hoje
            Dim Saida_local_de_diario_de_stock_entrante As String = ""

            For Each Lote_Entrante_local In Diario_local70.LOTES_ENTRANTES
                ' For lot 7 with price 3, quantity 4 and Total 12, this appends "[Lote 7); Preço:
                ' (3); Qtd: (4) Total: (12)]". The total is taken from the lot's own Total
                ' property.
                Saida_local_de_diario_de_stock_entrante &= "[" & "Lote " & Lote_Entrante_local.Id_Lote & "); Preço: (" & Lote_Entrante_local.Preco_de_Compra & "); Qtd: (" & Lote_Entrante_local.Quantidade_Entrante & ") Total: (" & Lote_Entrante_local.Total & ")]"
            Next
            Diario_local70.DETALHES_DE_LOTES_ENTRANTES = Saida_local_de_diario_de_stock_entrante
            Diario_local70.LOTES_CONTRIBUINTES = Ficha_de_stock_armazem_local60.Lotes_Contribuintes
            Dim Detalhes_de_Lotes_cotribuintes_local As String = ""

            Dim Lote_saindo_local As LoteSainte
            For Each Lote_saindo_local In Diario_local70.LOTES_CONTRIBUINTES
                ' Here the total is computed as quantity out times purchase price, so 5 units at 2
                ' show Total: (10).
                Detalhes_de_Lotes_cotribuintes_local &= "[" & "Lote " & Lote_saindo_local.Id_Lote & "); Preço: (" & Lote_saindo_local.Preco_de_Compra & "); Qtd: (" & Lote_saindo_local.Quantidade_que_Saiu & ") Total: (" & (Lote_saindo_local.Quantidade_que_Saiu * Lote_saindo_local.Preco_de_Compra) & ")]"
            Next

            Diario_local70.DETALHES_DE_LOTES_CONTRIBUINTES = Detalhes_de_Lotes_cotribuintes_local
            Diario_local70.LOTES_AINDA_CHEIOS = Ficha_de_stock_armazem_local60.Lotes_Não_Vazios
            Dim Detalhes_de_Lotes_ainda_cheios_local As String = ""

            Dim Lote_ainda_cheio_local As LoteNaoVazio
            For Each Lote_ainda_cheio_local In Diario_local70.LOTES_AINDA_CHEIOS
                Detalhes_de_Lotes_ainda_cheios_local &= "[" & "Lote " & Lote_ainda_cheio_local.Id_Lote & "); Preço: (" & Lote_ainda_cheio_local.Preco_Compra & "); Qtd: (" & Lote_ainda_cheio_local.Existencia & ") Total: (" & Lote_ainda_cheio_local.Total & ")]"
                ' Only lots that still hold stock add to the stock total, each through its Total
                ' property.
                Me.STOCK_TOTAL_ACTUAL += Lote_ainda_cheio_local.Total
            Next

            Diario_local70.DETALHES_DE_LOTES_AINDA_CHEIOS = Detalhes_de_Lotes_ainda_cheios_local
            ' Entries are appended in the order the dates were listed.
            Lista_de_diarios70.Add(Diario_local70)
        Next

        Return Lista_de_diarios70
    End Function

End Class
