''' <summary>
''' Reads, records and counts the instalment payments held in tb08KilapiRecebidoPgmto through OleDb,
''' using the connection string given to the constructor. LISTAR_PRESTACOES_DE_UM_KILAPI maps each
''' matching row onto a new instance that carries the same connection string.
''' ADICIONAR_UMA_PRESTACAO1 first loads the parent kilapi through KilapiRecebido222 to copy its
''' supplier, category and AGT document. It then inserts the payment row and finally calls
''' DIMINUIR_VALOR_RESIDUAL1 on that kilapi, so a payment is stored before the residual is lowered.
''' Quantas_prestacoe_ja_foram_pagas counts only rows whose RegistoAnulado is False, which includes
''' every row this class inserts.
''' </summary>
Public Class KilapiRecebidoPgmto222

    Public Property NumeroOrdem As Integer
    Public Property CodigoKilapiDadoPgmto As String
    Public Property CodigoKilapiDado As String
    Public Property CodigoCaeNata As String
    Public Property CodigoCliente As String
    Public Property ValorDaPrestacao As Double
    Public Property DescontoDaPrestacao As Double
    Public Property DataRegistoDiario As String
    Public Property UsernameRecebe As String
    Public Property CodigoVendaOuPS As String
    Public Property CodigoDocumentoAGT As String
    Public Property NumeroDaPrestacao As Integer
    Public Property RegistoAnulado As Boolean

    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Function LISTAR_PRESTACOES_DE_UM_KILAPI(ByVal Id_VendaOuPS50 As String) As List(Of KilapiRecebidoPgmto222)
        Dim LISTA_PRESTACOES1 As KilapiRecebidoPgmto222
        Dim Nome_Coluna_a_Listar As String
        Dim SQL, CO222 As String
        Dim BaseDados50 As New OleDb.OleDbConnection
        Dim CommandSQL As New OleDb.OleDbCommand
        BaseDados50.ConnectionString = Me.String_de_conexao_local80
        BaseDados50.Open()
        Dim LINHA_SEPARADA_P_COMANDO As String

        Dim Coluna_CodigoKilapiRecebidoPgmto, Coluna_CodigoKilapiRecebido, Coluna_CodigoCaeNata, Coluna_CodigoFornecedor As String
        Dim Coliuna_ValorDaPrestacao, Coliuna_DescontoDaPrestacao, Coluna_DataRegistoDiario, Coluna_UsernameRecebe, Coluna_CodigoVendaOuPS As String
        Dim Coliuna_CodigoDocumentoAGT, Coluna_NumeroDaPrestacao, Coliuna_RegistoAnulado As String

        Coluna_CodigoKilapiRecebidoPgmto = "CodigoKilapiRecebidoPgmto, CodigoKilapiRecebido, CodigoCaeNata, CodigoFornecedor,"
        Coliuna_ValorDaPrestacao = "ValorDaPrestacao, DescontoDaPrestacao, DataRegistoDiario, UsernameRecebe, CodigoVendaOuPS,"
        Coliuna_CodigoDocumentoAGT = "CodigoDocumentoAGT, NumeroDaPrestacao, RegistoAnulado"

        Nome_Coluna_a_Listar = Coluna_CodigoKilapiRecebidoPgmto + Coliuna_ValorDaPrestacao + Coliuna_CodigoDocumentoAGT

        LINHA_SEPARADA_P_COMANDO = " WHERE CodigoVendaOuPS = ?"

        SQL = "SELECT " & Nome_Coluna_a_Listar & " FROM tb08KilapiRecebidoPgmto" & LINHA_SEPARADA_P_COMANDO & ""
        CommandSQL.CommandText = SQL
        ' A Nothing argument is sent as an empty string, so it then matches only rows whose
        ' CodigoVendaOuPS is empty.
        CommandSQL.Parameters.AddWithValue("@CodigoVendaOuPS", If(Id_VendaOuPS50, ""))

        CommandSQL.CommandType = CommandType.Text
        CommandSQL.Connection = BaseDados50
        Dim Reader_SQL As OleDb.OleDbDataReader
        Reader_SQL = CommandSQL.ExecuteReader()
        Dim LISTA_PRESTACOES As New List(Of KilapiRecebidoPgmto222)
        While Reader_SQL.Read()
            LISTA_PRESTACOES1 = New KilapiRecebidoPgmto222(Me.String_de_conexao_local80)


            ' Every returned item gets NumeroOrdem 1; the position of a row in the list is not
            ' recorded.
            LISTA_PRESTACOES1.NumeroOrdem = 1
            ' Fields are read by position, so the index order here must follow the column order
            ' built at 38 to 40; a NULL value in a column fails the implicit conversion to the
            ' property type.
            LISTA_PRESTACOES1.CodigoKilapiDadoPgmto = Reader_SQL.Item(0)
            LISTA_PRESTACOES1.CodigoKilapiDado = Reader_SQL.Item(1)
            LISTA_PRESTACOES1.CodigoCaeNata = Reader_SQL.Item(2)
            ' Column 3 is CodigoFornecedor from the table, which ends up in the CodigoCliente
            ' property.
            LISTA_PRESTACOES1.CodigoCliente = Reader_SQL.Item(3)
            LISTA_PRESTACOES1.ValorDaPrestacao = Reader_SQL.Item(4)
            LISTA_PRESTACOES1.DescontoDaPrestacao = Reader_SQL.Item(5)
            LISTA_PRESTACOES1.DataRegistoDiario = Reader_SQL.Item(6)
            LISTA_PRESTACOES1.UsernameRecebe = Reader_SQL.Item(7)
            LISTA_PRESTACOES1.CodigoVendaOuPS = Reader_SQL.Item(8)
            LISTA_PRESTACOES1.CodigoDocumentoAGT = Reader_SQL.Item(9)
            LISTA_PRESTACOES1.NumeroDaPrestacao = Reader_SQL.Item(10)
            LISTA_PRESTACOES1.RegistoAnulado = Reader_SQL.Item(11)


            LISTA_PRESTACOES.Add(LISTA_PRESTACOES1)
            LISTA_PRESTACOES1 = Nothing
        End While
        BaseDados50.Close()
        Return LISTA_PRESTACOES
    End Function

    'Método Para Criar Primeira Entrada com Valor Pago 
    Public Function ADICIONAR_UMA_PRESTACAO1(Id_Kilapi50 As String, Valor50 As Double, Desconto50 As String, Data50 As DateTime,
                                   ByVal Num_Prestacao50 As Integer, Username50 As String) As Boolean
        Dim KilapiRecebido1 As New KilapiRecebido222(Me.String_de_conexao_local80)
        Dim Buscador_Kilapi1 As New KilapiRecebido222(Me.String_de_conexao_local80)
        ' The parent kilapi is looked up by its code to supply the supplier, category and AGT
        ' document for the new payment row.
        Buscador_Kilapi1 = KilapiRecebido1.BUSCAR_UM_KILAPI_POR_CODIGO_KILAPI(Id_Kilapi50)

        Dim CodigoFornecedor222, CodigoCategoria222, CodigoDocumentoAGT_VENDA, CodigoDocumentoAGT_PS As String

        CodigoFornecedor222 = Buscador_Kilapi1.CodigoFornecedor
        CodigoCategoria222 = Buscador_Kilapi1.CodigoCategoria
        ' CodigoVendaOuPS and CodigoDocumentoAGT of the payment both receive the same
        ' IdDocumentoAGT of the parent kilapi.
        CodigoDocumentoAGT_PS = Buscador_Kilapi1.IdDocumentoAGT
        CodigoDocumentoAGT_VENDA = Buscador_Kilapi1.IdDocumentoAGT

        ADICIONAR_UMA_PRESTACAO1 = False
        ' A value of zero or less returns False before any numbering, insert or residual change
        ' happens.
        If Valor50 > 0 Then
            Dim EstadoDeCadastro1 As Boolean
            'Busca a Nova Numeracao Necessaria para Cadastrar o Registo
            Dim Numeracao_alfanumerica As Integer
            Dim IDD As String
            ' The number returned for the Numeracao column is stored as Numeracao and also builds
            ' the text code of the payment.
            Numeracao_alfanumerica = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(Me.String_de_conexao_local80, "tb08KilapiRecebidoPgmto", "Numeracao")
            ' For example, a returned numbering of 37 gives the code KpPg037.
            IDD = "KpPg0" & Numeracao_alfanumerica
            'Fim - Busca a Nova Numeracao Necessaria para Cadastrar o Registo

            ' --- Query para Inserir o Registo na tabela
            'Abrir Conexao com a Base de Dados
            Dim BaseDados50 As New OleDb.OleDbConnection
            Dim CommandSQL As New OleDb.OleDbCommand
            BaseDados50.ConnectionString = Me.String_de_conexao_local80
            BaseDados50.Open()
            Dim LINHA_SEPARADA_P_COMANDO, LINHA_SEPARADA_PARA_INSERIR, CO222 As String
            Dim Coluna_Numeracao, Coluna_CodigoKilapiRecebidoPgmto, Coluna_CodigoKilapiRecebido, Coluna_CodigoCaeNata, Coluna_CodigoFornecedor As String
            Dim Coliuna_ValorDaPrestacao, Coliuna_DescontoDaPrestacao, Coluna_DataRegistoDiario, Coluna_UsernameRecebe, Coluna_CodigoVendaOuPS As String
            Dim Coliuna_CodigoDocumentoAGT, Coluna_NumeroDaPrestacao, Coliuna_RegistoAnulado, Coliuna_CodigoUsuarioMesmo As String

            Coluna_Numeracao = "Numeracao, CodigoKilapiRecebidoPgmto, CodigoKilapiRecebido, CodigoCaeNata, CodigoFornecedor,"
            Coliuna_ValorDaPrestacao = "ValorDaPrestacao, DescontoDaPrestacao, DataRegistoDiario, UsernameRecebe, CodigoVendaOuPS,"
            Coliuna_CodigoDocumentoAGT = "CodigoDocumentoAGT, NumeroDaPrestacao, RegistoAnulado, UsuarioMesmo"

            Dim Inseriri1, Inseriri2, Inseriri3, Inseriri4 As String
            Inseriri1 = "?, ?, ?, ?,"
            Inseriri2 = "?, ?, ?,"
            Inseriri3 = "?, ?, ?, ?, ?,"
            ' RegistoAnulado is written as the literal False rather than a parameter, so the 13
            ' parameters fill the remaining 13 placeholders and the new row is counted by
            ' Quantas_prestacoe_ja_foram_pagas.
            Inseriri4 = "False, ?"


            LINHA_SEPARADA_PARA_INSERIR = Inseriri1 + Inseriri2 + Inseriri3 + Inseriri4
            ' Fim - Linha de comados destinado para inserir
            LINHA_SEPARADA_P_COMANDO = Coluna_Numeracao + Coluna_CodigoKilapiRecebidoPgmto + Coliuna_ValorDaPrestacao + Coliuna_CodigoDocumentoAGT
            Dim Reader_SQL As OleDb.OleDbDataReader
            CO222 = "INSERT INTO tb08KilapiRecebidoPgmto (" & LINHA_SEPARADA_P_COMANDO & ") VALUES (" & LINHA_SEPARADA_PARA_INSERIR & ")"
            CommandSQL.CommandText = CO222
            ' OleDb binds ? placeholders by position, not by name, so these Add calls must stay in
            ' the same order as the column list built at 116 to 118.
            CommandSQL.Parameters.AddWithValue("@Numeracao", Numeracao_alfanumerica)
            CommandSQL.Parameters.AddWithValue("@CodigoKilapiRecebidoPgmto", IDD)
            CommandSQL.Parameters.AddWithValue("@CodigoKilapiRecebido", If(Id_Kilapi50, ""))
            CommandSQL.Parameters.AddWithValue("@CodigoCaeNata", If(CodigoCategoria222, ""))
            CommandSQL.Parameters.AddWithValue("@CodigoFornecedor", If(CodigoFornecedor222, ""))
            CommandSQL.Parameters.AddWithValue("@ValorDaPrestacao", Valor50)
            ' The discount arrives as a String, and Nothing is sent as an empty string.
            CommandSQL.Parameters.AddWithValue("@DescontoDaPrestacao", If(Desconto50, ""))
            ' The date is added with an explicit Date type so the value is not sent as text.
            CommandSQL.Parameters.Add("@DataRegistoDiario", OleDb.OleDbType.Date).Value = Data50
            CommandSQL.Parameters.AddWithValue("@UsernameRecebe", If(Username50, ""))
            CommandSQL.Parameters.AddWithValue("@CodigoVendaOuPS", If(CodigoDocumentoAGT_PS, ""))
            CommandSQL.Parameters.AddWithValue("@CodigoDocumentoAGT", If(CodigoDocumentoAGT_VENDA, ""))
            CommandSQL.Parameters.AddWithValue("@NumeroDaPrestacao", Num_Prestacao50)
            CommandSQL.Parameters.AddWithValue("@UsuarioMesmo", If(Username50, ""))

            CommandSQL.CommandType = CommandType.Text
            CommandSQL.Connection = BaseDados50

            Reader_SQL = CommandSQL.ExecuteReader()
            ' The connection is closed before the residual update, which opens its own work
            ' through KilapiRecebido222.
            BaseDados50.Close()
            'Fim - Query que Insert o Registo na tabela



            ' --- Query para Retirar o Valor Pago do valor_kilapi_recebido 
            EstadoDeCadastro1 = KilapiRecebido1.DIMINUIR_VALOR_RESIDUAL1(Id_Kilapi50, Valor50)
            ' --- FIM - Query para Retirar o Valor Pago do valor_kilapi_recebido 

            ADICIONAR_UMA_PRESTACAO1 = True
        Else
            ' Only a positive value reaches the True branch above.
            ADICIONAR_UMA_PRESTACAO1 = False
        End If

    End Function


    Public Function Quantas_prestacoe_ja_foram_pagas(IdKilapi50 As String) As Integer
        Dim BaseDados50 As New OleDb.OleDbConnection
        Dim CommandSQL As New OleDb.OleDbCommand
        BaseDados50.ConnectionString = Me.String_de_conexao_local80
        BaseDados50.Open()
        Dim CO222, LINHA_SEPARADA_P_COMANDO As String
        ' Cancelled payments (RegistoAnulado True) are excluded from the count.
        LINHA_SEPARADA_P_COMANDO = "CodigoKilapiRecebido = ? and RegistoAnulado = False"

        CO222 = "SELECT COUNT(CodigoKilapiRecebido) FROM tb08KilapiRecebidoPgmto WHERE " & LINHA_SEPARADA_P_COMANDO & ""
        CommandSQL.CommandText = CO222
        CommandSQL.Parameters.AddWithValue("@CodigoKilapiRecebido", If(IdKilapi50, ""))

        CommandSQL.CommandType = CommandType.Text
        CommandSQL.Connection = BaseDados50

        Dim Reader_SQL As OleDb.OleDbDataReader
        Reader_SQL = CommandSQL.ExecuteReader()

        ' COUNT returns exactly one row, so a single Read is enough; a kilapi with no payments
        ' gives 0.
        Reader_SQL.Read()
        Dim r As Integer
        ' For example, three active payment rows and one cancelled row for the same kilapi give 3.
        r = Reader_SQL.GetInt32(0)
        BaseDados50.Close()

        Return r
    End Function
   
End Class
