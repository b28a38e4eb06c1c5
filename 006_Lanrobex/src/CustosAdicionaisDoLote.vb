' Stores and reads the extra costs attached to a stock lot in tb03OutrosCustosDeUmLote, and also
' creates an empty starting lot row in tb03LoteProdutos for a product. An instance holds only the
' connection string given to its constructor; every method opens its own OleDb connection, runs
' one command and closes it, so the methods need no particular call order. ADICIONAR takes a fresh
' number from Buscas.BUSCAR_NOVA_NUMERACAO and reuses it as the cost code that EXCLUIR_ITEM later
' deletes by. The listing and the total both select rows by CodigoLote and price each row as unit
' price times quantity minus discount, and the total first asks
' EXISTEM_CUSTOS_ADICIONAIS_DESTE_LOTE whether any rows exist.
Imports System.Data.OleDb
Imports Torvalor

Public Class CustosAdicionaisDoLote

    Public Property Numeracao As Integer
    Public Property Codigo_Lote As String
    Public Property CodigoCustoDoLote As String
    Public Property Codigo_de_contas As String
    Public Property Numero_da_factura As String
    Public Property Comentario As String
    Public Property Designacao As String
    ''' <summary>
    ''' Prices and discount are Double while quantity is Integer, so fractional quantities cannot be
    ''' held here.
    ''' </summary>
    Public Property Preco_Unitario As Double
    ''' <summary>
    ''' Set by LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA as unit price times quantity, less the discount.
    ''' </summary>
    Public Property Preco_Total As Double
    Public Property Desconto As Double
    Public Property Quantidade As Integer

    ''' <summary>
    ''' Connection string used by every method; it is set only in the constructor and is handed on
    ''' to each object the listing builds.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Public Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Always returns True, so a failed open or insert shows up as an exception, not as False.
    ''' Numeric values are written straight into the SQL text, while the five string values go
    ''' through positional ? parameters.
    ''' </summary>
    Public Function ADICIONAR(Codigo_Lote50 As String, Designacao50 As String, PU50 As Double, Quantidade50 As Integer, Desconto50 As Double, Codigo_de_contas50 As String, Numero_Factura50 As String, Comentario50 As String) As Boolean

        Dim QueryCampos As String = ""
        Dim Campos1, Campos2, AllCampos As String

        Dim QueryValores As String = ""
        Dim Query As String

        Dim CommandT As OleDbCommand
        Dim ConexaoOleDb As OleDbConnection
        Dim Reader As OleDbDataReader

        QueryValores = ""
        ' These locals, not the properties of the same name, supply the values written.
        Dim Numeracao As Integer = Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb03OutrosCustosDeUmLote", "Numeracao")
        ' The cost code is the new number as text. For example, number 12 gives code "12", and
        ' EXCLUIR_ITEM("12") removes this row.
        Dim CodigoCustoDoLote As String = CStr(Numeracao)

        ConexaoOleDb = New OleDbConnection
        CommandT = New OleDbCommand

        ConexaoOleDb.ConnectionString = String_de_conexao_local80
        ConexaoOleDb.Open()
        ' Campos1 ends with a comma, so joining it to Campos2 yields one list of ten columns that
        ' QueryValores must match in order.
        Campos1 = "Numeracao, CodigoLote, CodigoCustoDoLote, Designacao, PrecoUnitario, Quantidade, Desconto, CodigoDeContas,"
        Campos2 = "NumeroDaFacturaDeCompra, Comentario"


        AllCampos = Campos1 & Campos2

        ' The ? markers, in SQL order, stand for CodigoLote, Designacao, CodigoDeContas,
        ' NumeroDaFacturaDeCompra and Comentario. OleDb binds by position, not by name, so the
        ' AddWithValue calls below must keep that order.
        QueryValores = "" & Numeracao & ", ?, '" & CodigoCustoDoLote _
         & "', ?, '" & PU50 & "',"

        QueryValores = QueryValores & "" & Quantidade50 & ", '" & Desconto50 & "', ?,"

        QueryValores = QueryValores & "?, ?"

        Query = "INSERT INTO tb03OutrosCustosDeUmLote (" & AllCampos & ") VALUES (" & QueryValores & ")"

        CommandT.CommandText = Query
        CommandT.CommandType = CommandType.Text
        CommandT.Connection = ConexaoOleDb
        ' A Nothing argument is sent as empty text rather than as a database null.
        CommandT.Parameters.AddWithValue("?", If(Codigo_Lote50, ""))
        CommandT.Parameters.AddWithValue("?", If(Designacao50, ""))
        CommandT.Parameters.AddWithValue("?", If(Codigo_de_contas50, ""))
        CommandT.Parameters.AddWithValue("?", If(Numero_Factura50, ""))
        CommandT.Parameters.AddWithValue("?", If(Comentario50, ""))

        ' ExecuteReader is what actually runs the INSERT here; the reader itself is not read.
        Reader = CommandT.ExecuteReader
        ConexaoOleDb.Close()

        Return True


    End Function

    ''' <summary>
    ''' Returns the code of the new lot, built from the next number of tb03LoteProdutos. For
    ''' example, number 7 gives code "Lt07" and name "Ltote nº 7"; number 12 gives "Lt012".
    ''' </summary>
    Public Function INICIALIZAR_ESTOQUE(Codigo_Produto50 As String, Username50 As String, UsuarioMesmo50 As String) As String
        '******************************************************************************************'
        'ESTE PROCEDIMENTO CRIA ALGUNS REGISTOS SEM OBJEDTIVOS SITUACIONAIS, MISTURANDO INSIRA      '
        'INFORMACOES VAZIAS NO ESTOQUE, ORIGINANDO UM NOVO LOTE VAZIO PARA UM PRODUTO, SE FOR       '
        'UM PRODUTO NOVO, O LOTE SERA 0.
        '******************************************************************************************'
        Dim QueryCampos As String = ""
        Dim Campos1, Campos2, AllCampos As String

        Dim QueryValores As String = ""
        Dim Query As String

        Dim CommandT As OleDbCommand
        Dim ConexaoOleDb As OleDbConnection
        Dim Reader As OleDbDataReader

        Dim PrecoCompraUnitario As Double = 0
        Dim DataCompra As Date
        Dim CodigoFornecedor, NomeLote As String
        Dim Username As String = Username50
        Dim Existencia As String = "0"
        Dim NumeroFactura As String
        Dim Historico, CodigoLote, Descricao As String


        ' DataCompra is today's date with no time part, and it is written into three date columns.
        DataCompra = Now.Date()
        Dim QuantidadeInicial, PrecoComprarTotal As Integer
        QuantidadeInicial = 0
        PrecoComprarTotal = 0
        Historico = "Inicialização"

        ' Numbering comes from tb03LoteProdutos and is independent of the numbering in the cost
        ' table.
        Dim Numeracao As Integer = Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb03LoteProdutos", "Numeracao")
        CodigoLote = "Lt0" & Numeracao
        NomeLote = "Ltote nº " & Numeracao


        ConexaoOleDb = New OleDbConnection
        CommandT = New OleDbCommand

        ConexaoOleDb.ConnectionString = String_de_conexao_local80
        ConexaoOleDb.Open()

        Dim Custos_de_geral As Double = 0
        CodigoFornecedor = "0"

        Campos1 = "Numeracao, CodigoLote, CodigoProduto, PrecoCompraUnitario, DataExpiracao,Username, QuantidadeInicial,"
        Campos2 = "Existencia, Historico, DataRegistoDiario, CodigoFornecedor, NomeLote, DataCompra,"
        Campos2 += "PrecoCompraTotal, CustoAdicionalTotal, CustoAdicionalUnitario, NumeroDaFactura, CustosGeraisTotal, CustosDeArmazemTotal, UsuarioMesmo, LotePadrao"

        AllCampos = Campos1 & Campos2

        ' Values match the column list by position only; keep the 21 entries aligned with Campos1
        ' and Campos2 when adding or removing a column. The product's first, empty lot is its
        ' default one (LotePadrao 'Sim', which the stock card leaves out while it is empty).
        QueryValores = "" & Numeracao & ",  '" & CodigoLote & "', ?, '" & PrecoCompraUnitario _
         & "',"

        QueryValores = QueryValores & "'" & DataCompra & "', ?, '" & QuantidadeInicial & "', '" & PrecoComprarTotal & "',"

        QueryValores = QueryValores & "'" & Historico & "', '" & DataCompra & "', '" & Existencia & "', '" _
         & NomeLote & "',"


        QueryValores = QueryValores & "'" & DataCompra & "', '" & Custos_de_geral & "', '" & Custos_de_geral & "', '" _
           & Custos_de_geral & "', 'Vazio', '" & Custos_de_geral & "', '" & Custos_de_geral & "',?, 'Sim'"
        Query = "INSERT INTO tb03LoteProdutos (" & AllCampos & ") VALUES (" & QueryValores & ")"

        CommandT.CommandText = Query
        CommandT.CommandType = CommandType.Text
        CommandT.Connection = ConexaoOleDb
        ' These three parameters fill the ? markers in order: product code, then Username, then
        ' UsuarioMesmo.
        CommandT.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))
        CommandT.Parameters.AddWithValue("?", If(Username, ""))
        CommandT.Parameters.AddWithValue("?", If(UsuarioMesmo50, ""))

        Reader = CommandT.ExecuteReader
        ConexaoOleDb.Close()
        ' The caller receives the generated lot code so it can refer to the new lot.
        Return CodigoLote

    End Function
    ''' <summary>
    ''' Returns False when no row matched. That happens for an unknown code, and for Nothing, which
    ''' is sent as empty text.
    ''' </summary>
    Public Function EXCLUIR_ITEM(Codigo_Custo50 As String) As Boolean
        Dim Query As String

        Dim CommandT As OleDbCommand
        Dim ConexaoOleDb As OleDbConnection
        Dim Reader As OleDbDataReader
        Dim NumeroDeLinhasDeletadas As Integer

        ConexaoOleDb = New OleDbConnection
        CommandT = New OleDbCommand

        ConexaoOleDb.ConnectionString = String_de_conexao_local80
        ConexaoOleDb.Open()
        Query = "DELETE FROM tb03OutrosCustosDeUmLote WHERE CodigoCustoDoLote = ?"

        CommandT.CommandText = Query
        CommandT.CommandType = CommandType.Text
        CommandT.Connection = ConexaoOleDb
        CommandT.Parameters.AddWithValue("?", If(Codigo_Custo50, ""))

        Reader = CommandT.ExecuteReader

        ' RecordsAffected on the reader of a DELETE gives the number of rows removed. It is read
        ' before the connection is closed.
        NumeroDeLinhasDeletadas = Reader.RecordsAffected

        ConexaoOleDb.Close()
        If NumeroDeLinhasDeletadas < 1 Then
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' Returns one object per cost row of the given lot, in whatever order the provider yields
    ''' them, and an empty list when there are none.
    ''' </summary>
    Public Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_Lote50 As String) As List(Of CustosAdicionaisDoLote)

        Dim Lista As List(Of CustosAdicionaisDoLote)
        '****** declaracoes da query ***************************************
        Dim QueryCampos As String = ""
        Dim Campos1, Campos2, AllCampos As String

        Dim QueryValores As String = ""
        Dim Query As String
        '********************************************************************
        Dim CommandT As OleDbCommand
        Dim ConexaoOleDb As OleDbConnection
        Dim Codigo, Reader As OleDbDataReader

        ConexaoOleDb = New OleDbConnection
        CommandT = New OleDbCommand

        ConexaoOleDb.ConnectionString = String_de_conexao_local80
        ConexaoOleDb.Open()
        ' The Reader.Item indices 0 to 8 below depend on this exact column order.
        Campos1 = "CodigoLote, CodigoCustoDoLote, Designacao, PrecoUnitario, Quantidade, Desconto, CodigoDeContas,"
        Campos2 = "NumeroDaFacturaDeCompra, Comentario"
        AllCampos = Campos1 & Campos2

        Dim Condicao As String = " WHERE CodigoLote = ?"
        Query = "SELECT " & AllCampos & " FROM tb03OutrosCustosDeUmLote" & Condicao & ""

        CommandT.CommandText = Query
        CommandT.CommandType = CommandType.Text
        CommandT.Connection = ConexaoOleDb
        CommandT.Parameters.AddWithValue("?", If(Codigo_Lote50, ""))

        Reader = CommandT.ExecuteReader

        Lista = New List(Of CustosAdicionaisDoLote)
        ' Ctr gives each object's Numeracao as its zero-based position in the returned list. The
        ' stored Numeracao column is not selected.
        Dim Ctr As Integer = 0
        While Reader.Read
            Dim Obj As New CustosAdicionaisDoLote(String_de_conexao_local80)
            Obj.Numeracao = Ctr
            ' Each column is converted implicitly from Object, so a database null in any of these
            ' columns makes the assignment throw.
            Obj.Codigo_Lote = Reader.Item(0)
            Obj.CodigoCustoDoLote = Reader.Item(1)
            Obj.Designacao = Reader.Item(2)
            Obj.Preco_Unitario = Reader.Item(3)
            Obj.Quantidade = Reader.Item(4)
            Obj.Desconto = Reader.Item(5)
            Obj.Codigo_de_contas = Reader.Item(6)
            Obj.Numero_da_factura = Reader.Item(7)
            Obj.Comentario = Reader.Item(8)

            ' The discount is an absolute amount for the whole line, not a per-unit amount or a
            ' rate. For example, 250 × 4 − 100 = 900.
            Obj.Preco_Total = Obj.Preco_Unitario * Obj.Quantidade - Obj.Desconto

            Lista.Add(Obj)
            Ctr += 1
        End While

        ConexaoOleDb.Close()

        Return Lista
    End Function
    ''' <summary>
    ''' Sums the priced rows of the lot and returns 0 when the count check finds none. This opens
    ''' two connections in turn: one for the count, then one for the sum.
    ''' </summary>
    Public Function BUSCAR_CUSTO_ADICIONAL_TOTAL(Codigo_Lote50 As String) As Double

        'Retorna Existe Custos Adicionais Deste Lote
        If EXISTEM_CUSTOS_ADICIONAIS_DESTE_LOTE(Codigo_Lote50) = True Then
            '****** declaracoes da query ***************************************
            Dim Campos1 As String

            Dim Query As String
            '********************************************************************
            Dim Condicao As String
            Dim CommandT As OleDbCommand
            Dim ConexaoOleDb As OleDbConnection
            Dim Reader As OleDbDataReader

            Dim Lista As List(Of CustosAdicionaisDoLote)
            Dim PreUnitario, Quantidade, Desconto, Total_do_custo, Total As Double

            ConexaoOleDb = New OleDbConnection
            CommandT = New OleDbCommand

            ConexaoOleDb.ConnectionString = String_de_conexao_local80
            ConexaoOleDb.Open()
            Campos1 = "PrecoUnitario, Quantidade, Desconto"

            Condicao = " where CodigoLote = ?"
            Query = "SELECT " & Campos1 & " FROM tb03OutrosCustosDeUmLote" & Condicao & ""

            CommandT.CommandText = Query
            CommandT.CommandType = CommandType.Text
            CommandT.Connection = ConexaoOleDb
            CommandT.Parameters.AddWithValue("?", If(Codigo_Lote50, ""))

            Reader = CommandT.ExecuteReader

            Lista = New List(Of CustosAdicionaisDoLote)
            Total = 0

            While Reader.Read
                PreUnitario = Reader.Item(0)
                Quantidade = Reader.Item(1)
                Desconto = Reader.Item(2)

                ' This uses the same pricing as the listing. For example, rows (10, 3, 5) and (20,
                ' 1, 0) give 25 + 20 = 45.
                Total_do_custo = PreUnitario * Quantidade + -Desconto
                Total = Total + Total_do_custo
            End While

            ConexaoOleDb.Close()

            Return Total
        End If
        Return 0

    End Function

    ''' <summary>
    ''' COUNT always returns exactly one row, so reading once is enough. The result is True only for
    ''' a count of at least one.
    ''' </summary>
    Public Function EXISTEM_CUSTOS_ADICIONAIS_DESTE_LOTE(Codigo_Lote50 As String) As Boolean

        '****** declaracoes da query ***************************************
        Dim Campos1 As String

        Dim Condicao As String

        Dim Query As String
        '********************************************************************
        Dim CommandT As OleDbCommand
        Dim ConexaoOleDb As OleDbConnection
        Dim Reader As OleDbDataReader

        Dim Ctr As Integer
        ConexaoOleDb = New OleDbConnection
        CommandT = New OleDbCommand

        ConexaoOleDb.ConnectionString = String_de_conexao_local80
        ConexaoOleDb.Open()
        Condicao = " WHERE CodigoLote = ?"
        Query = "SELECT count(CodigoLote) FROM tb03OutrosCustosDeUmLote" & Condicao & ""

        CommandT.CommandText = Query
        CommandT.CommandType = CommandType.Text
        CommandT.Connection = ConexaoOleDb
        CommandT.Parameters.AddWithValue("?", If(Codigo_Lote50, ""))

        Reader = CommandT.ExecuteReader
        Reader.Read()
        ' The count value is converted to Integer.
        Ctr = Reader.Item(0)
        ConexaoOleDb.Close()
        Return Ctr > 0
    End Function

End Class
