' Removes a product's stock from its non-empty batches, transfers each removed amount through
' LoteEstoque17, and then refreshes the product's expiry statistics. It also offers shared lookups
' that read one value for a product or a date. The transfer method walks the batches that
' LoteNaoVazio17 lists and takes from each until the request is covered. For each batch it reduces
' the stock through Lote17 and then transfers the same amount, stopping at the first failed
' transfer. The shared functions open their own OleDb connection from the string they are given,
' so they need no instance.
Imports System.Data.OleDb

Public Class Estoque17
    Public Total_Existente_no_Estoque80 As Integer = 0


    ''' <summary>
    ''' Connection string handed to every helper object the transfer method creates; only the
    ''' constructor sets it.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String)

        String_de_conexao_local80 = String_de_conexao_local50

    End Sub



    ''' <summary>
    ''' A Funcao serve para devolver os produtos em falta para o Lote_Principal(Secundario)
    ''' Ela subtrai automaticamente o mais proximo de expirar.
    ''' </summary>
    Public Function REDUZIR_PRODUTOS_NO_STOCK_TRANSFERINDO(ByVal Codigo_do_Prodto50 As String, ByVal Quantidade_a_Subtrair50 As Integer, Username50 As String) As Boolean

        ' Always True here, so the expiry refresh after the loop runs on every call, even when a
        ' transfer failed or nothing was moved.
        Dim Controlar_data_de_expiracao50 = True
        Dim Eh_baixa50 As Boolean = False
        ' The history text joins a fixed label with the user name and the current date and time in
        ' the default string format, so every batch touched in one call gets the same text.
        Dim Historico31 = "Transferência de produto (da Loja para o Armazém Grande)"
        Dim Historico32 = String.Concat(" Operação efectuada pelo utilizador: ", Username50, ", a data: [", Date.Now, "]")
        Dim Historico As String = Historico31 & Historico32

        Dim Lotes_Nao_Vazio80 As New LoteNaoVazio17(String_de_conexao_local80)
        Dim Data_de_hoje80 = Now.Date
        Dim Quantidade_Faltante80 As Integer = Quantidade_a_Subtrair50
        Dim Quantidade_Faltante_Copia As Integer = Quantidade_Faltante80
        Dim Quantidade_Subtraida80 As Integer = 0
        Dim Custo_de_prduto As Double = 0.0
        Dim Lista_de_itens_detalhado As New List(Of ItemDetalheSuper)
        Dim Transferencia_ok As Boolean = True

        ''Listar OS lOTES QUE NÃO estão vazios 
        For Each Lote In Lotes_Nao_Vazio80.LISTAR_TODOS_LOTES_ORIGINAIS_NAO_VAZIOS_AGORA(Codigo_do_Prodto50)
            ' Worked case: 10 requested, with batches of 4 and 8 in listed order. The first gives
            ' all 4 (6 left), the second gives 6 and the remainder drops to 0, so this check skips
            ' later batches. A zero or negative request skips every batch.
            If Quantidade_Faltante_Copia > 0 Then
                'Começar a repor
                Dim Disponivel_no_Lote_Original As Integer = 0
                Dim Lote_Existencia As Integer = Lote.Existencia
                ' When the batch covers the rest, only the rest is taken; otherwise the whole
                ' batch is emptied and the shortfall carries to the next one.
                If Lote_Existencia >= Quantidade_Faltante_Copia Then
                    Disponivel_no_Lote_Original = Quantidade_Faltante_Copia
                    Quantidade_Subtraida80 = Quantidade_a_Subtrair50
                    Quantidade_Faltante_Copia = 0
                Else
                    Disponivel_no_Lote_Original = Lote_Existencia
                    Quantidade_Faltante_Copia = (Quantidade_Faltante_Copia - Disponivel_no_Lote_Original)
                    Quantidade_Subtraida80 += Disponivel_no_Lote_Original

                End If


                Dim lote_Original As New Lote17(String_de_conexao_local80)
                ' The batch is reduced before the transfer call, so if the transfer fails, this
                ' batch's reduction call has already been made.
                Custo_de_prduto = lote_Original.REDUIR_PRODUTO_NUM_LOTE(Lote.Id_Lote, Disponivel_no_Lote_Original, Username50, Username50, Historico, Eh_baixa50)

                Dim membro_do_armazem_grande_de_Estoque As New LoteEstoque17(String_de_conexao_local80)

                ' Uses the same batch id and quantity as the reduction just above, so the amount
                ' taken from the batch is the amount transferred.
                Dim Transferindo2 = membro_do_armazem_grande_de_Estoque.TRANSFERIR_PRODUTOS_DE_UM_LOTE2(Lote.Id_Lote, Disponivel_no_Lote_Original, Username50)
                If Transferindo2 = False Then
                    Transferencia_ok = False
                    ' Ends the walk at the first failed transfer; unvisited batches keep their
                    ' stock, and batches already handled are not revisited.
                    Exit For
                End If

            End If
        Next

        If Controlar_data_de_expiracao50 Then
            'Actualizar as datas 
            Dim LoteEstoque20 As New LoteEstoque17(String_de_conexao_local80)
            ' Runs once per call after all batches; a failure only shows a message box and does
            ' not change the returned value.
            Dim Actualizando2 = LoteEstoque20.ACTUALIZAR_ESTATISTICA230000(Codigo_do_Prodto50)
            If Actualizando2 = False Then
                MessageBox.Show("A data de expiração não foi actualizada")
            End If

        End If

        ' True unless a transfer to the other side fails, even when the batches held less than the
        ' requested quantity.
        Return Transferencia_ok
    End Function


    Public Shared Function Ha_entrada_Hoje(ByVal StCon50 As String, ByVal Data50 As Date) As Boolean
        Dim Sql10 As String
        ' Using disposes the connection on every exit path, including exceptions from Open or the
        ' reader.
        Using Conn10 As New OleDb.OleDbConnection

        Dim Comando10 As New OleDb.OleDbCommand
        Conn10.ConnectionString = StCon50
        Conn10.Open()


        ' The single positional ? is bound by the one parameter added below; CDate on both sides
        ' compares the stored registration value and the argument as dates.
        Sql10 = "SELECT count(CodigoLote) FROM tb03LoteProdutos where cdate(DataRegistoStockDiario) = cdate(?)"
        Comando10.CommandText = Sql10
        Comando10.CommandType = CommandType.Text
        Comando10.Parameters.Add("?", OleDbType.Date).Value = Data50
        Comando10.Connection = Conn10

        Dim Reader10 As OleDbDataReader = Comando10.ExecuteReader()
        ' A COUNT query always yields exactly one row, so GetInt32(0) reads the count without
        ' checking Read's result.
        Reader10.Read()

        Dim Resposta10 As Boolean = False
        Dim Quantidade10 As Integer = Reader10.GetInt32(0)
        ' True as soon as at least one batch was registered on that date.
        If Quantidade10 > 0 Then
            Resposta10 = True
        End If


        Conn10.Close()

        Return Resposta10
        End Using
    End Function


    Public Shared Function BUSCAR_VALOR_DO_STOCK_MAXIMO(ByVal StCon50 As String, ByVal CodigoProduto50 As String) As Integer
        Dim Sql10 As String
        Using Conn10 As New OleDb.OleDbConnection

        Dim Comando10 As New OleDb.OleDbCommand
        Conn10.ConnectionString = StCon50
        Conn10.Open()


        ' If no product row matches, Read returns False and GetInt32 throws; it also throws when
        ' the column holds Null.
        Sql10 = "SELECT StockMaximo FROM tb03Produtos WHERE CodigoProduto = ?"
        Comando10.CommandText = Sql10
        Comando10.CommandType = CommandType.Text
        Comando10.Parameters.AddWithValue("?", CodigoProduto50)
        Comando10.Connection = Conn10

        Dim Reader10 As OleDbDataReader = Comando10.ExecuteReader()
        Reader10.Read()

        Dim Resposta10 As Integer = Reader10.GetInt32(0)

        Conn10.Close()

        Return Resposta10
        End Using

    End Function
    ''' <summary>
    ''' Same shape as the maximum lookup, reading EstoqueVirtual instead.
    ''' </summary>
    Public Shared Function BUSCAR_QUANTIDADE_DE_ESTOQUE_VIRTUAL(ByVal StCon50 As String, ByVal CodigoProduto50 As String) As Integer
        Dim Sql10 As String
        Using Conn10 As New OleDb.OleDbConnection

        Dim Comando10 As New OleDb.OleDbCommand
        Conn10.ConnectionString = StCon50
        Conn10.Open()


        Sql10 = "SELECT EstoqueVirtual FROM tb03Produtos WHERE CodigoProduto = ?"
        Comando10.CommandText = Sql10
        Comando10.CommandType = CommandType.Text
        Comando10.Parameters.AddWithValue("?", CodigoProduto50)
        Comando10.Connection = Conn10

        Dim Reader10 As OleDbDataReader = Comando10.ExecuteReader()
        Reader10.Read()

        Dim Resposta10 As Integer = Reader10.GetInt32(0)

        Conn10.Close()

        Return Resposta10
        End Using

    End Function


    ''' <summary>
    ''' Same shape again, reading StockMinimo.
    ''' </summary>
    Public Shared Function BUSCAR_VALOR_DO_STOCK_MINIMO(ByVal StCon50 As String, ByVal CodigoProduto50 As String) As Integer
        Dim Sql10 As String
        Using Conn10 As New OleDb.OleDbConnection

        Dim Comando10 As New OleDb.OleDbCommand
        Conn10.ConnectionString = StCon50
        Conn10.Open()


        Sql10 = "SELECT StockMinimo FROM tb03Produtos WHERE CodigoProduto = ?"
        Comando10.CommandText = Sql10
        Comando10.CommandType = CommandType.Text
        Comando10.Parameters.AddWithValue("?", CodigoProduto50)
        Comando10.Connection = Conn10

        Dim Reader10 As OleDbDataReader = Comando10.ExecuteReader()
        Reader10.Read()

        Dim Resposta10 As Integer = Reader10.GetInt32(0)

        Conn10.Close()

        Return Resposta10
        End Using

    End Function

    ''' <summary>
    ''' Same shape again, reading LimitePreventivo.
    ''' </summary>
    Public Shared Function BUSCAR_VALOR_DO_LIMITE_PREVENTIVO(ByVal StCon50 As String, ByVal CodigoProduto50 As String) As Integer
        Dim Sql10 As String
        Using Conn10 As New OleDb.OleDbConnection

        Dim Comando10 As New OleDb.OleDbCommand
        Conn10.ConnectionString = StCon50
        Conn10.Open()


        Sql10 = "SELECT LimitePreventivo FROM tb03Produtos WHERE CodigoProduto = ?"
        Comando10.CommandText = Sql10
        Comando10.CommandType = CommandType.Text
        Comando10.Parameters.AddWithValue("?", CodigoProduto50)
        Comando10.Connection = Conn10

        Dim Reader10 As OleDbDataReader = Comando10.ExecuteReader()
        Reader10.Read()

        Dim Resposta10 As Integer = Reader10.GetInt32(0)

        Conn10.Close()

        Return Resposta10
        End Using

    End Function



End Class
