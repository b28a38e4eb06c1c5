' Reads and writes rows of tb03LoteProdutos, where each row is one stock lot of a product with its
' purchase price, extra costs, expiry date, initial quantity and remaining quantity (Existencia).
' An instance holds only the connection string given to its constructor. Each query method opens
' its own OleDb connection with it, runs one command whose lot or product code is bound as a
' positional "?" parameter, copies the result into new LoteEstoque objects or a scalar, and closes
' the connection. The insert and the full update then call ACTUALIZAR_ESTATISTICA23, which sums
' Existencia over non-empty lots, finds their earliest expiry and passes both to Produto. Several
' lookups run a count or sum check first and query details only when that check finds rows.
Imports System.Data.OleDb
Imports Torvalor

Public Class LoteEstoque


    ''' <summary>
    ''' Id_Lote to Data_Compra form the set filled by LISTAR_TODOS_LOTES_ORIGINAIS and
    ''' BUSCAR_LOTE_MAIS_ANTIGO_NAO_VAZIO, which put QuantidadeInicial into Existencia_Inicial and
    ''' Existencia into Existencia_Actual; LISTAR_LOTES_DESTE_PRODUTO fills the second set below,
    ''' apart from Id_Lote and Nome_Lote.
    ''' </summary>
    Public Property Id_Lote As String
    Public Property Nome_Lote As String
    Public Property Existencia_Inicial As Integer
    Public Property Existencia_Actual As Integer
    Public Property Data_Expiracao As Date
    Public Property Data_Compra As Date

    ''' <summary>
    ''' These properties mirror the table columns read by LISTAR_LOTES_DESTE_PRODUTO and
    ''' LISTAR_LOTES_JA_VENDIDOS_DESTE_PRODUTO; DataExpiracao and QuantidadeInicial here are
    ''' separate from Data_Expiracao and Existencia_Inicial above.
    ''' </summary>
    Public Property CodigoProduto As String
    Public Property PrecoUnitarioDeCompra As Double
    Public Property DataExpiracao As DateTime
    Public Property UsernameRegisto As String
    Public Property QuantidadeInicial As Integer
    ''' <summary>
    ''' Elsewhere in this class the Existencia column is compared with &gt; 0, summed with GetInt32
    ''' and changed by arithmetic in an UPDATE; this property keeps its value as text after VB's
    ''' implicit conversion.
    ''' </summary>
    Public Property Existencia As String 'em JSON
    Public Property Historico As String 'em JSON
    ''' <summary>
    ''' Filled from the DataRegistoDiario column, which INSERIR_PRODUTO_NO_ESTOQUE11 writes from a
    ''' CDate value; here it holds that value converted to text.
    ''' </summary>
    Public Property DataRegisto As String
    Public Property LotePadrao As Boolean
    Public Property CodigoFornecedor As String
    Public Property NomeFornecedor As String
    Public Property DataCompra As Date
    Public Property PrecoTotalCompra As Double
    Public Property CustoAdicionalTotal As Double
    Public Property CustoAdicionalUnitario As Double
    Public Property NumeroDaFactura As String
    Public Property CustosGeraisTotal As Double
    Public Property CustoDeArmazemTotal As Double

    ''' <summary>
    ''' Every LoteEstoque created inside the methods below receives this same string, so those
    ''' instances work on the same database.
    ''' </summary>
    Private Property String_de_conexao_local80 As String


    ''' <summary>
    ''' The only constructor, so every instance, including those built per row in the list methods,
    ''' needs a connection string.
    ''' </summary>
    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub




    ''' <summary>
    ''' Returns every lot of the product, empty ones included, in whatever order the database
    ''' yields, since there is no ORDER BY. A product with no lots gives an empty list.
    ''' </summary>
    Public Function LISTAR_LOTES_DESTE_PRODUTO(ByVal Codigo_Produto50 As String) As List(Of LoteEstoque)


        Dim OleDbConnectionLocalSql As New OleDb.OleDbConnection
        Dim OleDbCommandLoca4l As New OleDb.OleDbCommand
        OleDbConnectionLocalSql.ConnectionString = String_de_conexao_local80
        OleDbConnectionLocalSql.Open()

        Dim SELECT_string50, SELECT_string60, SELECT_string70, SELECT_string80, SELECT_string90, campos_da_tabela50, string_do_filtro50 As String
        ' The order of this column list is the contract for Item(0) to Item(19) in the loop below;
        ' inserting or moving a column shifts every index after it.
        SELECT_string50 = "CodigoLote, CodigoProduto, PrecoCompraUnitario, DataExpiracao,"
        SELECT_string60 = "Username, QuantidadeInicial,Existencia, Historico,"
        SELECT_string70 = "DataRegistoDiario, LotePadrao, CodigoFornecedor, NomeLote,"
        SELECT_string80 = "DataCompra, PrecoCompraTotal, CustoAdicionalTotal, CustoAdicionalUnitario,"
        SELECT_string90 = "NumeroDaFactura, CustosGeraisTotal, CustosDeArmazemTotal, UsuarioMesmo"
        campos_da_tabela50 = SELECT_string50 & SELECT_string60 & SELECT_string70 & SELECT_string80 & SELECT_string90


        '1. DEFINI  OS FILTROS
        Dim filtroCodigo_Produto50 As String
        ' OleDb binds "?" placeholders by position, so this single placeholder takes the single
        ' parameter added below.
        filtroCodigo_Produto50 = "CodigoProduto = ?"

        string_do_filtro50 = "SELECT " & campos_da_tabela50 & " FROM tb03LoteProdutos WHERE " & filtroCodigo_Produto50 & ""
        OleDbCommandLoca4l.CommandText = string_do_filtro50
        OleDbCommandLoca4l.CommandType = CommandType.Text
        OleDbCommandLoca4l.Connection = OleDbConnectionLocalSql
        ' A Nothing code is sent as an empty string, so it matches only rows whose CodigoProduto
        ' is an empty string.
        OleDbCommandLoca4l.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))
        Dim oleDB90 As OleDbDataReader = OleDbCommandLoca4l.ExecuteReader
        Dim Listinhadelote As New List(Of LoteEstoque)
        Dim Contador50 As Integer = 0
        Dim LoteNaoVazio As LoteEstoque
        Dim str70 As String
        Do While oleDB90.Read
            LoteNaoVazio = New LoteEstoque(String_de_conexao_local80)
            ' Item returns Object and each assignment relies on VB's implicit conversion to the
            ' property's type; a NULL (DBNull) in any of these columns makes that conversion throw
            ' and ends the listing.
            LoteNaoVazio.Id_Lote = oleDB90.Item(0)
            LoteNaoVazio.CodigoProduto = oleDB90.Item(1)
            LoteNaoVazio.PrecoUnitarioDeCompra = oleDB90.Item(2)
            LoteNaoVazio.DataExpiracao = oleDB90.Item(3)
            LoteNaoVazio.UsernameRegisto = oleDB90.Item(4)
            LoteNaoVazio.QuantidadeInicial = oleDB90.Item(5)
            LoteNaoVazio.Existencia = oleDB90.Item(6)
            LoteNaoVazio.Historico = oleDB90.Item(7)
            LoteNaoVazio.DataRegisto = oleDB90.Item(8)
            LoteNaoVazio.LotePadrao = oleDB90.Item(9)
            LoteNaoVazio.CodigoFornecedor = oleDB90.Item(10)
            ' Column 11, NomeLote, goes to Nome_Lote from the first property set.
            LoteNaoVazio.Nome_Lote = oleDB90.Item(11)
            LoteNaoVazio.DataCompra = oleDB90.Item(12)
            LoteNaoVazio.PrecoTotalCompra = oleDB90.Item(13)
            LoteNaoVazio.CustoAdicionalTotal = oleDB90.Item(14)
            LoteNaoVazio.CustoAdicionalUnitario = oleDB90.Item(15)
            LoteNaoVazio.NumeroDaFactura = oleDB90.Item(16)
            LoteNaoVazio.CustosGeraisTotal = oleDB90.Item(17)
            LoteNaoVazio.CustoDeArmazemTotal = oleDB90.Item(18)
            str70 = oleDB90.Item(19)
            Listinhadelote.Add(LoteNaoVazio)
            Contador50 += 1
        Loop

        OleDbConnectionLocalSql.Close()
        Return Listinhadelote
    End Function





    ''' <summary>
    ''' Joins lots with tb03DetalheLoteadoDoItemDeVenda on CodigoLote, so only lots with at least
    ''' one detail row come back. There is no DISTINCT, so a lot appearing in three detail rows is
    ''' returned three times, as three separate objects.
    ''' </summary>
    Public Function LISTAR_LOTES_JA_VENDIDOS_DESTE_PRODUTO(ByVal Codigo_Produto50 As String) As List(Of LoteEstoque)

        Dim OleDbConnectionLocalSql As New OleDb.OleDbConnection
        Dim OleDbCommandLoca4l As New OleDb.OleDbCommand
        OleDbConnectionLocalSql.ConnectionString = String_de_conexao_local80
        OleDbConnectionLocalSql.Open()

        Dim SELECT_string40, SELECT_string50, SELECT_string60, SELECT_string70, tabelas10, campos_da_tabela50, string_do_filtro50, filtros20 As String
        SELECT_string40 = "L.CodigoLote, L.CodigoProduto, L.PrecoCompraUnitario, L.DataExpiracao, L.Username, L.QuantidadeInicial,"
        SELECT_string50 = "L.Existencia, L.Historico, L.DataRegistoDiario, L.LotePadrao, L.CodigoFornecedor, L.NomeLote,"
        SELECT_string60 = "L.DataCompra, L.PrecoCompraTotal, L.CustoAdicionalTotal, L.CustoAdicionalUnitario,"
        SELECT_string70 = "L.NumeroDaFactura, L.CustosGeraisTotal, L.CustosDeArmazemTotal, L.UsuarioMesmo"

        ' The aliases L and K let the select list and filters name L.CodigoLote without ambiguity,
        ' since both tables have a CodigoLote column.
        tabelas10 = "tb03LoteProdutos as L, tb03DetalheLoteadoDoItemDeVenda as K"
        filtros20 = " AND L.CodigoLote = K.CodigoLote"

        '1. DEFINI  OS FILTROS
        Dim filtroCodigo_Produto50 As String
        campos_da_tabela50 = SELECT_string40 & SELECT_string50 & SELECT_string60 & SELECT_string70
        ' The product filter and the join condition share one WHERE clause, giving an inner join.
        filtroCodigo_Produto50 = "L.CodigoProduto = ?" & filtros20

        string_do_filtro50 = "SELECT " & campos_da_tabela50 & " FROM " & tabelas10 & " WHERE " & filtroCodigo_Produto50 & ""
        OleDbCommandLoca4l.CommandText = string_do_filtro50
        OleDbCommandLoca4l.CommandType = CommandType.Text
        OleDbCommandLoca4l.Connection = OleDbConnectionLocalSql
        OleDbCommandLoca4l.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))
        Dim oleDB90 As OleDbDataReader = OleDbCommandLoca4l.ExecuteReader
        Dim Listinhadelote As New List(Of LoteEstoque)


        Dim Contador50 As Integer = 0
        Dim LoteNaoVazio As LoteEstoque
        Dim Historico50 As String
        Do While oleDB90.Read
            LoteNaoVazio = New LoteEstoque(String_de_conexao_local80)
            ' Same index-to-property mapping as in LISTAR_LOTES_DESTE_PRODUTO, because the select
            ' list has the same columns in the same order.
            LoteNaoVazio.Id_Lote = oleDB90.Item(0)
            LoteNaoVazio.CodigoProduto = oleDB90.Item(1)
            LoteNaoVazio.PrecoUnitarioDeCompra = oleDB90.Item(2)
            LoteNaoVazio.DataExpiracao = oleDB90.Item(3)
            LoteNaoVazio.UsernameRegisto = oleDB90.Item(4)
            LoteNaoVazio.QuantidadeInicial = oleDB90.Item(5)
            LoteNaoVazio.Existencia = oleDB90.Item(6)
            LoteNaoVazio.Historico = oleDB90.Item(7)
            LoteNaoVazio.DataRegisto = oleDB90.Item(8)
            LoteNaoVazio.LotePadrao = oleDB90.Item(9)
            LoteNaoVazio.CodigoFornecedor = oleDB90.Item(10)
            LoteNaoVazio.Nome_Lote = oleDB90.Item(11)
            LoteNaoVazio.DataCompra = oleDB90.Item(12)
            LoteNaoVazio.PrecoTotalCompra = oleDB90.Item(13)
            LoteNaoVazio.CustoAdicionalTotal = oleDB90.Item(14)
            LoteNaoVazio.CustoAdicionalUnitario = oleDB90.Item(15)
            LoteNaoVazio.NumeroDaFactura = oleDB90.Item(16)
            LoteNaoVazio.CustosGeraisTotal = oleDB90.Item(17)
            LoteNaoVazio.CustoDeArmazemTotal = oleDB90.Item(18)
            Historico50 = oleDB90.Item(19)
            Listinhadelote.Add(LoteNaoVazio)
            Contador50 += 1
        Loop
        OleDbConnectionLocalSql.Close()
        Return Listinhadelote
    End Function


    ''' <summary>
    ''' Returns NomeLote of the first row with the given lot code. When no row matches, Read returns
    ''' False and Item(0) throws; the Finally block still closes the connection before the exception
    ''' leaves the method.
    ''' </summary>
    Public Function BUSCAR_NOME_DO_LOTE(ByVal St50 As String, ByVal CodigoLote50 As String) As String
        Dim OleDbConnectionLocalSql As New OleDb.OleDbConnection
        Dim OleDbCommandLoca4l As New OleDb.OleDbCommand
        OleDbConnectionLocalSql.ConnectionString = String_de_conexao_local80
        OleDbConnectionLocalSql.Open()

        Dim selectNome_string10, string_do_filtro50 As String
        selectNome_string10 = "NomeLote"

        Dim filtros50 As String = "CodigoLote = ?"
        string_do_filtro50 = "SELECT " & selectNome_string10 & " FROM tb03LoteProdutos WHERE " & filtros50 & ""
        OleDbCommandLoca4l.CommandText = string_do_filtro50
        OleDbCommandLoca4l.CommandType = CommandType.Text
        OleDbCommandLoca4l.Connection = OleDbConnectionLocalSql
        OleDbCommandLoca4l.Parameters.AddWithValue("?", If(CodigoLote50, ""))
        Dim nome50 As String = Nothing
        Try
            Dim oleDB90 As OleDbDataReader = OleDbCommandLoca4l.ExecuteReader
            ' The Boolean from Read is not checked; the value read next comes from the first row.
            oleDB90.Read()
            nome50 = oleDB90.Item(0)
        Finally
            OleDbConnectionLocalSql.Close()
        End Try
        Return nome50
    End Function

    ''' <summary>
    ''' Creates a lot row with a newly numbered code, starting Existencia equal to QuantidadeInicial
    ''' so the lot begins full, then refreshes the product's stock and expiry through
    ''' ACTUALIZAR_ESTATISTICA23. Bad date text or a database error throws; otherwise the result is
    ''' True.
    ''' </summary>
    Public Function INSERIR_PRODUTO_NO_ESTOQUE11(ByVal Codigo_Produto50 As String,
                                                 ByVal Codigo_do_fornecedor50 As String,
                                                 ByVal Preco_Compra50 As String,
                                                 ByVal Data_Expiracao50 As Date,
                                                 ByVal Data_Compra50 As String,
                                                 ByVal Data_Registo50 As String,
                                                 ByVal Comentario50 As String,
                                                 ByVal username50 As String,
                                                 ByVal Quantidade50 As Double,
                                                 ByVal Preco_Compra_Total50 As Double,
                                                 ByVal Custo_Adicional_Unitario50 As Double,
                                                 ByVal Custo_Adicional_Total50 As Double,
                                                 ByVal Numero_Factura80 As String,
                                                 ByVal UsuarioMesmo50 As String) As Boolean
        ' The one number from Buscas.BUSCAR_NOVA_NUMERACAO feeds Numeracao, CodigoLote and
        ' NomeLote alike. For example 12 gives CodigoLote "Lt012" and NomeLote "Ltote nº 12"; the
        ' fixed "Lt0" prefix means 5 gives "Lt05" and 123 gives "Lt0123".
        Dim ProximaNumeracao10 As Integer = Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb03LoteProdutos", "Numeracao")
        Dim CodigoLote20 As String = "Lt0" & ProximaNumeracao10
        Dim nome_Lote20 As String = "Ltote nº " & ProximaNumeracao10
        Dim OleDbConnectionLocalSql As New OleDb.OleDbConnection
        Dim OleDbCommandLoca4l As New OleDb.OleDbCommand
        OleDbConnectionLocalSql.ConnectionString = String_de_conexao_local80
        OleDbConnectionLocalSql.Open()
        Dim PrimeraParte10, PrimeraParte20, PrimeraParte30, PrimeraParte40, PrimeraParte50, nome_das_colunas50, string_de_conexao80 As String
        ' The 21 column names here must stay in the same order as the VALUES pieces built below.
        PrimeraParte10 = "Numeracao, CodigoLote, CodigoProduto, PrecoCompraUnitario,"
        PrimeraParte20 = "DataExpiracao, Username, QuantidadeInicial, Existencia,"
        PrimeraParte30 = "Historico, DataRegistoDiario, LotePadrao, CodigoFornecedor,"
        PrimeraParte40 = "NomeLote, DataCompra, PrecoCompraTotal, CustoAdicionalTotal,"
        PrimeraParte50 = "CustoAdicionalUnitario, NumeroDaFactura, CustosGeraisTotal, CustosDeArmazemTotal, UsuarioMesmo"
        nome_das_colunas50 = PrimeraParte10 & PrimeraParte20 & PrimeraParte30 & PrimeraParte40 & PrimeraParte50

        Dim SecundariaParte10, SecundariaParte20, SecundariaParte30, SecundariaParte40, SecundariaParte50, secunda_parte_String50 As String
        ' Numeracao is written unquoted and CodigoLote as a quoted literal; the two "?" that
        ' follow take the first two bound parameters.
        SecundariaParte10 = "" & ProximaNumeracao10 & ",  '" &
        CodigoLote20 & "', ?, ?,"
        ' Quantidade50 is written twice, to QuantidadeInicial and Existencia. The expiry date is
        ' embedded as the text VB produces from the Date value.
        SecundariaParte20 = " '" & Data_Expiracao50 & "', ?, '" & Quantidade50 & "', '" & Quantidade50 & "',"
        ' CDate turns the text arguments into dates and throws InvalidCastException when the text
        ' is not a date, before the command runs. Every new lot gets LotePadrao 'Não'.
        SecundariaParte30 = "?, '" & CDate(Data_Registo50) & "', 'Não', ?,"
        SecundariaParte40 = " '" & nome_Lote20 & "', '" & CDate(Data_Compra50) & "', '" & Preco_Compra_Total50 & "', '" & Custo_Adicional_Total50 & "',"
        SecundariaParte50 = "'" & Custo_Adicional_Unitario50 & "', ?,'0', '0', ?"
        Dim Quarta_parte90 As String
        Quarta_parte90 = ""

        ' The VALUES pieces map one to one, in order, to the 21 columns in nome_das_colunas50.
        ' PrecoCompraTotal, CustoAdicionalTotal and CustoAdicionalUnitario receive the caller's
        ' Preco_Compra_Total50, Custo_Adicional_Total50 and Custo_Adicional_Unitario50.
        ' CustosGeraisTotal and CustosDeArmazemTotal receive the literal '0'.
        secunda_parte_String50 = SecundariaParte10 & SecundariaParte20 & SecundariaParte30 & SecundariaParte40 & SecundariaParte50 & Quarta_parte90
        string_de_conexao80 = "INSERT INTO tb03LoteProdutos (" & nome_das_colunas50 & ") VALUES (" & secunda_parte_String50 & ")"

        OleDbCommandLoca4l.CommandText = string_de_conexao80
        OleDbCommandLoca4l.CommandType = CommandType.Text
        OleDbCommandLoca4l.Connection = OleDbConnectionLocalSql
        ' The seven parameters follow the order of the "?" in the VALUES text: CodigoProduto,
        ' PrecoCompraUnitario, Username, Historico (from Comentario50), CodigoFornecedor,
        ' NumeroDaFactura, UsuarioMesmo. Adding or reordering a placeholder means moving the
        ' matching line here.
        OleDbCommandLoca4l.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))
        OleDbCommandLoca4l.Parameters.AddWithValue("?", If(Preco_Compra50, ""))
        OleDbCommandLoca4l.Parameters.AddWithValue("?", If(username50, ""))
        OleDbCommandLoca4l.Parameters.AddWithValue("?", If(Comentario50, ""))
        OleDbCommandLoca4l.Parameters.AddWithValue("?", If(Codigo_do_fornecedor50, ""))
        OleDbCommandLoca4l.Parameters.AddWithValue("?", If(Numero_Factura80, ""))
        OleDbCommandLoca4l.Parameters.AddWithValue("?", If(UsuarioMesmo50, ""))
        Dim leitor_de_dados As OleDbDataReader = OleDbCommandLoca4l.ExecuteReader

        OleDbConnectionLocalSql.Close()

        ' A separate instance on the same connection string; calling ACTUALIZAR_ESTATISTICA23 on
        ' this instance would have the same effect.
        Dim Instanciador10 As New LoteEstoque(String_de_conexao_local80)

        Dim estado10 As Boolean
        ' The method returns True once the insert and the refresh have run without throwing; the
        ' Boolean from the refresh does not change the result.
        estado10 = Instanciador10.ACTUALIZAR_ESTATISTICA23(Codigo_Produto50)

        Return True
    End Function

    ''' <summary>
    ''' Adds unit purchase price and unit additional cost in SQL for one lot, then rounds with CInt,
    ''' which rounds halves to even: 10.2 + 1.5 = 11.7 gives 12, 12.5 gives 12, 13.5 gives 14. If no
    ''' lot matches, Read finds no row and GetDouble throws.
    ''' </summary>
    Public Function BUSCAR_PRECO_DE_COMPRA_DO_PRODUTO_DE_UM_LOTE(ByVal Codigo_LOTE50 As String) As Integer

        Dim OleDbConnectionLocalSql As New OleDb.OleDbConnection
        Dim OleDbCommandLoca4l As New OleDb.OleDbCommand
        OleDbConnectionLocalSql.ConnectionString = String_de_conexao_local80
        OleDbConnectionLocalSql.Open()

        Dim selectPreco_string10, string_do_filtro50 As String
        Dim PrecoUniario20 As Integer

        selectPreco_string10 = "PrecoCompraUnitario + CustoAdicionalUnitario"

        Dim filtros50 As String = "CodigoLote = ?"
        string_do_filtro50 = "SELECT " & selectPreco_string10 & " FROM tb03LoteProdutos WHERE " & filtros50 & ""
        OleDbCommandLoca4l.CommandText = string_do_filtro50
        OleDbCommandLoca4l.CommandType = CommandType.Text
        OleDbCommandLoca4l.Connection = OleDbConnectionLocalSql
        OleDbCommandLoca4l.Parameters.AddWithValue("?", If(Codigo_LOTE50, ""))
        Dim oleDB90 As OleDbDataReader = OleDbCommandLoca4l.ExecuteReader
        oleDB90.Read()
        PrecoUniario20 = CInt(oleDB90.GetDouble(0))
        OleDbConnectionLocalSql.Close()
        Return PrecoUniario20
    End Function

    ''' <summary>
    ''' Rewrites the editable fields of one lot. It returns True and refreshes the product's stock
    ''' and expiry only when exactly one row was updated.
    ''' </summary>
    Public Function ACTUALIZAR_DADOS_DO_LOTE11(ByVal CodigoProduto50 As String,
                                               ByVal Codigo_Lote50 As String,
                                               ByVal Preco_Compra_Unitario50 As String,
                                               ByVal Data_Expiracao50 As Date,
                                               ByVal Quantidade50 As Integer,
                                               ByVal Historico50 As String,
                                               ByVal Codigo_Fornecedor50 As String,
                                               ByVal Preco_total_de_Compra50 As Double,
                                               ByVal Custo_Adicional_unitario50 As Double,
                                               ByVal Custo_Adicional_total50 As Double,
                                               ByVal Numero_Factura50 As String,
                                               ByVal Custos_GeraisXML50 As Object,
                                               ByVal Custo_de_armazem80 As Double) As Boolean
        Dim OleDbConnectionLocalSql As New OleDb.OleDbConnection
        Dim OleDbCommandLoca4l As New OleDb.OleDbCommand
        OleDbConnectionLocalSql.ConnectionString = String_de_conexao_local80
        OleDbConnectionLocalSql.Open()

        Dim parte_10, parte_20, parte_30, parte_40, parte_50, parte_60, SETITEMS_string10, string_de_conexao70 As String
        ' The expiry date is embedded as text; the "?" for PrecoCompraUnitario is the first bound
        ' parameter.
        parte_10 = "PrecoCompraUnitario = ?, DataExpiracao = '" & Data_Expiracao50 & "',"
        ' Existencia moves by the change in quantity, so any amount already taken from the lot is
        ' kept. It is set before QuantidadeInicial so that it reads the old initial quantity.
        parte_20 = "Existencia = Existencia + " & Quantidade50 & " - QuantidadeInicial, QuantidadeInicial = " & Quantidade50 & ","
        ' Historico is replaced as a whole with Historico50.
        parte_30 = "Historico = ?, CodigoFornecedor = ?,"
        parte_40 = "PrecoCompraTotal = '" & Preco_total_de_Compra50 & "',"
        parte_50 = "CustoAdicionalTotal = '" & Custo_Adicional_total50 & "',"
        ' CustosGeraisTotal is bound from Custos_GeraisXML50, an Object passed with whatever type
        ' the caller supplies; the other numeric values here are embedded as quoted text.
        parte_60 = "CustoAdicionalUnitario = '" & Custo_Adicional_unitario50 & "', NumeroDaFactura = ?, CustosGeraisTotal = ?, CustosDeArmazemTotal = '" & Custo_de_armazem80 & "'"
        ' Worked case for the Existencia step: QuantidadeInicial 100 and Existencia 70 (30 already
        ' used) with a new quantity of 120 give Existencia 70 + 120 - 100 = 90 and
        ' QuantidadeInicial 120. A new quantity below the amount used, such as 20, gives a
        ' negative Existencia of -10.
        SETITEMS_string10 = parte_10 & parte_20 & parte_30 & parte_40 & parte_50 & parte_60

        string_de_conexao70 = "UPDATE tb03LoteProdutos SET " & SETITEMS_string10 & " WHERE CodigoLote = ?"

        OleDbCommandLoca4l.CommandText = string_de_conexao70
        OleDbCommandLoca4l.CommandType = CommandType.Text
        OleDbCommandLoca4l.Connection = OleDbConnectionLocalSql
        ' Six parameters in the order of the "?" in the SQL: PrecoCompraUnitario, Historico,
        ' CodigoFornecedor, NumeroDaFactura, CustosGeraisTotal, and the lot code for the WHERE
        ' clause last.
        OleDbCommandLoca4l.Parameters.AddWithValue("?", If(Preco_Compra_Unitario50, ""))
        OleDbCommandLoca4l.Parameters.AddWithValue("?", If(Historico50, ""))
        OleDbCommandLoca4l.Parameters.AddWithValue("?", If(Codigo_Fornecedor50, ""))
        OleDbCommandLoca4l.Parameters.AddWithValue("?", If(Numero_Factura50, ""))
        OleDbCommandLoca4l.Parameters.AddWithValue("?", If(Custos_GeraisXML50, ""))
        OleDbCommandLoca4l.Parameters.AddWithValue("?", If(Codigo_Lote50, ""))
        Dim leitor_de_dados As OleDbDataReader = OleDbCommandLoca4l.ExecuteReader
        ' For an UPDATE run through ExecuteReader, RecordsAffected gives the number of rows
        ' changed; it is read before the connection closes.
        Dim numero_de_linhas As Integer = leitor_de_dados.RecordsAffected
        OleDbConnectionLocalSql.Close()
        ' Zero rows (unknown code) or more than one row (repeated code) return False with no
        ' refresh; in the second case the rows have already been changed.
        If numero_de_linhas = 1 Then
            ACTUALIZAR_ESTATISTICA23(CodigoProduto50)
            Return True
        Else : Return False
        End If
    End Function
    ''' <summary>
    ''' Changes only the two additional-cost columns of a lot. It does not call
    ''' ACTUALIZAR_ESTATISTICA23, which reads only Existencia and DataExpiracao, neither of which
    ''' changes here.
    ''' </summary>
    Public Function ACTUALIZAR_SO_CUSTOS_ADICIONAIS_DO_LOTE(ByVal Codigo_Lote50 As String, ByVal Custo_Adicional_unitario50 As Double, ByVal Custo_Adicional_total50 As Double) As Boolean
        Dim OleDbConnectionLocalSql As New OleDb.OleDbConnection
        Dim OleDbCommandLoca4l As New OleDb.OleDbCommand
        OleDbConnectionLocalSql.ConnectionString = String_de_conexao_local80
        OleDbConnectionLocalSql.Open()
        Dim AtualizadorNumerico10, AtualizadorNumerico20, linha_actualizadora50, string_de_conexao70 As String
        ' Both amounts are embedded as quoted text; the lot code is the only bound parameter.
        AtualizadorNumerico10 = "CustoAdicionalTotal = '" & Custo_Adicional_total50 & "',"
        AtualizadorNumerico20 = "CustoAdicionalUnitario = '" & Custo_Adicional_unitario50 & "'"
        linha_actualizadora50 = AtualizadorNumerico10 & AtualizadorNumerico20
        string_de_conexao70 = "UPDATE tb03LoteProdutos SET " & linha_actualizadora50 & " WHERE CodigoLote = ?"
        OleDbCommandLoca4l.CommandText = string_de_conexao70
        OleDbCommandLoca4l.CommandType = CommandType.Text
        OleDbCommandLoca4l.Connection = OleDbConnectionLocalSql
        OleDbCommandLoca4l.Parameters.AddWithValue("?", If(Codigo_Lote50, ""))
        Dim leitor_de_dados As OleDbDataReader = OleDbCommandLoca4l.ExecuteReader
        Dim numero_de_linhas As Integer = leitor_de_dados.RecordsAffected
        OleDbConnectionLocalSql.Close()
        ' True only when exactly one row was updated.
        If numero_de_linhas = 1 Then Return True Else : Return False
    End Function


    ''' <summary>
    ''' Sets only the expiry date, passing the text through the database's CDATE. It does not
    ''' refresh the product, so the product's expiry stays as it was until a method that calls
    ''' ACTUALIZAR_ESTATISTICA23 runs.
    ''' </summary>
    Public Function ACTUALIZAR_DATA_DE_EXPIRACAO(ByVal IdLote50 As String, ByVal DataExpiracao50 As Date) As Boolean
        Dim OleDbConnectionLocalSql As New OleDb.OleDbConnection
        Dim OleDbCommandLoca4l As New OleDb.OleDbCommand
        OleDbConnectionLocalSql.ConnectionString = String_de_conexao_local80
        OleDbConnectionLocalSql.Open()

        Dim data10, string_de_conexao70 As String
        data10 = "DataExpiracao = CDATE('" & DataExpiracao50 & "')"
        string_de_conexao70 = "UPDATE tb03LoteProdutos SET " & data10 & " WHERE CodigoLote = ?"
        OleDbCommandLoca4l.CommandText = string_de_conexao70
        OleDbCommandLoca4l.CommandType = CommandType.Text
        OleDbCommandLoca4l.Connection = OleDbConnectionLocalSql
        OleDbCommandLoca4l.Parameters.AddWithValue("?", If(IdLote50, ""))
        Dim leitor_de_dados As OleDbDataReader = OleDbCommandLoca4l.ExecuteReader
        Dim numero_de_linhas As Integer = leitor_de_dados.RecordsAffected
        OleDbConnectionLocalSql.Close()
        If numero_de_linhas = 1 Then Return True Else : Return False
    End Function


    ''' <summary>
    ''' Lists every lot of the product, empty ones included, with five columns only, into the first
    ''' property set. The typed getters throw when a value is NULL or stored as a different type,
    ''' for example GetInt32 on a non-integer column.
    ''' </summary>
    Public Function LISTAR_TODOS_LOTES_ORIGINAIS(ByVal Codigo_Produto50 As String) As List(Of LoteEstoque)
        Dim OleDbConnectionLocalSql As New OleDb.OleDbConnection
        Dim OleDbCommandLoca4l As New OleDb.OleDbCommand
        OleDbConnectionLocalSql.ConnectionString = String_de_conexao_local80
        OleDbConnectionLocalSql.Open()
        Dim parte_10, parte_20, parte_30, SETITEMS_string10, string_de_conexao70 As String
        parte_10 = "CodigoLote, PrecoCompraUnitario, DataExpiracao, QuantidadeInicial, Existencia"
        parte_20 = ""

        SETITEMS_string10 = parte_10 & parte_20

        parte_30 = "CodigoProduto = ?"
        string_de_conexao70 = "SELECT " & SETITEMS_string10 & " FROM tb03LoteProdutos WHERE " & parte_30 & ""


        OleDbCommandLoca4l.CommandText = string_de_conexao70
        OleDbCommandLoca4l.CommandType = CommandType.Text
        OleDbCommandLoca4l.Connection = OleDbConnectionLocalSql
        OleDbCommandLoca4l.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))
        Dim leitor_de_dados As OleDbDataReader = OleDbCommandLoca4l.ExecuteReader
        Dim parte80 As New List(Of LoteEstoque)
        Dim contador50 As Integer = 0
        Dim loteporaquinar30 As LoteEstoque
        Do While leitor_de_dados.Read
            loteporaquinar30 = New LoteEstoque(String_de_conexao_local80)
            ' Index 3 (QuantidadeInicial) goes to Existencia_Inicial and index 4 (Existencia) to
            ' Existencia_Actual.
            loteporaquinar30.Id_Lote = leitor_de_dados.GetString(0)
            loteporaquinar30.PrecoUnitarioDeCompra = leitor_de_dados.GetDouble(1)
            loteporaquinar30.Data_Expiracao = leitor_de_dados.GetDateTime(2)
            loteporaquinar30.Existencia_Inicial = leitor_de_dados.GetInt32(3)
            loteporaquinar30.Existencia_Actual = leitor_de_dados.GetInt32(4)
            parte80.Add(loteporaquinar30)
            contador50 += 1
        Loop
        OleDbConnectionLocalSql.Close()

        Return parte80
    End Function

    '--lista todos lotes deste produto dando nos o lote com data de expiraçao mais antiga primeiro
    Public Function BUSCAR_LOTE_MAIS_ANTIGO_NAO_VAZIO(ByVal Codigo_Produto50 As String) As LoteEstoque
        ' Returns the non-empty lot with the earliest expiry. For example, if lot A expires first
        ' but has Existencia 0, and lot B expires next with 5 units, the filter drops A and B is
        ' returned. With no non-empty lot, Read finds no row and GetString throws;
        ' BUSCAR_DATA_EXPIRACAO_DO_LOTE_MAIS_ANTIGO avoids that case by checking
        ' EXISTE_LOTE_NAO_VAZIO first.
        Dim OleDbConnectionLocalSql As New OleDb.OleDbConnection
        Dim OleDbCommandLoca4l As New OleDb.OleDbCommand
        OleDbConnectionLocalSql.ConnectionString = String_de_conexao_local80
        OleDbConnectionLocalSql.Open()
        Dim parte_10, parte_20, parte_30, SETITEMS_string10, string_de_conexao70 As String
        parte_10 = "CodigoLote, PrecoCompraUnitario, DataExpiracao, QuantidadeInicial, Existencia"
        parte_20 = ""
        ' Sorting ascending puts the earliest date first; among lots with equal dates the query
        ' sets no order.
        Dim filtro70 As String = " ORDER BY DataExpiracao ASC"
        SETITEMS_string10 = parte_10 & parte_20
        parte_30 = "CodigoProduto = ? AND Existencia > 0"
        string_de_conexao70 = "SELECT " & SETITEMS_string10 & " FROM tb03LoteProdutos WHERE " & parte_30 & "" & filtro70 & ""
        OleDbCommandLoca4l.CommandText = string_de_conexao70
        OleDbCommandLoca4l.CommandType = CommandType.Text
        OleDbCommandLoca4l.Connection = OleDbConnectionLocalSql
        OleDbCommandLoca4l.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))
        Dim leitor_de_dados As OleDbDataReader = OleDbCommandLoca4l.ExecuteReader
        Dim parte80 As New List(Of LoteEstoque)
        Dim contador50 As Integer = 0
        Dim loteporaquinar30 As LoteEstoque

        ' Only the first row is read, so only the first lot of the sorted result is used.
        leitor_de_dados.Read()
        contador50 += 1
        loteporaquinar30 = New LoteEstoque(String_de_conexao_local80)
        loteporaquinar30.Id_Lote = leitor_de_dados.GetString(0)
        loteporaquinar30.PrecoUnitarioDeCompra = leitor_de_dados.GetDouble(1)
        loteporaquinar30.Data_Expiracao = leitor_de_dados.GetDateTime(2)
        loteporaquinar30.Existencia_Inicial = leitor_de_dados.GetInt32(3)
        loteporaquinar30.Existencia_Actual = leitor_de_dados.GetInt32(4)
        parte80.Add(loteporaquinar30)

        OleDbConnectionLocalSql.Close()


        Return loteporaquinar30
    End Function


    ''' <summary>
    ''' Recomputes the product's figures from its lots in a fixed order: total remaining quantity,
    ''' then earliest expiry, then one call to Produto.ACTUALIZAR_DATA_DE_EXPIRACAO_E_STOCK with
    ''' both. The result mirrors that call's result.
    ''' </summary>
    Public Function ACTUALIZAR_ESTATISTICA23(ByVal CodigoProduto50 As String) As Boolean
        Dim Data_expiracao10 As Date

        Dim InstanciadorProduto10 As New Produto(String_de_conexao_local80)
        ' Sum of Existencia over lots with Existencia > 0, or 0 when there are none.
        Dim quantidade_existente50 As Integer = BUSCAR_QUANTIDADE_EXISTENTE_NO_ESTOQUE_DESTE_PRODUTO_AGORA(CodigoProduto50)
        ' When no lot has stock, this returns today plus 90 days rather than a lot's date.
        Data_expiracao10 = BUSCAR_DATA_EXPIRACAO_DO_LOTE_MAIS_ANTIGO(CodigoProduto50)
        Dim estado60 As Boolean = InstanciadorProduto10.ACTUALIZAR_DATA_DE_EXPIRACAO_E_STOCK(CodigoProduto50, Data_expiracao10, quantidade_existente50)
        If estado60 = True Then Return True Else : Return False
    End Function

    ''' <summary>
    ''' Returns the earliest expiry among lots that still have stock. The EXISTE_LOTE_NAO_VAZIO
    ''' check runs the same filter first, so the single Read below has a row to read when both
    ''' queries see the same data.
    ''' </summary>
    Public Function BUSCAR_DATA_EXPIRACAO_DO_LOTE_MAIS_ANTIGO(ByVal Codigo_Produto50 As String) As Date

        Dim temvagas20 As Boolean = EXISTE_LOTE_NAO_VAZIO(Codigo_Produto50)

        If temvagas20 = True Then
            Dim OleDbConnectionLocalSql As New OleDb.OleDbConnection
            Dim OleDbCommandLoca4l As New OleDb.OleDbCommand
            OleDbConnectionLocalSql.ConnectionString = String_de_conexao_local80
            OleDbConnectionLocalSql.Open()
            Dim parte_10, parte_20, string_de_conexao70 As String
            parte_10 = "DataExpiracao"
            Dim filtro70 As String = " ORDER BY DataExpiracao ASC"


            parte_20 = "CodigoProduto = ? AND Existencia > 0"
            string_de_conexao70 = "SELECT " & parte_10 & " FROM tb03LoteProdutos WHERE " & parte_20 & "" & filtro70 & ""
            OleDbCommandLoca4l.CommandText = string_de_conexao70
            OleDbCommandLoca4l.CommandType = CommandType.Text
            OleDbCommandLoca4l.Connection = OleDbConnectionLocalSql
            OleDbCommandLoca4l.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))
            Dim leitor_de_dados As OleDbDataReader = OleDbCommandLoca4l.ExecuteReader
            leitor_de_dados.Read()
            ' The first row of the ascending sort holds the earliest expiry.
            Dim resultante10 As Date = leitor_de_dados.Item(0)
            OleDbConnectionLocalSql.Close()
            Return resultante10
        Else
            ' Fallback when no lot has stock: today's date with time 00:00 plus 90 days; run on
            ' day D, the result is D + 90 at midnight.
            Dim Data_mais_noventa10 As Date = Now.Date.AddDays(90)
            Return Data_mais_noventa10
        End If


    End Function


    ''' <summary>
    ''' COUNT returns one row even when nothing matches, holding 0, so Read and Item(0) work for an
    ''' unknown product too. True when at least one lot of the product has Existencia &gt; 0.
    ''' </summary>
    Public Function EXISTE_LOTE_NAO_VAZIO(ByVal CodigoProduto50 As String) As Boolean
        Dim OleDbConnectionLocalSql As New OleDb.OleDbConnection
        Dim OleDbCommandLoca4l As New OleDb.OleDbCommand
        OleDbConnectionLocalSql.ConnectionString = String_de_conexao_local80
        OleDbConnectionLocalSql.Open()

        Dim filtro40, String_de_conexao20 As String

        filtro40 = " WHERE CodigoProduto = ? AND Existencia > 0"
        String_de_conexao20 = "SELECT COUNT(CodigoProduto) FROM tb03LoteProdutos" & filtro40 & ""

        OleDbCommandLoca4l.CommandText = String_de_conexao20
        OleDbCommandLoca4l.CommandType = CommandType.Text
        OleDbCommandLoca4l.Connection = OleDbConnectionLocalSql
        OleDbCommandLoca4l.Parameters.AddWithValue("?", If(CodigoProduto50, ""))
        Dim Leitor90 As OleDbDataReader = OleDbCommandLoca4l.ExecuteReader

        Leitor90.Read()
        ' Item(0) is converted to Integer implicitly.
        Dim quantidbde_encontrada30 As Integer = Leitor90.Item(0)

        OleDbConnectionLocalSql.Close()
        If quantidbde_encontrada30 > 0 Then Return True Else : Return False
    End Function


    ''' <summary>
    ''' Deletes every row with this lot code and returns True when at least one went, so repeated
    ''' codes are all removed and still report success. The product's stock and expiry are not
    ''' recomputed here.
    ''' </summary>
    Public Function EXCLUIR_ESTE_LOTE(ByVal Codigo_Lote50 As String) As Boolean
        Dim OleDbConnectionLocalSql As New OleDb.OleDbConnection
        Dim OleDbCommandLoca4l As New OleDb.OleDbCommand
        OleDbConnectionLocalSql.ConnectionString = String_de_conexao_local80
        OleDbConnectionLocalSql.Open()
        Dim String_de_conexao40 As String


        String_de_conexao40 = "DELETE FROM tb03LoteProdutos WHERE CodigoLote = ?"


        OleDbCommandLoca4l.CommandText = String_de_conexao40
        OleDbCommandLoca4l.CommandType = CommandType.Text
        OleDbCommandLoca4l.Connection = OleDbConnectionLocalSql
        OleDbCommandLoca4l.Parameters.AddWithValue("?", If(Codigo_Lote50, ""))
        Dim Leitor_de_dados20 As OleDbDataReader = OleDbCommandLoca4l.ExecuteReader
        Dim numero_de_linhas30 As Integer = Leitor_de_dados20.RecordsAffected
        OleDbConnectionLocalSql.Close()
        If numero_de_linhas30 >= 1 Then Return True Else : Return False
    End Function

    ''' <summary>
    ''' Adds up Existencia row by row on the client over lots with Existencia &gt; 0, starting from
    ''' 0, so a product without stock gives 0. Lots holding 5, 0 and 12 give 17, the empty lot being
    ''' filtered out by the query. GetInt32 requires the column to be a 32-bit integer, and a total
    ''' above Integer.MaxValue throws OverflowException.
    ''' </summary>
    Public Function BUSCAR_QUANTIDADE_EXISTENTE_NO_ESTOQUE_DESTE_PRODUTO_AGORA(ByVal Codigo_Produto50 As String) As Integer
        Dim OleDbConnectionLocalSql As New OleDb.OleDbConnection
        Dim OleDbCommandLoca4l As New OleDb.OleDbCommand
        OleDbConnectionLocalSql.ConnectionString = String_de_conexao_local80
        OleDbConnectionLocalSql.Open()

        Dim parteDeSelect_filtro10, string_do_filtro50 As String
        Dim quantidadeExistente_media_de_Compra20 As Integer

        parteDeSelect_filtro10 = "Existencia"

        Dim filtro50 As String = "CodigoProduto = ? AND Existencia > 0"
        string_do_filtro50 = "SELECT " & parteDeSelect_filtro10 & " FROM tb03LoteProdutos WHERE " & filtro50 & ""
        OleDbCommandLoca4l.CommandText = string_do_filtro50
        OleDbCommandLoca4l.CommandType = CommandType.Text
        OleDbCommandLoca4l.Connection = OleDbConnectionLocalSql
        OleDbCommandLoca4l.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))
        Dim oleDB90 As OleDbDataReader = OleDbCommandLoca4l.ExecuteReader
        quantidadeExistente_media_de_Compra20 = 0

        Do While oleDB90.Read()
            quantidadeExistente_media_de_Compra20 += oleDB90.GetInt32(0)
        Loop

        OleDbConnectionLocalSql.Close()
        Return quantidadeExistente_media_de_Compra20
    End Function

    ''' <summary>
    ''' Counts all lots of the product, empty ones included, so it is True once any lot has been
    ''' inserted and is still in the table.
    ''' </summary>
    Public Function JA_HOUVE_ENTRADA_DESTE_PRODUTO(ByVal Codigo_Produto50 As String) As Boolean


        Dim OleDbConnectionLocalSql As New OleDb.OleDbConnection
        Dim OleDbCommandLoca4l As New OleDb.OleDbCommand
        OleDbConnectionLocalSql.ConnectionString = String_de_conexao_local80
        OleDbConnectionLocalSql.Open()


        Dim filtro40, String_de_conexao20 As String

        filtro40 = "CodigoProduto = ?"
        String_de_conexao20 = "SELECT count(CodigoLote) FROM tb03LoteProdutos WHERE " & filtro40 & ""

        OleDbCommandLoca4l.CommandText = String_de_conexao20
        OleDbCommandLoca4l.CommandType = CommandType.Text
        OleDbCommandLoca4l.Connection = OleDbConnectionLocalSql
        OleDbCommandLoca4l.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))
        Dim Leitor90 As OleDbDataReader = OleDbCommandLoca4l.ExecuteReader

        Leitor90.Read()
        Dim quantidbde_encontrada30 As Integer = Leitor90.Item(0)

        OleDbConnectionLocalSql.Close()
        Return quantidbde_encontrada30 > 0

    End Function
    ''' <summary>
    ''' MAX over no rows yields one NULL row, which GetDateTime would reject, so
    ''' JA_HOUVE_ENTRADA_DESTE_PRODUTO is checked first and "Sem entradas" is returned instead.
    ''' Otherwise the result is the latest DataRegistoDiario among all the product's lots, empty
    ''' ones included, converted to text by CStr.
    ''' </summary>
    Public Function BUSCAR_DATA_DA_ULTIMA_ENTRADA(ByVal Codigo_Produto50 As String) As String
        ' A new instance on the same connection string; the call below would give the same answer
        ' on Me.
        Dim InstanciaDeLOTE10 As New LoteEstoque(String_de_conexao_local80)

        Dim tem_entrada10 As Boolean = InstanciaDeLOTE10.JA_HOUVE_ENTRADA_DESTE_PRODUTO(Codigo_Produto50)
        If tem_entrada10 = True Then
            Dim OleDbConnectionLocalSql As New OleDb.OleDbConnection
            Dim OleDbCommandLoca4l As New OleDb.OleDbCommand
            OleDbConnectionLocalSql.ConnectionString = String_de_conexao_local80
            OleDbConnectionLocalSql.Open()

            Dim string_do_filtro30 As String
            Dim resultado_antigo10 As String

            Dim filtro50 As String = "CodigoProduto = ?"
            string_do_filtro30 = "SELECT MAX(DataRegistoDiario) FROM tb03LoteProdutos WHERE " & filtro50 & ""
            OleDbCommandLoca4l.CommandText = string_do_filtro30
            OleDbCommandLoca4l.CommandType = CommandType.Text
            OleDbCommandLoca4l.Connection = OleDbConnectionLocalSql
            OleDbCommandLoca4l.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))
            Dim oleDB90 As OleDbDataReader = OleDbCommandLoca4l.ExecuteReader
            oleDB90.Read()


            resultado_antigo10 = CStr(oleDB90.GetDateTime(0))
            OleDbConnectionLocalSql.Close()
            Return resultado_antigo10
        Else : Return "Sem entradas"
        End If

    End Function


    ''' <summary>
    ''' Returns the maximum, minimum or plain average of unit price plus unit additional cost over
    ''' lots with stock. The mode is matched case-insensitively, so "max", "Min" and "MED" all work.
    ''' Lots at 10 + 2 and 14 + 1 give MAX 15, MIN 12 and MED 13.5; the average does not weigh lots
    ''' by quantity. An unknown mode or no stock returns 0.
    ''' </summary>
    Public Function BUSCAR_PRECO_MAX_MIN_OU_MEDIO_DESTE_PRODUTO(ByVal Codigo_Produto50 As String, Unidade_Min_Max_ou_Med50 As String) As Double
        Dim InstaciadoLote10 As New LoteEstoque(String_de_conexao_local80)
        ' A quantity above 0 means at least one lot passes the same CodigoProduto and Existencia >
        ' 0 filter used below, so the aggregate has rows to work on.
        Dim quantidade_existente50 As Integer = InstaciadoLote10.BUSCAR_QUANTIDADE_EXISTENTE_NO_ESTOQUE_DESTE_PRODUTO_AGORA(Codigo_Produto50)
        If quantidade_existente50 > 0 Then
            Dim funcao_string10 As String = "Vazio"

            ' "Vazio" remains only when none of the three modes matched, which the check below
            ' turns into a return value of 0.
            If UCase(Unidade_Min_Max_ou_Med50) = "MAX" Then
                funcao_string10 = "Max"
            ElseIf UCase(Unidade_Min_Max_ou_Med50) = "MIN" Then
                funcao_string10 = "Min"
            ElseIf UCase(Unidade_Min_Max_ou_Med50) = "MED" Then
                funcao_string10 = "AVG"
            End If
            If Not funcao_string10 = "Vazio" Then
                Dim OleDbConnectionLocalSql As New OleDb.OleDbConnection
                Dim OleDbCommandLoca4l As New OleDb.OleDbCommand
                OleDbConnectionLocalSql.ConnectionString = String_de_conexao_local80
                OleDbConnectionLocalSql.Open()

                Dim string_do_filtro30, parteDeSelect_filtro10 As String
                ' Only one of the three fixed names, Max, Min or AVG, is placed into the SQL text,
                ' never the caller's argument itself.
                parteDeSelect_filtro10 = funcao_string10 & "(PrecoCompraUnitario + CustoAdicionalUnitario)"


                Dim filtro50 As String = "CodigoProduto = ? AND Existencia > 0"
                string_do_filtro30 = "SELECT " & parteDeSelect_filtro10 & " FROM tb03LoteProdutos WHERE " & filtro50 & ""
                OleDbCommandLoca4l.CommandText = string_do_filtro30
                OleDbCommandLoca4l.CommandType = CommandType.Text
                OleDbCommandLoca4l.Connection = OleDbConnectionLocalSql
                OleDbCommandLoca4l.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))
                Dim oleDB90 As OleDbDataReader = OleDbCommandLoca4l.ExecuteReader
                oleDB90.Read()


                ' GetDouble reads the aggregate as a Double; a result of 0 can also mean an
                ' unknown mode or no stock, so the value alone does not show which case occurred.
                Dim resultado10 As Double = oleDB90.GetDouble(0)
                OleDbConnectionLocalSql.Close()
                Return resultado10
            Else : Return 0
            End If
        Else : Return 0
        End If
    End Function

End Class
