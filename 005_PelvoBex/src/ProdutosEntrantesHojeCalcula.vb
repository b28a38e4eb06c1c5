''' <summary>
''' Computes, when constructed, the entering quantity and average unit cost of one product for one
''' daily register date, reading from tb03LoteProdutos over OleDb. The constructor opens the
''' connection, runs one parameterized query, folds each row into running totals, closes the reader
''' and connection, and only then fills the two properties.
''' </summary>
Public Class ProdutosEntrantesHojeCalcula
    Public Property QuantidadeEntrante As String
    Public Property PrecoDeCustoMedio As Double

    Sub New(ByVal Codigo_Produto50 As String, ByVal Data_Entrada_Diario50 As Date)

        Dim myconnect222 As New OleDb.OleDbConnection
        Dim mycommand222 As New OleDb.OleDbCommand
        
        'abrir connexao com basa de dados
        myconnect222.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao

        myconnect222.Open()

        Dim myreader222 As OleDb.OleDbDataReader

        
        Dim CAMPOS_PARA_BUSCAR_STR As String
        Dim SENTENCA_PARA_BUSCAR_STR As String
        Dim matrizTb03LoteProdutos As String

        ' The loop reads these columns by position: 0 is the unit cost with the additional cost
        ' added in the query, 1 is the initial quantity and 2 is the lot flag.
        matrizTb03LoteProdutos = "PrecoCompraUnitario + CustoAdicionalUnitario, QuantidadeInicial," _
                               & "LotePadrao"

        CAMPOS_PARA_BUSCAR_STR = matrizTb03LoteProdutos
        

        Dim SentencaComum_STR As String
        ' OleDb placeholders are positional, so the parameters must be added in this order: code,
        ' then date.
        SentencaComum_STR = "CodigoProduto = ? and CDATE(DataRegistoDiario) = CDATE(?)"
        
        SENTENCA_PARA_BUSCAR_STR = "SELECT " & CAMPOS_PARA_BUSCAR_STR & " FROM tb03LoteProdutos WHERE " & SentencaComum_STR & ""

        mycommand222.CommandText = SENTENCA_PARA_BUSCAR_STR               'comando a ser excutado
        mycommand222.CommandType = CommandType.Text                       'tipo de comndo a exectar
        mycommand222.Connection = myconnect222                            'query é executado nesta conexao
        ' A Nothing product code is sent as an empty string.
        mycommand222.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))
        mycommand222.Parameters.AddWithValue("?", CStr(Data_Entrada_Diario50))

        myreader222 = mycommand222.ExecuteReader()

        

        Dim quantidadeEntrante_INT As Integer = 0
        Dim somaTotalCusto_DBL As Double = 0
        Dim quantidadesdeEntradaQuePossuemCusto_INT As Integer = 0
        Dim loteDoProduto_STR As String
        Dim QuantidadeInicial_INT As Integer

        Do While (myreader222.Read())
            Dim CalcCustoMedio_DBL As Double = myreader222(0)
            QuantidadeInicial_INT = myreader222(1)
            loteDoProduto_STR = myreader222(2)

            ' Only rows flagged SIM with zero or negative cost are left out of both totals, so a
            ' non-SIM row with zero cost still counts.
            Dim produtoNaoTemCustoEQuantidadeEntranteEMaiorQueZERO_LGC As Boolean = (CalcCustoMedio_DBL <= 0) And (UCase(loteDoProduto_STR) = "SIM")
            'SE NÃO FOR UM PRODUTO IMPORTADO E SE FOR MAIOR QUE ZERO CONTA O CUSTO

            If Not produtoNaoTemCustoEQuantidadeEntranteEMaiorQueZERO_LGC Then

                quantidadesdeEntradaQuePossuemCusto_INT += 1

                somaTotalCusto_DBL += CalcCustoMedio_DBL
                quantidadeEntrante_INT += QuantidadeInicial_INT

            End If

        Loop

        myreader222.Close()
        myconnect222.Close()

        Dim CustoMedioTotal_DBL As Double = 0

        If quantidadesdeEntradaQuePossuemCusto_INT > 0 Then
            ' The mean is taken per counted row, not weighted by quantity: costs 10 and 20 with
            ' quantities 1 and 9 give 15, and with no counted rows the cost stays 0.
            CustoMedioTotal_DBL = somaTotalCusto_DBL / quantidadesdeEntradaQuePossuemCusto_INT
        End If

        ' The Integer total is implicitly converted to text, so 10 becomes "10".
        QuantidadeEntrante = quantidadeEntrante_INT
        PrecoDeCustoMedio = CustoMedioTotal_DBL

    End Sub
End Class
