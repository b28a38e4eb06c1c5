' Reads the lots of one product that were registered on a given day from tb03LoteProdutos and
' turns each row into a LoteEntranteParaResumoDiario with unit cost, quantity, expiry date,
' registration date and a rounded total. The connection string given to the constructor is the
' only shared state, and each lot the method builds receives the same string. Default lots ("SIM"
' in LotePadrao) with no positive quantity are left out of the returned list. The connection is
' closed on every exit path.
Imports System.Data.OleDb
Imports System.Windows.Forms
Public Class LoteEntranteParaResumoDiario
    Public Property Id_Lote As String
    Public Property Quantidade_Entrante As Integer
    Public Property Total As Integer
    Public Property Preco_de_Compra As Double
    Public Property Data_Expiracao As Date
    Public Property Data_Compra As Date

    Private Property String_de_conexao_local80 As String

    Public Sub New(String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    Public Function LISTAR_TODOS_LOTES_ORIGINAIS_ENTRADOS_HOJE(Codigo_Produto50 As String,
                                                              Data_Entrada_Diario50 As Date) As List(Of LoteEntranteParaResumoDiario)
        Dim Sql_text, Sql_columns, Sql_columns2, Sql_columns3, Sql_clausula_where As String
        Dim Conexao10 As New OleDb.OleDbConnection
        Dim OleComando10 As New OleDb.OleDbCommand

        Conexao10.ConnectionString = String_de_conexao_local80
        Conexao10.Open()
        Try
        ' The order of these columns must match the ordinal reads in the loop (0 to 5). Column 1
        ' is computed as purchase price plus additional unit cost, so Preco_de_Compra holds the
        ' full unit cost.
        Sql_columns = "CodigoLote, PrecoCompraUnitario + CustoAdicionalUnitario, DataExpiracao, QuantidadeInicial,"
        Sql_columns2 = "DataRegistoDiario, LotePadrao"
        Sql_columns3 = Sql_columns & Sql_columns2
        ' The date parameter is sent as text and turned back into a date by CDATE in the query, so
        ' the text format from CStr must be one the database can parse.
        Sql_clausula_where = "CodigoProduto = ? and CDATE(DataRegistoDiario) = " &
                              "CDATE(?)"
        Sql_text = "SELECT " & Sql_columns3 & " FROM tb03LoteProdutos WHERE " & Sql_clausula_where & ""

        OleComando10.CommandText = Sql_text
        OleComando10.CommandType = CommandType.Text
        OleComando10.Connection = Conexao10
        ' OLE DB parameters are positional, so they must be added in the same order as the ?
        ' markers. A null product code is sent as an empty string.
        OleComando10.Parameters.AddWithValue("?", If(Codigo_Produto50, String.Empty))
        OleComando10.Parameters.AddWithValue("?", CStr(Data_Entrada_Diario50))

        Dim Ler10Leitor As OleDb.OleDbDataReader = OleComando10.ExecuteReader

        Dim Lista20 As New List(Of LoteEntranteParaResumoDiario)
        Dim Contador As Integer = 0
        Dim Lote_Padrao20 As String
        Dim Excluir20 As Boolean
        Dim Lote_entrante20 As LoteEntranteParaResumoDiario

        While Ler10Leitor.Read
            Contador = Contador + 1
            Lote_entrante20 = New LoteEntranteParaResumoDiario(String_de_conexao_local80)
            Lote_entrante20.Id_Lote = Ler10Leitor.GetString(0)
            Lote_entrante20.Preco_de_Compra = Ler10Leitor.GetDouble(1)
            Lote_entrante20.Data_Expiracao = Ler10Leitor.GetDateTime(2)
            Lote_entrante20.Quantidade_Entrante = Ler10Leitor.GetInt32(3)
            Lote_entrante20.Data_Compra = Ler10Leitor.GetDateTime(4)

            Lote_Padrao20 = Ler10Leitor.GetString(5)

            ' CInt rounds half to even. For example, 2.5 × 3 = 7.5 gives 8, and 1.25 × 2 = 2.5
            ' gives 2.
            Lote_entrante20.Total = CInt(Lote_entrante20.Preco_de_Compra * Lote_entrante20.Quantidade_Entrante)
            ' Both conditions must hold, and the text test ignores case. A quantity of 0 with
            ' "Sim" is excluded, while a quantity of 0 with "NAO" is kept.
            Excluir20 = Lote_entrante20.Quantidade_Entrante <= 0 And UCase(Lote_Padrao20) = "SIM"
            If Not Excluir20 Then
                Lista20.Add(Lote_entrante20)
            End If

        End While

        If Lista20.Count <= 0 Then
            Dim SemProdutos As New LoteEstoque(String_de_conexao_local80)
            SemProdutos.Data_Compra = Data_Entrada_Diario50
            SemProdutos.Data_Expiracao = Data_Entrada_Diario50
            SemProdutos.Existencia_Actual = 0 : SemProdutos.Existencia_Inicial = 0
            SemProdutos.Id_Lote = "Vazio"
            SemProdutos.PrecoUnitarioDeCompra = 0
        End If

        Return Lista20
        Finally
            Conexao10.Close()
        End Try
    End Function
End Class
