Imports System.Data.OleDb


Public Class LoteSuper

    Property Id_Lote As String
    Property Existencia_Inicial As Integer
    Property Existencia_Actual As Integer
    Property Preco_Compra As Double
    Property Data_Expiracao As Date
    Property Codigo_Produto As String
    Private Property String_de_conexao_local80 As String
    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    Public Sub ADICIONAR_PRODUTO_NUM_LOTE(ByVal Codigo_Lote50 As String,
                                         ByVal Quantidade_a_Adicionar50 As Double,
                                         ByVal Username50 As String,
                                         ByVal UsuarioMesmo50 As String,
                                         ByVal Codigo_do_produto50 As String,
                                         ByVal Historico50 As String,
                                         ByVal Eh_baixa50 As Boolean)

        Dim HISTORICO_LOTE As New LoteHistoricoSuper(String_de_conexao_local80)
        'Open a connection to the database

        Dim oledbConnection As New OleDbConnection
        Dim oledbCommand As New OleDbCommand

        oledbConnection.ConnectionString = String_de_conexao_local80

        oledbConnection.Open()

        Dim Incrementar_Quantidade_Adicional As String = "Existencia = Existencia + ?"

        Dim CondicaoNumcodigoDoCliente As String = "CodigoLote = ?"

        Dim Sentenca_Comando As String = "UPDATE tb03LoteProdutosSUPER SET " & Incrementar_Quantidade_Adicional & " WHERE " & CondicaoNumcodigoDoCliente & ""

        'Tells to the connection that the command to execute is an SQL
        'Statement

        oledbCommand.CommandText = Sentenca_Comando

        oledbCommand.CommandType = CommandType.Text

        oledbCommand.Parameters.AddWithValue("?", Quantidade_a_Adicionar50)
        oledbCommand.Parameters.AddWithValue("?", If(Codigo_Lote50, String.Empty))

        'Assign the connection to the Command object

        oledbCommand.Connection = oledbConnection

        'Retrieve the results

        Dim DataReader As OleDbDataReader
        DataReader = oledbCommand.ExecuteReader()

        'Read the records from the database

        Dim RecordsAffected As Integer

        RecordsAffected = DataReader.RecordsAffected
        DataReader.Close()
        oledbConnection.Close()

        If RecordsAffected = 1 Then

            '--------------------------------------------------------------EVENTO DE AUDITORIA-------------------------------------------------------
            Dim LOTE As New LoteSuper(String_de_conexao_local80)

            Dim Existencia_Actual = LOTE.BUSCA_QUANTIDADE_EXISTENTE_NUM_LOTE_AGORA(Codigo_Lote50)
            HISTORICO_LOTE.ADICIONAR_HISTORICO_DE_REDUCAO_NO_STOCK(Codigo_Lote50,
                                                               Existencia_Actual,
                                                               -1 * Quantidade_a_Adicionar50,
                                                               Now.Date,
                                                               Username50,
                                                               UsuarioMesmo50,
                                                               Codigo_do_produto50,
                                                               Historico50,
                                                               Eh_baixa50)
        Else
            MessageBox.Show("Falha ao tentar Actualizar!")
        End If

    End Sub
    Public Function REDUIR_PRODUTO_NUM_LOTE(ByVal Codigo_Lote50 As String,
                                         ByVal Qtd_a_Reduzir50 As Double,
                                         ByVal Username50 As String,
                                         ByVal UsuarioMesmo50 As String,
                                         ByVal Historico50 As String,
                                         ByVal Eh_baixa50 As Boolean) As Double

        Dim HISTORICO_LOTE As New LoteHistoricoSuper(String_de_conexao_local80)

        'Open a connection to the database

        Dim LOTE_DESTE_PRODUTO_ = New LoteSuper(String_de_conexao_local80)

        Dim oledbConnection As New OleDbConnection
        Dim oledbCommand As New OleDbCommand

        oledbConnection.ConnectionString = String_de_conexao_local80

        oledbConnection.Open()

        Dim Incrementar_Quantidade_Adicional As String = "Existencia = Existencia - ?"

        Dim CondicaoNumcodigoDoCliente As String = "CodigoLote = ?"

        Dim Sentenca_Comando As String = "UPDATE tb03LoteProdutosSUPER SET " & Incrementar_Quantidade_Adicional & " WHERE " & CondicaoNumcodigoDoCliente & ""

        'Tells to the connection that the command to execute is an SQL
        'Statement

        oledbCommand.CommandText = Sentenca_Comando

        oledbCommand.CommandType = CommandType.Text

        oledbCommand.Parameters.AddWithValue("?", Qtd_a_Reduzir50)
        oledbCommand.Parameters.AddWithValue("?", If(Codigo_Lote50, String.Empty))

        'Assign the connection to the Command object

        oledbCommand.Connection = oledbConnection

        'Retrieve the results

        Dim DataReader As OleDbDataReader
        DataReader = oledbCommand.ExecuteReader()

        'Read the records from the database

        Dim RecordsAffected As Integer

        RecordsAffected = DataReader.RecordsAffected



        oledbConnection.Close()
        If RecordsAffected = 1 Then

            '--------------------------------------------------------------EVENTO DE AUDITORIA-------------------------------------------------------

            Dim LOTE As New LoteSuper(String_de_conexao_local80)

            LOTE = LOTE_DESTE_PRODUTO_.BUSCA_DETALHES_DE_UM_LOTE(Codigo_Lote50)
            Dim Existencia_Actual = LOTE.Existencia_Actual
            Dim Valor_Registado As Double = LOTE.Preco_Compra * Qtd_a_Reduzir50


            HISTORICO_LOTE.ADICIONAR_HISTORICO_DE_REDUCAO_NO_STOCK(Codigo_Lote50,
                                                               Existencia_Actual,
                                                               Qtd_a_Reduzir50,
                                                               Now.Date,
                                                               Username50,
                                                               UsuarioMesmo50,
                                                               LOTE.Codigo_Produto,
                                                               Historico50,
                                                               Eh_baixa50)

            Return Valor_Registado
        Else
            MessageBox.Show("Falha ao tentar Actualizar!")
            Return 0
        End If


    End Function


    Public Function aumentar_PRODUTO_NUM_LOTE(ByVal Codigo_Lote50 As String,
                                         ByVal Quantidade_a_Reduzir50 As Double,
                                         ByVal Username50 As String,
                                         ByVal UsuarioMesmo50 As String,
                                         ByVal Historico50 As String,
                                         ByVal Eh_baixa50 As Boolean) As Double

        Dim HISTORICO_LOTE As New LoteHistoricoSuper(String_de_conexao_local80)

        'Open a connection to the database

        Dim LOTE_DESTE_PRODUTO_ = New LoteSuper(String_de_conexao_local80)

        Dim oledbConnection As New OleDbConnection
        Dim oledbCommand As New OleDbCommand

        oledbConnection.ConnectionString = String_de_conexao_local80

        oledbConnection.Open()

        Dim Incrementar_Quantidade_Adicional As String = "Existencia = Existencia + ?"

        Dim CondicaoNumcodigoDoCliente As String = "CodigoLote = ?"

        Dim Sentenca_Comando As String = "UPDATE tb03LoteProdutosSUPER SET " & Incrementar_Quantidade_Adicional & " WHERE " & CondicaoNumcodigoDoCliente & ""

        'Tells to the connection that the command to execute is an SQL
        'Statement

        oledbCommand.CommandText = Sentenca_Comando

        oledbCommand.CommandType = CommandType.Text

        oledbCommand.Parameters.AddWithValue("?", Quantidade_a_Reduzir50)
        oledbCommand.Parameters.AddWithValue("?", If(Codigo_Lote50, String.Empty))

        'Assign the connection to the Command object

        oledbCommand.Connection = oledbConnection

        'Retrieve the results

        Dim DataReader As OleDbDataReader
        DataReader = oledbCommand.ExecuteReader()

        'Read the records from the database

        Dim RecordsAffected As Integer

        RecordsAffected = DataReader.RecordsAffected


        oledbConnection.Close()
        If RecordsAffected = 1 Then

            '--------------------------------------------------------------EVENTO DE AUDITORIA-------------------------------------------------------

            Dim LOTE As New LoteSuper(String_de_conexao_local80)

            LOTE = LOTE_DESTE_PRODUTO_.BUSCA_DETALHES_DE_UM_LOTE(Codigo_Lote50)
            Dim Existencia_Actual = LOTE.Existencia_Actual


            HISTORICO_LOTE.ADICIONAR_HISTORICO_DE_REDUCAO_NO_STOCK(Codigo_Lote50,
                                                               Existencia_Actual,
                                                               -1 * Quantidade_a_Reduzir50,
                                                               Now.Date,
                                                               Username50,
                                                               UsuarioMesmo50,
                                                               LOTE.Codigo_Produto,
                                                               Historico50,
                                                               Eh_baixa50)
            Return LOTE.Preco_Compra * Quantidade_a_Reduzir50
        Else
            MessageBox.Show("Falha ao tentar Actualizar!")
            Return 0
        End If


    End Function


    Public Function BUSCA_DETALHES_DE_UM_LOTE(ByVal Codigo_do_Lote50 As String) As LoteSuper
        Dim oledbConnection As New OleDbConnection
        Dim oledbCommand As New OleDbCommand

        oledbConnection.ConnectionString = String_de_conexao_local80
        oledbConnection.Open()

        Dim Colunas_Pedidas = "CodigoProduto, PrecoCompraUnitario + CustoAdicionalUnitario, DataExpiracao, QuantidadeInicial, Existencia"

        Dim Sentenca_Comando As String = "SELECT " & Colunas_Pedidas & " FROM tb03LoteProdutosSUPER where CodigoLote = ?"

        oledbCommand.CommandText = Sentenca_Comando

        oledbCommand.CommandType = CommandType.Text

        oledbCommand.Parameters.AddWithValue("?", If(Codigo_do_Lote50, String.Empty))

        oledbCommand.Connection = oledbConnection

        Dim dataReader As OleDbDataReader
        Try
        dataReader = oledbCommand.ExecuteReader()

        Dim Contador = 0

        dataReader.Read()
        Dim LOTE As New LoteSuper(String_de_conexao_local80)
        LOTE.Codigo_Produto = dataReader.GetString(0)
        LOTE.Preco_Compra = dataReader.GetDouble(1)
        LOTE.Data_Expiracao = dataReader.GetDateTime(2)
        LOTE.Existencia_Inicial = dataReader.GetInt32(3)
        LOTE.Existencia_Actual = dataReader.GetInt32(4)

        Return LOTE
        Finally
            oledbConnection.Close()
        End Try

    End Function

    Public Function BUSCA_QUANTIDADE_INICIAL_DO_LOTE14(ByVal Codigo_do_Lote50 As String) As Integer
        Dim oledbConnection As New OleDbConnection
        Dim oledbCommand As New OleDbCommand

        oledbConnection.ConnectionString = String_de_conexao_local80
        oledbConnection.Open()
        Dim Sentenca_Comando As String = "SELECT QuantidadeInicial FROM tb03LoteProdutosSUPER where CodigoLote = ?"

        oledbCommand.CommandText = Sentenca_Comando

        oledbCommand.CommandType = CommandType.Text

        oledbCommand.Parameters.AddWithValue("?", If(Codigo_do_Lote50, String.Empty))

        oledbCommand.Connection = oledbConnection

        Dim dataReader As OleDbDataReader
        dataReader = oledbCommand.ExecuteReader()

        Dim Contador = 0

        dataReader.Read()
        Contador += dataReader.GetInt32(0)
        oledbConnection.Close()

        Return Contador

    End Function

    Public Function BUSCA_QUANTIDADE_EXISTENTE_NUM_LOTE_AGORA(ByVal Codigo_do_Lote50 As String) As Integer
        Dim oledbConnection As New OleDbConnection
        Dim oledbCommand As New OleDbCommand

        oledbConnection.ConnectionString = String_de_conexao_local80
        oledbConnection.Open()
        Dim Sentenca_Comando As String = "SELECT Existencia FROM tb03LoteProdutosSUPER where CodigoLote = ?"

        oledbCommand.CommandText = Sentenca_Comando

        oledbCommand.CommandType = CommandType.Text

        oledbCommand.Parameters.AddWithValue("?", If(Codigo_do_Lote50, String.Empty))

        oledbCommand.Connection = oledbConnection

        Dim dataReader As OleDbDataReader
        dataReader = oledbCommand.ExecuteReader()

        Dim Contador = 0

        dataReader.Read()
        Contador += dataReader.GetInt32(0)
        oledbConnection.Close()

        Return Contador

    End Function


    Public Function BUSCAR_QUANTIDADE_QUE_EXISTIA_NO_LOTE_NESTE_DIA14(ByVal Codigo_Lote50 As String, ByVal Data_Alvo50 As Date) As Integer

        Dim LOTES_SAINTE As New LoteSainteSuper(String_de_conexao_local80)

        Dim LOTE As New LoteSuper(String_de_conexao_local80)

        Dim QUANTIDADE_QUE_SAIU_DESTE_LOTE As Integer = LOTES_SAINTE.BUSCAR_QUANTIDADE_QUE_SAIU_DESTE_LOTE_DESDE_QUE_ENTROU_NO_ARMAZEM15(Data_Alvo50, Codigo_Lote50)
        Dim QUANTIDADE_ENTRADA As Integer = LOTE.BUSCA_QUANTIDADE_INICIAL_DO_LOTE14(Codigo_Lote50)

        Dim Resultado = QUANTIDADE_ENTRADA - QUANTIDADE_QUE_SAIU_DESTE_LOTE

        Return Resultado
    End Function
End Class
