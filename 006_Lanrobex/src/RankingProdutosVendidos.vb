' Ranks products or services by the total quantity recorded in their detail tables within a date
' range. Each method builds an aggregate query that groups by the item code and sums Quantidade,
' with an optional TOP limit and an ORDER BY on that sum. Each result row becomes one instance,
' and its name is looked up through Produto or Servico. The connection string passed to the
' constructor is stored and reused for the query and for the name lookup objects. Both methods
' share the same query shape and parameter order. They differ only in table, code column and
' lookup class.
Imports System.Data.OleDb
Imports Torvalor

Public Class RankingProdutosVendidos
    Property Nome_Produto As String
    Property QuantidadeVendida As Double
    Property Codigo_Produto As String
    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Returns one entry for each product code that has rows in the range, ordered by total
    ''' quantity.
    ''' </summary>
    Function LISTAR_PRODUTOS_MAIS_VENDIDOS(ByVal Mostrar_C_Final50 As Boolean, ByVal Num_registos50 As Integer, ByVal Ordenacao_ASC_ou_DESC50 As String, ByVal DataI50 As Date, ByVal DataF50 As Date) As List(Of RankingProdutosVendidos)
        Dim DataI As Date = DataI50.Date
        Dim DataF As Date = DataF50.Date
        Dim Objecto_produto As New Produto(Me.String_de_conexao_local80)
        ' A positive count limits the rows, so 5 produces "SELECT TOP 5 CodigoProduto,
        ' sum(Quantidade) ...". Zero or a negative count removes the limit.
        Dim Num_entradas = "TOP " & Num_registos50 & " "
        If Num_registos50 <= 0 Then Num_entradas = ""
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()
        Dim LeitorBaseDeDados As OleDbDataReader = Nothing
        Try
        ' The two BETWEEN ranges are joined with OR. The first uses the dates exactly as passed,
        ' and the second uses them with the time cut to midnight. For example, 10:30 on day 1 to
        ' 09:00 on day 5 matches rows in either that span or midnight day 1 to midnight day 5.
        Dim Condicao_de_data_1 = "CDATE(DataRegistoDiario) BETWEEN ? AND ?"
        Dim Condicao_de_data_2 = " OR CDATE(DataRegistoDiario) BETWEEN ? AND ?"
        Dim Condicao_de_estado = ""
        Dim Condicao As String = " WHERE " & Condicao_de_data_1 & Condicao_de_data_2 & Condicao_de_estado
        Dim Coluna_Final As String = ""
        Dim Campos_da_tabela_principal = "CodigoProduto, sum(Quantidade)"
        Dim Sentido_da_ordenacao As String = UCase(Trim(Ordenacao_ASC_ou_DESC50))
        ' Only ASC or DESC, in any case and with surrounding spaces trimmed, is kept. Anything
        ' else leaves no direction, which SQL treats as ascending.
        If Sentido_da_ordenacao <> "ASC" And Sentido_da_ordenacao <> "DESC" Then Sentido_da_ordenacao = ""
        Dim Ordenacao As String = " ORDER BY sum(Quantidade) " & Sentido_da_ordenacao & ""
        Dim Tabela_principal = Coluna_Final & Campos_da_tabela_principal
        Dim Tabela_secundaria = "tb03DetalheVendaMercadorias"
        Dim Sql_comand = "SELECT " & Num_entradas & "" & Tabela_principal & " FROM " & Tabela_secundaria & "" & Condicao & " GROUP BY CodigoProduto" & Ordenacao & ""

        Comando.CommandText() = Sql_comand
        Comando.CommandType() = CommandType.Text
        Comando.Connection() = Conexao
        ' OleDb binds "?" placeholders by position, so these four must stay in the same order as
        ' the placeholders in the WHERE text.
        Comando.Parameters.Add("?", OleDbType.Date).Value = DataI50
        Comando.Parameters.Add("?", OleDbType.Date).Value = DataF50
        Comando.Parameters.Add("?", OleDbType.Date).Value = DataI
        Comando.Parameters.Add("?", OleDbType.Date).Value = DataF
        LeitorBaseDeDados = Comando.ExecuteReader()
        Dim Lista_registos As New List(Of RankingProdutosVendidos)

        While LeitorBaseDeDados.Read()
            Dim Ranking_est_pro As New RankingProdutosVendidos(Me.String_de_conexao_local80)
            Ranking_est_pro.Codigo_Produto = CStr(LeitorBaseDeDados.Item(0))
            Ranking_est_pro.QuantidadeVendida = CDbl(LeitorBaseDeDados.Item(1))
            ' Each row triggers a separate name lookup through Produto, keyed by the grouped code.
            Ranking_est_pro.Nome_Produto = Objecto_produto.BUSCAR_NOME_DE_UM_PRODUTO_POR_CODIGO_OU_BARCODE(Ranking_est_pro.Codigo_Produto)
            Lista_registos.Add(Ranking_est_pro)
        End While
        Return Lista_registos
        Finally
            ' The reader is closed before the connection, and both close even if the query or a
            ' lookup throws.
            If LeitorBaseDeDados IsNot Nothing Then LeitorBaseDeDados.Close()
            Conexao.Close()
        End Try
    End Function

    ''' <summary>
    ''' Same query and flow as LISTAR_PRODUTOS_MAIS_VENDIDOS, but it reads
    ''' tb011DetalheServicosRealizados grouped by CodigoServico.
    ''' </summary>
    Function LISTAR_SERVICOS_MAIS_VENDIDOS(ByVal Mostrar_C_Final50 As Boolean, ByVal Num_registos50 As Integer, ByVal Ordenacao_ASC_ou_DESC50 As String, ByVal DataI50 As Date, ByVal DataF50 As Date) As List(Of RankingProdutosVendidos)
        Dim DataI As Date = DataI50.Date
        Dim DataF As Date = DataF50.Date
        Dim Objecto_servico As New Servico(Me.String_de_conexao_local80)
        Dim Num_entradas = "TOP " & Num_registos50 & " "
        If Num_registos50 <= 0 Then Num_entradas = ""
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()
        Dim LeitorBaseDeDados As OleDbDataReader = Nothing
        Try
        Dim Condicao_de_data_1 = "CDATE(DataRegistoDiario) BETWEEN ? AND ?"
        Dim Condicao_de_data_2 = " OR CDATE(DataRegistoDiario) BETWEEN ? AND ?"
        Dim Condicao_de_estado = ""
        Dim Condicao As String = " WHERE " & Condicao_de_data_1 & Condicao_de_data_2 & Condicao_de_estado
        Dim Coluna_Final As String = ""
        Dim Campos_da_tabela_principal = "CodigoServico, sum(Quantidade)"
        Dim Sentido_da_ordenacao As String = UCase(Trim(Ordenacao_ASC_ou_DESC50))
        If Sentido_da_ordenacao <> "ASC" And Sentido_da_ordenacao <> "DESC" Then Sentido_da_ordenacao = ""
        Dim Ordenacao As String = " ORDER BY sum(Quantidade) " & Sentido_da_ordenacao & ""
        Dim Tabela_principal = Coluna_Final & Campos_da_tabela_principal
        Dim Tabela_secundaria = "tb011DetalheServicosRealizados"
        Dim Sql_comand = "SELECT " & Num_entradas & "" & Tabela_principal & " FROM " & Tabela_secundaria & "" & Condicao & " GROUP BY CodigoServico" & Ordenacao & ""

        Comando.CommandText() = Sql_comand
        Comando.CommandType() = CommandType.Text
        Comando.Connection() = Conexao
        Comando.Parameters.Add("?", OleDbType.Date).Value = DataI50
        Comando.Parameters.Add("?", OleDbType.Date).Value = DataF50
        Comando.Parameters.Add("?", OleDbType.Date).Value = DataI
        Comando.Parameters.Add("?", OleDbType.Date).Value = DataF
        LeitorBaseDeDados = Comando.ExecuteReader()
        Dim Lista_registos As New List(Of RankingProdutosVendidos)

        While LeitorBaseDeDados.Read()
            Dim Ranking_est_pro As New RankingProdutosVendidos(Me.String_de_conexao_local80)
            ' The service code is stored in Codigo_Produto, so callers read both rankings through
            ' the same properties.
            Ranking_est_pro.Codigo_Produto = CStr(LeitorBaseDeDados.Item(0))
            Ranking_est_pro.QuantidadeVendida = CDbl(LeitorBaseDeDados.Item(1))
            ' The name comes from Servico instead of Produto, one lookup for each ranked service.
            Ranking_est_pro.Nome_Produto = Objecto_servico.BUSCAR_NOME_DE_UM_SERVICO(Ranking_est_pro.Codigo_Produto)
            Lista_registos.Add(Ranking_est_pro)
        End While
        Return Lista_registos
        Finally
            If LeitorBaseDeDados IsNot Nothing Then LeitorBaseDeDados.Close()
            Conexao.Close()
        End Try
    End Function
End Class
