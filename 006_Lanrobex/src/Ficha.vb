''' <summary>
''' For one product and one date, gathers three lot lists, loaded through LoteNaoVazio, LoteSainte
''' and LoteEntrante on the same connection string. Only the three-argument constructor fills them.
''' The single-argument one stores nothing, leaving the lists and the connection string Nothing. The
''' entrant-lot call takes the product code before the date, unlike the other two.
''' </summary>
Public Class Ficha

    Property Lotes_Entrados_Hoje As List(Of LoteEntrante)
    Property Lotes_Contribuintes As List(Of LoteSainte)
    Property Lotes_Não_Vazios As List(Of LoteNaoVazio)
    Private Property String_de_conexao_local80 As String

    Public Sub New(String_de_conexao_local50 As String)

    End Sub


    Public Sub New(String_de_conexao_local50 As String, Data_Hoje50 As DateTime, Codigo_do_Produto50 As String)

        String_de_conexao_local80 = String_de_conexao_local50
        Dim O_Lote_Nao_Vazio As LoteNaoVazio = New LoteNaoVazio(String_de_conexao_local80)
        Dim Lote_Sainte As LoteSainte = New LoteSainte(String_de_conexao_local80)
        Dim Lote_Entrante As LoteEntrante = New LoteEntrante(String_de_conexao_local80)

        Lotes_Não_Vazios = O_Lote_Nao_Vazio.LISTAR_TODOS_LOTES_ORIGINAIS_NAO_VAZIOS_ATE_ESTA_DATA1(Data_Hoje50, Codigo_do_Produto50)
        Lotes_Contribuintes = Lote_Sainte.LISTAR_LOTES_FORNECEDORES_DESTE_DIA(Data_Hoje50, Codigo_do_Produto50)
        Lotes_Entrados_Hoje = Lote_Entrante.LISTAR_TODOS_LOTES_ORIGINAIS_ENTRADOS_HOJE(Codigo_do_Produto50, Data_Hoje50)


    End Sub


End Class
