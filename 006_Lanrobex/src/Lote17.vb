''' <summary>
''' Keeps one batch's row values and a connection string, and runs OleDb queries against
''' tb03LoteProdutos, matched on CodigoLote. The stock-changing methods run an UPDATE that adds to
''' or subtracts from Existencia. When exactly one row changed, they read the batch back and pass
''' its new stock and the moved quantity to LoteHistorico to record the movement. Each lookup opens
''' its own connection and closes it in Finally. BUSCA_DETALHES_DE_UM_LOTE returns a new Lote17 used
''' only to carry one row's values, and the past-stock method combines the initial quantity with
''' what LoteSainte17 reports as gone.
''' </summary>
Public Class Lote17
    Property Id_Lote As String
    Property Existencia_Inicial As Integer
    Property Existencia_Actual As Integer
    Property Preco_Compra As Double
    Property Data_Expiracao As Date
    Property Codigo_Produto As String

    ''' <summary>
    ''' Set only by the constructor, then given to every OleDb connection and every helper object
    ''' that the methods create.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Adds the quantity to the batch's Existencia and, on success, logs it with a negated
    ''' quantity. For example, adding 5 to a batch holding 10 updates it to 15, and the history
    ''' receives 15 and -5.
    ''' </summary>
    Public Sub ADICIONAR_PRODUTO_NUM_LOTE(ByVal Codigo_Lote50 As String, ByVal Quantidade_a_Adicionar50 As Double, ByVal Username50 As String, ByVal UsuarioMesmo50 As String, ByVal Codigo_do_produto50 As String, ByVal Historico50 As String, ByVal Eh_baixa50 As Boolean)
        Dim new_inst As New LoteHistorico(String_de_conexao_local80)
        Dim Connecao As New OleDb.OleDbConnection : Dim comando As New OleDb.OleDbCommand
        Connecao.ConnectionString = String_de_conexao_local80 : Connecao.Open()
        Try
        Dim novatabela As String = ""
        ' Invariant culture keeps "." as the decimal separator whatever the locale, so 2.5 is
        ' written as "2.5" and not "2,5" inside the SQL text.
        novatabela = "Existencia = Existencia + " & Quantidade_a_Adicionar50.ToString(System.Globalization.CultureInfo.InvariantCulture) & ""
        ' OleDb binds "?" placeholders by position, not by the "@CodigoLote" name, so the single
        ' AddWithValue below fills this one.
        Dim condicao1 As String = "CodigoLote = ?" 'criando condicao 
        Dim sqlProduto As String : sqlProduto = "UPDATE tb03LoteProdutos SET " & novatabela & " WHERE " & condicao1 & "" : comando.CommandText = sqlProduto
        comando.CommandType = CommandType.Text : comando.Connection = Connecao                                                                    'criando conecao 
        comando.Parameters.AddWithValue("@CodigoLote", Codigo_Lote50)
        ' RecordsAffected gives the number of rows the UPDATE changed. Only exactly 1 counts as
        ' success; 0 or more than 1 shows the message box and writes no history.
        Dim leitor As OleDb.OleDbDataReader = comando.ExecuteReader : Dim Numero_de_resultados As Integer = leitor.RecordsAffected                 'executando a query
        If Numero_de_resultados = 1 Then
            Dim INSTANCIA As New Lote17(String_de_conexao_local80)
            ' Read after the UPDATE, so the history stores the stock level that results from this
            ' addition.
            Dim Qntdd_existente = INSTANCIA.BUSCA_QUANTIDADE_EXISTENTE_NUM_LOTE_AGORA(Codigo_Lote50)
            ' CInt rounds the Double to an integer. The minus sign marks an increase, the opposite
            ' of the positive value REDUIR_PRODUTO_NUM_LOTE passes.
            new_inst.ADICIONAR_HISTORICO_DE_REDUCAO_NO_STOCK1(Codigo_Lote50, Qntdd_existente, CInt(-Quantidade_a_Adicionar50), CStr(Now.Date), Username50, UsuarioMesmo50, Codigo_do_produto50, Historico50, Eh_baixa50)
        Else
            MessageBox.Show("Falha ao tentar Actualizar!")
        End If

        Finally
            ' Runs on success and on exception, so the connection is closed either way.
            Connecao.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Subtracts the quantity from Existencia, logs the reduction, and returns its money value as
    ''' unit cost times quantity. For example, reducing 3 where unit cost is 12.5 returns 37.5. It
    ''' returns 0 when the UPDATE does not change exactly one row.
    ''' </summary>
    Public Function REDUIR_PRODUTO_NUM_LOTE(ByVal Codigo_Lote50 As String, ByVal Qtd_a_Reduzir50 As Double, ByVal Username50 As String, ByVal UsuarioMesmo50 As String, ByVal Historico50 As String, ByVal Eh_baixa50 As Boolean) As Double
        Dim new_inst As New LoteHistorico(String_de_conexao_local80)
        Dim Valor_Monetario_A_Retirar As Double
        Dim INSTANCIA_AUX As New Lote17(String_de_conexao_local80)

        Dim Connecao As New OleDb.OleDbConnection : Dim comando As New OleDb.OleDbCommand
        Connecao.ConnectionString = String_de_conexao_local80 : Connecao.Open()
        Try
        Dim novatabela As String = ""
        novatabela = "Existencia = Existencia - " & Qtd_a_Reduzir50.ToString(System.Globalization.CultureInfo.InvariantCulture) & ""
        Dim condicao1 As String = "CodigoLote = ?" 'criando condicao 
        Dim sqlProduto As String : sqlProduto = "UPDATE tb03LoteProdutos SET " & novatabela & " WHERE " & condicao1 & "" : comando.CommandText = sqlProduto
        comando.CommandType = CommandType.Text : comando.Connection = Connecao                                                                    'criando conecao 
        comando.Parameters.AddWithValue("@CodigoLote", Codigo_Lote50)
        Dim leitor As OleDb.OleDbDataReader = comando.ExecuteReader : Dim Numero_de_resultados As Integer = leitor.RecordsAffected                 'executando a query
        ' The affected count is already read, and the lookup below opens its own connection. The
        ' Close in Finally then acts on a connection that is already closed.
        Connecao.Close()
        If Numero_de_resultados = 1 Then
            Dim Qntdd_existente As Integer
            Dim Temp_lote17 As New Lote17(String_de_conexao_local80)
            ' The detail lookup gives both the post-update stock and the combined unit cost used
            ' in the money value.
            Temp_lote17 = INSTANCIA_AUX.BUSCA_DETALHES_DE_UM_LOTE(Codigo_Lote50)
            Qntdd_existente = Temp_lote17.Existencia_Actual
            ' Preco_Compra holds purchase price plus additional cost per unit, as built by
            ' BUSCA_DETALHES_DE_UM_LOTE.
            Valor_Monetario_A_Retirar = Temp_lote17.Preco_Compra * Qtd_a_Reduzir50
            ' The product code comes from the batch row, not from a parameter. A positive quantity
            ' marks this entry as a reduction.
            new_inst.ADICIONAR_HISTORICO_DE_REDUCAO_NO_STOCK1(Codigo_Lote50, Qntdd_existente, CInt(Qtd_a_Reduzir50), CStr(Now.Date), Username50, UsuarioMesmo50, Temp_lote17.Codigo_Produto, Historico50, Eh_baixa50)
            Return Valor_Monetario_A_Retirar

        Else
            MessageBox.Show("Falha ao tentar Actualizar!") : Return 0
        End If
        Finally
            Connecao.Close()
        End Try

    End Function

    ''' <summary>
    ''' Adds the quantity to Existencia, as ADICIONAR_PRODUTO_NUM_LOTE does. It then reads the batch
    ''' back and logs the movement with the product code taken from the row, and shows a message and
    ''' returns 0 when the UPDATE does not change exactly one row.
    ''' </summary>
    Public Function aumentar_PRODUTO_NUM_LOTE(ByVal Codigo_Lote50 As String, ByVal Quantidade_a_Reduzir50 As Double, ByVal Username50 As String, ByVal UsuarioMesmo50 As String, ByVal Historico50 As String, ByVal Eh_baixa50 As Boolean) As Double
        Dim new_inst As New LoteHistorico(String_de_conexao_local80)
        Dim Valor_Monetario_A_Retirar As Double
        Dim INSTANCIA_AUX As New Lote17(String_de_conexao_local80)

        Dim Connecao As New OleDb.OleDbConnection : Dim comando As New OleDb.OleDbCommand
        Connecao.ConnectionString = String_de_conexao_local80 : Connecao.Open()
        Try
        Dim novatabela As String = ""
        novatabela = "Existencia = Existencia + " & Quantidade_a_Reduzir50.ToString(System.Globalization.CultureInfo.InvariantCulture) & ""
        Dim condicao1 As String = "CodigoLote = ?" 'criando condicao 
        Dim sqlProduto As String : sqlProduto = "UPDATE tb03LoteProdutos SET " & novatabela & " WHERE " & condicao1 & "" : comando.CommandText = sqlProduto
        comando.CommandType = CommandType.Text : comando.Connection = Connecao                                                                    'criando conecao 
        comando.Parameters.AddWithValue("@CodigoLote", Codigo_Lote50)
        Dim leitor As OleDb.OleDbDataReader = comando.ExecuteReader : Dim Numero_de_resultados As Integer = leitor.RecordsAffected                 'executando a query
        Connecao.Close()
        If Numero_de_resultados = 1 Then
            Dim Qntdd_existente As Integer
            Dim Temp_lote17 As New Lote17(String_de_conexao_local80)
            Temp_lote17 = INSTANCIA_AUX.BUSCA_DETALHES_DE_UM_LOTE(Codigo_Lote50)
            Qntdd_existente = Temp_lote17.Existencia_Actual
            ' The negated quantity marks an increase in the history, matching
            ' ADICIONAR_PRODUTO_NUM_LOTE.
            new_inst.ADICIONAR_HISTORICO_DE_REDUCAO_NO_STOCK1(Codigo_Lote50, Qntdd_existente, CInt(-Quantidade_a_Reduzir50), CStr(Now.Date), Username50, UsuarioMesmo50, Temp_lote17.Codigo_Produto, Historico50, Eh_baixa50)
            'o valor monetario nao é impercitivel neste contexto, e sim quantidades de produtos

        Else
            MessageBox.Show("Falha ao tentar Actualizar!") : Return 0
        End If
        Finally
            Connecao.Close()
        End Try

    End Function

    ''' <summary>
    ''' Reads the first row for the batch code into a new Lote17; Id_Lote is left unset. The typed
    ''' getters need matching column types, or they throw InvalidCastException. If no row matches,
    ''' Read returns False and the first Get call throws, while Finally still closes the connection.
    ''' </summary>
    Public Function BUSCA_DETALHES_DE_UM_LOTE(ByVal Codigo_do_Lote50 As String) As Lote17

        Dim Connecao As New OleDb.OleDbConnection : Dim comando As New OleDb.OleDbCommand
        Connecao.ConnectionString = String_de_conexao_local80 : Connecao.Open()
        Try
        Dim novatabela As String = ""
        ' Ordinal 1 is a computed sum, so a purchase price of 10 with an additional cost of 2.5
        ' arrives as 12.5 in Preco_Compra.
        novatabela = "CodigoProduto, PrecoCompraUnitario + CustoAdicionalUnitario, DataExpiracao, QuantidadeInicial, Existencia"
        Dim SQL As String : SQL = "SELECT " & novatabela & " FROM tb03LoteProdutos where CodigoLote = ?" : comando.CommandText = SQL
        comando.CommandType = CommandType.Text : comando.Connection = Connecao
        comando.Parameters.AddWithValue("@CodigoLote", Codigo_do_Lote50)
        Dim leitor As OleDb.OleDbDataReader = comando.ExecuteReader : Dim Numerlen As Integer = 0 : leitor.Read()
        Dim dados As New Lote17(String_de_conexao_local80)
        dados.Codigo_Produto = leitor.GetString(0)
        dados.Preco_Compra = leitor.GetDouble(1)
        dados.Data_Expiracao = leitor.GetDateTime(2)
        dados.Existencia_Inicial = leitor.GetInt32(3)
        dados.Existencia_Actual = leitor.GetInt32(4)
        Return dados
        Finally
            Connecao.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns QuantidadeInicial for the batch. Numerlen starts at 0, so the result equals the
    ''' column value.
    ''' </summary>
    Public Function BUSCA_QUANTIDADE_INICIAL_DO_LOTE(ByVal Codigo_do_Lote50 As String) As Integer

        Dim Connecao As New OleDb.OleDbConnection : Dim comando As New OleDb.OleDbCommand
        Connecao.ConnectionString = String_de_conexao_local80 : Connecao.Open()
        Try
        Dim SQL As String = "SELECT QuantidadeInicial FROM tb03LoteProdutos where CodigoLote = ?" : comando.CommandText = SQL
        comando.CommandType = CommandType.Text : comando.Connection = Connecao
        comando.Parameters.AddWithValue("@CodigoLote", Codigo_do_Lote50)
        Dim leitor As OleDb.OleDbDataReader = comando.ExecuteReader : Dim Numerlen As Integer = 0 : leitor.Read()
        Numerlen = Numerlen + leitor.GetInt32(0)

        Return Numerlen
        Finally
            Connecao.Close()
        End Try
    End Function
    ''' <summary>
    ''' Returns the current Existencia. ADICIONAR_PRODUTO_NUM_LOTE calls it after its UPDATE to get
    ''' the new level.
    ''' </summary>
    Public Function BUSCA_QUANTIDADE_EXISTENTE_NUM_LOTE_AGORA(ByVal Codigo_do_Lote50 As String) As Integer

        Dim Connecao As New OleDb.OleDbConnection : Dim comando As New OleDb.OleDbCommand
        Connecao.ConnectionString = String_de_conexao_local80 : Connecao.Open()
        Try
        Dim SQL As String = "SELECT Existencia FROM tb03LoteProdutos where CodigoLote = ?" : comando.CommandText = SQL
        comando.CommandType = CommandType.Text : comando.Connection = Connecao
        comando.Parameters.AddWithValue("@CodigoLote", Codigo_do_Lote50)
        Dim leitor As OleDb.OleDbDataReader = comando.ExecuteReader : Dim Numerlen As Integer = 0 : leitor.Read()
        Numerlen = Numerlen + leitor.GetInt32(0)

        Return Numerlen
        Finally
            Connecao.Close()
        End Try
    End Function
    ''' <summary>
    ''' Stock on a date is the initial quantity minus what LoteSainte17 reports as having left by
    ''' that date. For example, 100 initial minus 30 gone gives 70. Current Existencia is not read
    ''' here.
    ''' </summary>
    Public Function BUSCAR_QUANTIDADE_QUE_EXISTIA_NO_LOTE_NESTE_DIA(ByVal Codigo_Lote50 As String, ByVal Data_Alvo50 As Date) As Integer
        Dim INSTANCIA As New LoteSainte17(String_de_conexao_local80)
        Dim INSTANCIA_AUX As New Lote17(String_de_conexao_local80)
        Dim Quantidade_Inicial As Integer
        Dim Total_Que_SAIU As Integer
        Dim Diferenca As Integer

        Total_Que_SAIU = INSTANCIA.BUSCAR_QUANTIDADE_QUE_SAIU_DESTE_LOTE_DESDE_QUE_ENTROU_NO_ARMAZEM(Data_Alvo50, Codigo_Lote50)
        Quantidade_Inicial = INSTANCIA_AUX.BUSCA_QUANTIDADE_INICIAL_DO_LOTE(Codigo_Lote50)
        Diferenca = Quantidade_Inicial - Total_Que_SAIU

        Return Diferenca
    End Function

   
End Class
