' Loads one order from an OLE DB database as a tree: the order header, its product lines, and for
' each line the lots it draws from, and also reads and writes those lot rows. Each of the three
' classes keeps the connection string given to its constructor and hands that same string to every
' child object it creates. BUSCAR_UMA_ENCOMENDA reads the header and then calls
' LISTAR_TODOS_PRODUTOS_DE_UMA_ENCOMENDA, which calls LISTAR_LOTEAMENTO_DE_ENCOMENDA once per
' line. A header with three lines therefore costs five queries. Every method opens and closes its
' own connection, so calls share no connection state.
Imports System.Data.OleDb


''' <summary>
''' Holds one order's header values and its product lines. The same class also does the loading:
''' BUSCAR_UMA_ENCOMENDA builds and returns a new instance and leaves the calling instance
''' unchanged.
''' </summary>
Public Class EncomendaConversao1


#Region "Atributos"

    Public Property Numeracao1 As Integer
    Public Property Codigo_Encomenda As String
    Public Property Codigo_Caixa As String
    Public Property Codigo_Cliente As String
    Public Property Nome_Cliente As String
    Public Property Valor_Encomenda As Double 'Aqui estará o valor inicial da encomenda
    Public Property Data_Encomenda As Date
    Public Property Prazo_da_Divida As Integer
    Public Property Username As String

    'Este campo só será preenchido quando a encomenda for vendida
    Public Property Valor_Cliente As Double 'A soma dos restantes 3 campos deverão dar um valor igual ou inferior ao da encomenda.
    ''' <summary>
    ''' BUSCAR_UMA_ENCOMENDA fills this with the sum of the cash and bank advance columns, so 300 in
    ''' cash and 200 in bank give 500.
    ''' </summary>
    Public Property Valor_Adiantado As Double
    Public Property Valor_Caixa As Double
    Public Property Valor_Banco As Double
    Public Property Valor_Desconto As Double = 0.0

    Public Property AnoEconomico As Integer
    Public Property Valor_Entregue As Double = 0.0
    Public Property Taxa_de_juros As Double = 0.0
    Public Property Prestacoes As Integer
    Public Property Confirmada As Boolean
    Public Property CMV As Double = 0.0
    Public Property Imposto_de_Consumo As Double = 0.0
    Public Property Hora_Venda As Integer
    Public Property Minuto_Venda As Integer
    Public Property Anulada As Boolean
    Public Property Lancada_na_tesouraria As Boolean

    ''' <summary>
    ''' Stays Nothing until BUSCAR_UMA_ENCOMENDA fills it. An order with no lines gets an empty list
    ''' rather than Nothing.
    ''' </summary>
    Public Property Lista_de_produtos As List(Of EncomendaDetalhesCompleto)


    'Conexao
    Private Property String_de_conexao_local80 As String



#End Region

#Region "Construtor"

    ''' <summary>
    ''' The connection string is the only state the loader needs, and every object it creates gets
    ''' the same string, so the whole tree is read from one database.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub


#End Region

#Region "Funcoes Publicas"

    ''' <summary>
    ''' Reads the single header row whose CodigoEncomenda matches, copies it into a fresh instance
    ''' and then loads its lines. The header connection stays open while the line query and each lot
    ''' query open their own connections, so up to three connections are open at once.
    ''' </summary>
    Function BUSCAR_UMA_ENCOMENDA(ByVal Codigo_Encomenda50 As String) As EncomendaConversao1

        Dim ConnectionLocal As New OleDbConnection
        Dim CommandLocal As New OleDbCommand

        ConnectionLocal.ConnectionString = Me.String_de_conexao_local80
        ConnectionLocal.Open()

        Dim Adiantado_Banco, vADIANTADO As Double
        Dim Banco As Double
        Dim Caixa As Double
        Dim DataInicio As Date
        Dim DataVenda As Date
        Dim Vencida As Boolean
        Dim Data_Vencimento As String
        Dim DETALHE1, DETALHE2, DETALHE3, DETALHE4, DETALHE5, DETALHE6, DetalheTotal, CommandTextEncomenda As String
        Dim valor_global As Double

        'Variaveis que serão usadas depois
        DETALHE1 = "Numeracao, CodigoEncomenda, CodigoCaixa, CodigoCliente,"
        DETALHE2 = "NomeCliente, ValorEncomenda, DataRegistoDiario, PrazoEmDias,"
        DETALHE3 = "Username, AdiantadoNaCaixa, AdiantadoNoBanco, ConcluidoNaCaixa, ConcluidoNoBanco, ConcluidoNoCliente,"
        DETALHE4 = "Desconto, AnoEconomico, ValorEntregueNoAdiantamento, TaxaJuros, NumeroDePrestacoes,"
        DETALHE5 = "Confirmada, CMV, ImpostoDeConsumo, Hora,"
        DETALHE6 = "Minuto, Anulada, LancadaNaTesouraria, JaEhVenda, CodigoDaVenda, DataEntragaPrevista, DataEntregaReal"

        ' The fragments are joined with no separator, which works because each one ends with a
        ' comma. This column order fixes the indexes 0 to 29 read below, so inserting or moving a
        ' column shifts every later index.
        DetalheTotal = DETALHE1 + DETALHE2 + DETALHE3 + DETALHE4 + DETALHE5 + DETALHE6
        CommandTextEncomenda = "SELECT " + DetalheTotal + " FROM tb03Encomendas WHERE CodigoEncomenda = ?"


        CommandLocal.CommandText = CommandTextEncomenda
        CommandLocal.CommandType = CommandType.Text
        CommandLocal.Connection = ConnectionLocal
        ' OLE DB binds ? markers by position, so the parameter name here plays no part in
        ' matching. A Nothing code is sent as an empty string, which matches only orders stored
        ' with an empty code.
        CommandLocal.Parameters.AddWithValue("@CodigoEncomenda", If(Codigo_Encomenda50, String.Empty))

        Try
        Dim ReadLocal As OleDbDataReader = CommandLocal.ExecuteReader

        'Obtendo os campos propria da Encomenda
        ReadLocal.Read()

        Dim TempEncomendaLocal As New EncomendaConversao1(Me.String_de_conexao_local80)

        ' These reads assume that Read found a row. With no match they raise an exception, and the
        ' Finally block still closes the connection. Each selected column must also be non-null,
        ' because DBNull does not convert to these value types.
        TempEncomendaLocal.Numeracao1 = ReadLocal(0)
        TempEncomendaLocal.Codigo_Encomenda = ReadLocal(1)
        TempEncomendaLocal.Codigo_Caixa = ReadLocal(2)
        TempEncomendaLocal.Codigo_Cliente = ReadLocal(3)
        TempEncomendaLocal.Nome_Cliente = ReadLocal(4)
        TempEncomendaLocal.Valor_Encomenda = ReadLocal(5)
        TempEncomendaLocal.Data_Encomenda = ReadLocal(6)
        TempEncomendaLocal.Prazo_da_Divida = ReadLocal(7)
        TempEncomendaLocal.Username = ReadLocal(8)
        ' Columns 9 to 13 go into locals first because the two advance amounts are added together
        ' below instead of being copied one to one.
        vADIANTADO = ReadLocal(9)
        Adiantado_Banco = ReadLocal(10)
        Caixa = ReadLocal(11)
        Banco = ReadLocal(12)
        valor_global = ReadLocal(13)

        ' Valor_Cliente comes from ConcluidoNoCliente, Valor_Caixa from ConcluidoNaCaixa and
        ' Valor_Banco from ConcluidoNoBanco.
        TempEncomendaLocal.Valor_Cliente = valor_global
        TempEncomendaLocal.Valor_Caixa = Caixa
        TempEncomendaLocal.Valor_Banco = Banco
        TempEncomendaLocal.Valor_Adiantado = vADIANTADO + Adiantado_Banco
        TempEncomendaLocal.Valor_Desconto = ReadLocal(14)
        TempEncomendaLocal.AnoEconomico = ReadLocal(15)
        TempEncomendaLocal.Valor_Entregue = ReadLocal(16)
        TempEncomendaLocal.Taxa_de_juros = ReadLocal(17)
        TempEncomendaLocal.Prestacoes = ReadLocal(18)
        TempEncomendaLocal.Confirmada = ReadLocal(19)
        TempEncomendaLocal.CMV = ReadLocal(20)
        TempEncomendaLocal.Imposto_de_Consumo = ReadLocal(21)
        TempEncomendaLocal.Hora_Venda = ReadLocal(22)
        TempEncomendaLocal.Minuto_Venda = ReadLocal(23)
        TempEncomendaLocal.Anulada = ReadLocal(24)
        TempEncomendaLocal.Lancada_na_tesouraria = ReadLocal(25)
        Vencida = ReadLocal(26)
        Data_Vencimento = ReadLocal(27)
        DataInicio = ReadLocal(28)
        DataVenda = ReadLocal(29)

        Dim n As New EncomendaDetalhesCompleto(Me.String_de_conexao_local80)
        TempEncomendaLocal.Lista_de_produtos = n.LISTAR_TODOS_PRODUTOS_DE_UMA_ENCOMENDA(Codigo_Encomenda50)

        Return TempEncomendaLocal
        Finally
        ' Runs whether the reads succeed or throw, so a failed conversion does not leave the
        ' header connection open.
        ConnectionLocal.Close()
        End Try

    End Function


#End Region

End Class


''' <summary>
''' One product line of an order, loaded together with the lots it is drawn from, and also the
''' loader for such lines.
''' </summary>
Public Class EncomendaDetalhesCompleto


#Region "Atributos"

    Public Property Numeracao As Integer
    Public Property CodigoItem As String
    Public Property Codigo_Encomenda As String
    Public Property CodigoProduto As String
    Public Property Preco_Unitario As Double
    Public Property Quantidade As Integer
    Public Property Quantidade_eFECTIVADA As Integer
    Public Property CMV As Double
    Public Property Imposto As Double

    Public Property Lista_de_Loteamento As List(Of ItemENCODetalheCompleto)

    Private Property String_de_conexao_local80 As String

#End Region

#Region "Construtores"
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub


#End Region

#Region "Funcoes Publicas"

    ''' <summary>
    ''' Returns one order's lines sorted by Numeracao ascending, each with its lot list filled. An
    ''' unknown code yields an empty list. Each row starts a separate lot query on a new connection
    ''' while this reader is still open.
    ''' </summary>
    Function LISTAR_TODOS_PRODUTOS_DE_UMA_ENCOMENDA(ByVal CodigoVenda50 As String) As List(Of EncomendaDetalhesCompleto)

        Dim ConnectionLocal As New OleDbConnection
        Dim CommandLocal As New OleDbCommand

        ConnectionLocal.ConnectionString = Me.String_de_conexao_local80
        ConnectionLocal.Open()

        Dim DETALHE1, DETALHE2, DetalheTotal, CommandTextVenda As String
        'Variaveis que serão usadas depois
        DETALHE1 = "Numeracao, CodigoItemEncomenda, CodigoEncomenda, CodigoProduto,"
        DETALHE2 = " PrecoUnitario, Quantidade, CMV, ImpostoDeConsumo, QuantidadeEfectivada"
        DetalheTotal = DETALHE1 + DETALHE2
        Dim CondicaoVenda As String = " WHERE CodigoEncomenda = ? ORDER BY Numeracao ASC"
        ' The leading spaces in DETALHE2 and CondicaoVenda keep the SQL tokens apart when the
        ' pieces are concatenated.
        CommandTextVenda = "SELECT " + DetalheTotal + " FROM tb03DetalheEncomendas" + CondicaoVenda + ""

        CommandLocal.CommandText = CommandTextVenda
        CommandLocal.CommandType = CommandType.Text
        CommandLocal.Connection = ConnectionLocal
        CommandLocal.Parameters.AddWithValue("@CodigoEncomenda", If(CodigoVenda50, String.Empty))

        Try
        Dim ReadLocal As OleDbDataReader = CommandLocal.ExecuteReader
        Dim ListaTempLocal As New List(Of EncomendaDetalhesCompleto)

        While ReadLocal.Read = True

            Dim TempDetalheLocal As New EncomendaDetalhesCompleto(Me.String_de_conexao_local80)

            TempDetalheLocal.Numeracao = ReadLocal(0)
            TempDetalheLocal.CodigoItem = ReadLocal(1)
            TempDetalheLocal.Codigo_Encomenda = ReadLocal(2)
            TempDetalheLocal.CodigoProduto = ReadLocal(3)
            TempDetalheLocal.Preco_Unitario = ReadLocal(4)
            TempDetalheLocal.Quantidade = ReadLocal(5)
            TempDetalheLocal.CMV = ReadLocal(6)
            TempDetalheLocal.Imposto = ReadLocal(7)
            ' QuantidadeEfectivada comes last in the column list, so it is read at index 8 even
            ' though its property is declared before CMV.
            TempDetalheLocal.Quantidade_eFECTIVADA = ReadLocal(8)

            Dim ObjNeste As New ItemENCODetalheCompleto(Me.String_de_conexao_local80)

            ' Lots are matched on this line's CodigoItem, which was read from CodigoItemEncomenda
            ' at index 1.
            TempDetalheLocal.Lista_de_Loteamento = ObjNeste.LISTAR_LOTEAMENTO_DE_ENCOMENDA(TempDetalheLocal.CodigoItem)

            ListaTempLocal.Add(TempDetalheLocal)

        End While

        Return ListaTempLocal
        Finally
        ConnectionLocal.Close()
        End Try

    End Function

#End Region

End Class


''' <summary>
''' One lot allocation for an order line. The class also serves as the helper that reads and writes
''' these allocation rows.
''' </summary>
Public Class ItemENCODetalheCompleto

#Region "Atributos"

    Public Property Codigo_Item As String
    Public Property Codigo_Lote As String
    Public Property Preco_Compra As Double
    Public Property Quantidade As Integer
    Private Property String_de_conexao_local80 As String

#End Region


#Region "Construtores"
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub


#End Region

#Region "Funcoes Publicas"

    ''' <summary>
    ''' Returns every lot row for one order line. The query has no ORDER BY, so the rows come back
    ''' in whatever order the database yields them. An unknown code gives an empty list.
    ''' </summary>
    Function LISTAR_LOTEAMENTO_DE_ENCOMENDA(ByVal Codigo_Item_de_Encomenda50 As String) As List(Of ItemENCODetalheCompleto)

        Dim ConnectionLocal As New OleDbConnection
        Dim CommandLocal As New OleDbCommand

        ConnectionLocal.ConnectionString = Me.String_de_conexao_local80
        ConnectionLocal.Open()

        Dim DETALHE1, DETALHE2, DetalheTotal, CommandTextEncomenda As String

        'Variaveis que serão usadas depois
        DETALHE1 = "CodigoItemEncomenda, CodigoLote, Quantidade,"
        DETALHE2 = "PrecoCompra"
        DetalheTotal = DETALHE1 + DETALHE2
        Dim CondicaoItem As String = " WHERE CodigoItemEncomenda = ?"
        CommandTextEncomenda = "SELECT " + DetalheTotal + " FROM tb03DetalheLoteadoDoItemDeEncomenda" + CondicaoItem + ""

        CommandLocal.CommandText = CommandTextEncomenda
        CommandLocal.CommandType = CommandType.Text
        CommandLocal.Connection = ConnectionLocal
        CommandLocal.Parameters.AddWithValue("@CodigoItemEncomenda", If(Codigo_Item_de_Encomenda50, String.Empty))

        Try
        Dim ReadLocal As OleDbDataReader = CommandLocal.ExecuteReader
        Dim TempListaLocal As New List(Of ItemENCODetalheCompleto)

        While ReadLocal.Read = True

            Dim TempLocal As New ItemENCODetalheCompleto(Me.String_de_conexao_local80)

            TempLocal.Codigo_Item = ReadLocal(0)
            TempLocal.Codigo_Lote = ReadLocal(1)
            TempLocal.Quantidade = ReadLocal(2)
            ' Quantidade comes before PrecoCompra in the column list, so index 2 holds the
            ' quantity and index 3 the price.
            TempLocal.Preco_Compra = ReadLocal(3)

            TempListaLocal.Add(TempLocal)

        End While

        Return TempListaLocal
        Finally
        ConnectionLocal.Close()
        End Try

    End Function

    ''' <summary>
    ''' Returns True when at least one lot row pairs this line with this lot. ExecuteScalar returns
    ''' the count as an Object, and CInt converts it before the comparison.
    ''' </summary>
    Function ESTE_ITEM_JA_TEM_LOTE_AQUI(ByVal Codigo_Item50 As String, ByVal Codigo_Lote50 As String) As Boolean
        Dim ConnectionLocal As New OleDbConnection(Me.String_de_conexao_local80)
        ConnectionLocal.Open()
        Dim CommandLocal As New OleDbCommand("SELECT COUNT(CodigoItemEncomenda) FROM tb03DetalheLoteadoDoItemDeEncomenda WHERE CodigoItemEncomenda = ? AND CodigoLote = ?", ConnectionLocal)
        CommandLocal.Parameters.AddWithValue("@CodigoItemEncomenda", If(Codigo_Item50, String.Empty))
        CommandLocal.Parameters.AddWithValue("@CodigoLote", If(Codigo_Lote50, String.Empty))
        Dim Existe As Boolean = CInt(CommandLocal.ExecuteScalar()) > 0
        ConnectionLocal.Close()
        Return Existe
    End Function

    ''' <summary>
    ''' Adds QTD50 units to the lot row the order line already has.
    ''' </summary>
    Sub INCREMENTAR_QUANTIDADE(ByVal Codigo_Item50 As String, ByVal Codigo_Lote50 As String, ByVal QTD50 As Integer)
        ' Markers are positional: QTD50 fills the SET marker, then the line code and the lot code
        ' fill the WHERE markers. If no row has that pair, the UPDATE changes nothing and adds no
        ' row, so a new pair needs ADICIONAR.
        EXECUTAR("UPDATE tb03DetalheLoteadoDoItemDeEncomenda SET Quantidade = Quantidade + ? WHERE CodigoItemEncomenda = ? AND CodigoLote = ?", QTD50, Codigo_Item50, Codigo_Lote50)
    End Sub

    ''' <summary>
    ''' Inserts a new lot row without checking for an existing item and lot pair.
    ''' ESTE_ITEM_JA_TEM_LOTE_AQUI is the call that tells whether INCREMENTAR_QUANTIDADE fits
    ''' instead.
    ''' </summary>
    Sub ADICIONAR(ByVal Codigo_Item50 As String, ByVal Codigo_Lote50 As String, ByVal Quantidade50 As Integer, ByVal Preco50 As Double)
        EXECUTAR("INSERT INTO tb03DetalheLoteadoDoItemDeEncomenda (CodigoItemEncomenda, CodigoLote, Quantidade, PrecoCompra) VALUES (?, ?, ?, ?)", Codigo_Item50, Codigo_Lote50, Quantidade50, Preco50)
    End Sub

    ''' <summary>
    ''' Runs one statement with its values bound in the order given, each under the name ?, since
    ''' OLE DB matches markers by position. A Nothing value is sent as an empty string, while boxed
    ''' numbers pass through unchanged, so 5 binds as an integer and 12.5 as a double.
    ''' </summary>
    Private Sub EXECUTAR(ByVal Sql50 As String, ByVal ParamArray Valores50() As Object)
        Dim ConnectionLocal As New OleDbConnection(Me.String_de_conexao_local80)
        ConnectionLocal.Open()
        Dim CommandLocal As New OleDbCommand(Sql50, ConnectionLocal)
        For Each Valor In Valores50
            CommandLocal.Parameters.AddWithValue("?", If(Valor, String.Empty))
        Next
        ' The statement runs when the reader is created, and the reader itself is never read.
        CommandLocal.ExecuteReader()
        ConnectionLocal.Close()
    End Sub

#End Region

End Class
