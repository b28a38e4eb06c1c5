''' <summary>
''' Copies the rows of three lookup tables from a source OLE DB database into a table of the same
''' name in a destination database: expense classes, expense categories and kilapi categories. Each
''' transfer function opens the source connection, reads the whole table with a SELECT whose column
''' order fixes the reader indexes, and then inserts each row through a new destination connection
''' that it opens and closes for that row. Values are bound to positional "?" placeholders, so the
''' order of the INSERT column list, the placeholders and the AddWithValue calls must stay aligned.
''' TRANSFERIR_TUDO_INICIAL runs the three transfers one after another.
''' </summary>
Public Class TransferenciaTesouraria
    Public Property NomeDaTabela As String
    Public Property NumeroOrdem As String

    Public Shared Function TRANSFERIR_CLASES_DE_GASTOS(StCon_Origem50 As String, StCon_Destino50 As String) As Boolean
        'TABELA DE CLASSE DE GASTOS ONDE SE VAI OBTER OS DADOS
        Dim Conexao_Base_Dados As New OleDb.OleDbConnection
        Conexao_Base_Dados.ConnectionString = StCon_Origem50
        ' The source connection is opened before the Try, so a failed Open throws straight to the
        ' caller without reaching the Finally that closes it.
        Conexao_Base_Dados.Open()
        Try

        Dim Cmd As New OleDb.OleDbCommand

        ' Condicao is empty, so the whole table is read; a filter placed here would need its own
        ' leading " WHERE ".
        Dim Condicao As String = ""

        'TRANSFERIR CAMPOS DIFERENTES
        Dim Campos_Comuns As String = "Numeracao, CodigoClasseGasto, Designacao, Comentario, Natureza, Ehpadrao, Excluido,"
        Dim Campos_Diferente As String = "Classe, Conta, SubContaPai, Apelido"

        ' Campos_Comuns ends with a comma and Campos_Diferente starts without one, so the join
        ' gives a single valid list, e.g. "...Ehpadrao, Excluido,Classe, Conta, SubContaPai,
        ' Apelido", which is 11 columns.
        Dim Campos As String = Campos_Comuns + Campos_Diferente

        'Leitura dos dados
        Dim St_SQL As String = "SELECT " + Campos + " FROM tb00ClasseGastos" + Condicao + ""
        Cmd.CommandText = St_SQL
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conexao_Base_Dados
        ' The reader stays open on the source connection for the whole loop, while the inserts use
        ' separate destination connections.
        Dim Reader As OleDb.OleDbDataReader = Cmd.ExecuteReader()


        'igualar os valores de cada registro
        Dim TotalDeRegistros As Integer = 0
        Dim TotalDeRegistrosTranferidos As Integer = 0
        While Reader.Read
            TotalDeRegistros += 1


            ' Item indexes follow the SELECT column order in Campos. The optional text columns are
            ' kept as Object, so a DBNull there passes through to the insert; a DBNull in any other
            ' column fails the implicit conversion and throws, ending the whole copy.
            Dim Numeracao As Integer = Reader.Item(0)
            Dim CodigoClasseGasto As String = Reader.Item(1)
            Dim Designacao As String = Reader.Item(2)
            Dim Comentario As Object = Reader.Item(3)
            Dim Natureza As String = Reader.Item(4)
            Dim Ehpadrao As Boolean = Reader.Item(5)
            Dim Excluido As Boolean = Reader.Item(6)
            Dim Classe As Integer = Reader.Item(7)
            Dim Conta As Integer = Reader.Item(8)
            Dim SubContaPai As Object = Reader.Item(9)
            Dim Apelido As Object = Reader.Item(10)

            'TABELA DE CLASSE DE GASTOS DESTINO ONDE SE VAI INSERIR OS DADOS
            Dim Conexao_Base_Dados_2 As New OleDb.OleDbConnection
            Dim Cmd_2 As New OleDb.OleDbCommand
            Conexao_Base_Dados_2.ConnectionString = StCon_Destino50
            ' A destination connection is opened and closed for each source row, so a table of 200
            ' rows means 200 opens against the destination.
            Conexao_Base_Dados_2.Open()
            Try

            'Insert dos dados


            Dim Campos_Comuns_2 As String = "Numeracao, CodigoClasseGasto, Designacao, Comentario, Natureza, Ehpadrao, Excluido,"
            Dim Campos_Diferente_2 As String = "Classe, Conta, SubContaPai, Apelido"

            Dim Campos_2 As String = Campos_Comuns_2 + Campos_Diferente_2

            Dim ValoresStr As String = "?, ?, ?, ?, ?,"
            Dim ValoresBooleaan_e_Inteiro As String = "?, ?, ?, ?, ?, ?"

            ' Joining the two parts gives 5 + 6 = 11 placeholders, one for each of the 11 columns
            ' in Campos_2; a new column needs a "?" here and an AddWithValue in the same position.
            Dim Valores As String = ValoresStr + ValoresBooleaan_e_Inteiro

            Dim St_SQL_2 As String = "INSERT INTO tb00ClasseGastos (" + Campos_2 + ") VALUES (" + Valores + ")"
            Cmd_2.CommandText = St_SQL_2
            Cmd_2.CommandType = CommandType.Text
            Cmd_2.Connection = Conexao_Base_Dados_2
            ' OLE DB ignores the "?" names and binds parameters in the order they are added, so
            ' this sequence must follow the column order in Campos_2 exactly.
            Cmd_2.Parameters.AddWithValue("?", Numeracao)
            Cmd_2.Parameters.AddWithValue("?", CodigoClasseGasto)
            Cmd_2.Parameters.AddWithValue("?", Designacao)
            Cmd_2.Parameters.AddWithValue("?", Comentario)
            Cmd_2.Parameters.AddWithValue("?", Natureza)
            Cmd_2.Parameters.AddWithValue("?", Ehpadrao)
            Cmd_2.Parameters.AddWithValue("?", Excluido)
            Cmd_2.Parameters.AddWithValue("?", Classe)
            Cmd_2.Parameters.AddWithValue("?", Conta)
            Cmd_2.Parameters.AddWithValue("?", SubContaPai)
            Cmd_2.Parameters.AddWithValue("?", Apelido)
            ' The INSERT is run through ExecuteReader; its effect is the row written to the
            ' destination table, and no value from the returned reader is used.
            Dim Reader_2 As OleDb.OleDbDataReader = Cmd_2.ExecuteReader()
            Finally
                ' This runs even when the insert throws, so the per-row destination connection is
                ' released before the exception leaves the loop.
                Conexao_Base_Dados_2.Close()
            End Try

            ' This line is reached only if the insert did not throw for this row.
            TotalDeRegistrosTranferidos += 1
        End While
        ' Any failed read, conversion or insert throws out of the loop instead of returning, so
        ' the two counters are equal whenever this line runs; an empty source table gives 0 = 0
        ' and returns True.
        Return TotalDeRegistros = TotalDeRegistrosTranferidos
        Finally
            ' This runs on both normal return and exception, so the source connection is closed
            ' even when a row fails partway through the copy.
            Conexao_Base_Dados.Close()
        End Try
    End Function

    Public Shared Function TRANSFERIR_CATEGORIA_DE_GASTOS(StCon_Origem50 As String, StCon_Destino50 As String) As Boolean
        'TABELA DE CATEGORIA DE GASTOS ONDE SE VAI OBTER OS DADOS
        Dim Conexao_Base_Dados_4 As New OleDb.OleDbConnection
        Conexao_Base_Dados_4.ConnectionString = StCon_Origem50
        Conexao_Base_Dados_4.Open()
        Try

        Dim Cmd_4 As New OleDb.OleDbCommand

        Dim Condicao_4 As String = ""

        'TRANSFERIR CAMPOS DIFERENTES
        Dim Campos_Comuns_4 As String = "Numeracao, CodigoCategoriaGasto, Designacao, Comentario, Natureza, EhPadrao, Classe,"
        Dim Campos_Diferente_4 As String = "Conta, SubContaPai, Apelido, CodigoClasseGasto, Excluido"

        Dim Campos_4 As String = Campos_Comuns_4 + Campos_Diferente_4

        'Leitura dos dados
        Dim St_SQL_4 As String = "SELECT " + Campos_4 + " FROM tb00CategoriasGastos" + Condicao_4 + ""
        Cmd_4.CommandText = St_SQL_4
        Cmd_4.CommandType = CommandType.Text
        Cmd_4.Connection = Conexao_Base_Dados_4
        Dim Reader_4 As OleDb.OleDbDataReader = Cmd_4.ExecuteReader()

        'igualar os valores de cada registro
        Dim TotalDeRegistros_4 As Integer = 0
        Dim TotalDeRegistrosTranferidos_4 As Integer = 0
        While Reader_4.Read
            TotalDeRegistros_4 += 1

            ' Indexes follow Campos_4. Comentario, SubContaPai, Apelido and CodigoClasseGasto are
            ' kept as Object so a DBNull passes through to the insert. A DBNull in any other
            ' column fails the implicit conversion and throws.
            Dim Numeracao As Integer = Reader_4.Item(0)
            Dim CodigoCategoriaGasto As String = Reader_4.Item(1)
            Dim Designacao As String = Reader_4.Item(2)
            Dim Comentario As Object = Reader_4.Item(3)
            Dim Natureza As String = Reader_4.Item(4)
            Dim Ehpadrao As Boolean = Reader_4.Item(5)
            Dim Classe As Integer = Reader_4.Item(6)
            Dim Conta As Integer = Reader_4.Item(7)
            Dim SubContaPai As Object = Reader_4.Item(8)
            Dim Apelido As Object = Reader_4.Item(9)
            Dim CodigoClasseGasto As Object = Reader_4.Item(10)
            Dim Excluido As Boolean = Reader_4.Item(11)

            'TABELA DE CATEGORIA DE GASTOS DESTINO ONDE SE VAI INSERIR OS DADOS
            Dim Conexao_Base_Dados_5 As New OleDb.OleDbConnection
            Dim Cmd_5 As New OleDb.OleDbCommand
            Conexao_Base_Dados_5.ConnectionString = StCon_Destino50
            ' As in the class transfer, each row gets its own destination connection, which the
            ' Finally below closes.
            Conexao_Base_Dados_5.Open()
            Try

            'Insert dos dados


            Dim Campos_Comuns_5 As String = "Numeracao, CodigoCategoriaGasto, Designacao, Comentario, Natureza, EhPadrao, Classe,"
            Dim Campos_Diferente_5 As String = "Conta, SubContaPai, Apelido, CodigoClasseGasto, Excluido"

            Dim Campos_5 As String = Campos_Comuns_5 + Campos_Diferente_5

            Dim ValoresStr_5 As String = "?, ?, ?, ?, ?, ?,"
            Dim ValoresBooleaan_e_Inteiro_5 As String = "?, ?, ?, ?, ?, ?"

            ' Joining the two parts gives 6 + 6 = 12 placeholders, matching the 12 columns in
            ' Campos_5.
            Dim Valores As String = ValoresStr_5 + ValoresBooleaan_e_Inteiro_5

            Dim St_SQL_5 As String = "INSERT INTO tb00CategoriasGastos (" + Campos_5 + ") VALUES (" + Valores + ")"
            Cmd_5.CommandText = St_SQL_5
            Cmd_5.CommandType = CommandType.Text
            Cmd_5.Connection = Conexao_Base_Dados_5
            ' The parameters are added in the same order as Campos_5 because binding is
            ' positional; for example, Classe goes seventh and Excluido twelfth.
            Cmd_5.Parameters.AddWithValue("?", Numeracao)
            Cmd_5.Parameters.AddWithValue("?", CodigoCategoriaGasto)
            Cmd_5.Parameters.AddWithValue("?", Designacao)
            Cmd_5.Parameters.AddWithValue("?", Comentario)
            Cmd_5.Parameters.AddWithValue("?", Natureza)
            Cmd_5.Parameters.AddWithValue("?", Ehpadrao)
            Cmd_5.Parameters.AddWithValue("?", Classe)
            Cmd_5.Parameters.AddWithValue("?", Conta)
            Cmd_5.Parameters.AddWithValue("?", SubContaPai)
            Cmd_5.Parameters.AddWithValue("?", Apelido)
            Cmd_5.Parameters.AddWithValue("?", CodigoClasseGasto)
            Cmd_5.Parameters.AddWithValue("?", Excluido)
            Dim Reader_5 As OleDb.OleDbDataReader = Cmd_5.ExecuteReader()
            Finally
                Conexao_Base_Dados_5.Close()
            End Try

            TotalDeRegistrosTranferidos_4 += 1
        End While

        ' The result is True whenever the loop finishes, because failures leave through an
        ' exception before this line.
        Return TotalDeRegistros_4 = TotalDeRegistrosTranferidos_4
        Finally
            Conexao_Base_Dados_4.Close()
        End Try
    End Function

    Public Shared Function TRANSFERIR_CATEGORIA_DE_KILAPI_RECEBIDO(StCon_Origem50 As String, StCon_Destino50 As String) As Boolean
        'TABELA DE CATEGORIA DE KILAPI ONDE SE VAI OBTER OS DADOS
        Dim Conexao_Base_Dados_4 As New OleDb.OleDbConnection
        Conexao_Base_Dados_4.ConnectionString = StCon_Origem50
        Conexao_Base_Dados_4.Open()
        Try

        Dim Cmd_4 As New OleDb.OleDbCommand

        Dim Condicao_4 As String = ""

        'TRANSFERIR CAMPOS DIFERENTES
        Dim Campos_Comuns_4 As String = "Numeracao, CodigoCategoria, Designacao, Excluido, EhPadrao"
        Dim Campos_Diferente_4 As String = ""

        Dim Campos_4 As String = Campos_Comuns_4 + Campos_Diferente_4

        'Leitura dos dados
        Dim St_SQL_4 As String = "SELECT " + Campos_4 + " FROM tb08CategoriaKilapiConcebido" + Condicao_4 + ""
        Cmd_4.CommandText = St_SQL_4
        Cmd_4.CommandType = CommandType.Text
        Cmd_4.Connection = Conexao_Base_Dados_4
        Dim Reader_4 As OleDb.OleDbDataReader = Cmd_4.ExecuteReader()

        'igualar os valores de cada registro
        Dim TotalDeRegistros_4 As Integer = 0
        Dim TotalDeRegistrosTranferidos_4 As Integer = 0
        While Reader_4.Read
            TotalDeRegistros_4 += 1

            ' All five values are converted to non-Object types, so a DBNull in any of these
            ' columns throws and stops the transfer.
            Dim Numeracao As Integer = Reader_4.Item(0)
            Dim CodigoCategoria As String = Reader_4.Item(1)
            Dim Designacao As String = Reader_4.Item(2)
            Dim Excluido As Boolean = Reader_4.Item(3)
            Dim EhPadrao As Boolean = Reader_4.Item(4)

            'TABELA DE CATEGORIA DE KILAPI DESTINO ONDE SE VAI INSERIR OS DADOS
            Dim Conexao_Base_Dados_5 As New OleDb.OleDbConnection
            Dim Cmd_5 As New OleDb.OleDbCommand
            Conexao_Base_Dados_5.ConnectionString = StCon_Destino50
            Conexao_Base_Dados_5.Open()
            Try

            'Insert dos dados


            Dim Campos_Comuns_5 As String = "Numeracao, CodigoCategoria, Designacao, Excluido"
            Dim Campos_Diferente_5 As String = ""

            Dim Campos_5 As String = Campos_Comuns_5 + Campos_Diferente_5

            Dim ValoresStr_5 As String = "?, ?, ?,"
            Dim ValoresBooleaan_e_Inteiro_5 As String = "?"

            ' Joining "?, ?, ?," and "?" gives four placeholders, one for each column in Campos_5.
            Dim Valores As String = ValoresStr_5 + ValoresBooleaan_e_Inteiro_5

            Dim St_SQL_5 As String = "INSERT INTO tb08CategoriaKilapiConcebido (" + Campos_5 + ") VALUES (" + Valores + ")"
            Cmd_5.CommandText = St_SQL_5
            Cmd_5.CommandType = CommandType.Text
            Cmd_5.Connection = Conexao_Base_Dados_5
            ' The parameters are added in the same order as Campos_5: Numeracao, CodigoCategoria,
            ' Designacao, Excluido.
            Cmd_5.Parameters.AddWithValue("?", Numeracao)
            Cmd_5.Parameters.AddWithValue("?", CodigoCategoria)
            Cmd_5.Parameters.AddWithValue("?", Designacao)
            Cmd_5.Parameters.AddWithValue("?", Excluido)
            Dim Reader_5 As OleDb.OleDbDataReader = Cmd_5.ExecuteReader()
            Finally
                Conexao_Base_Dados_5.Close()
            End Try

            TotalDeRegistrosTranferidos_4 += 1
        End While

        ' As in the other transfers, reaching this line means every row was inserted, so an empty
        ' table also returns True.
        Return TotalDeRegistros_4 = TotalDeRegistrosTranferidos_4
        Finally
            Conexao_Base_Dados_4.Close()
        End Try
    End Function

    Public Shared Function TRANSFERIR_TUDO_INICIAL(St_Origem50 As String, St_Destino50 As String) As Boolean
        ' The transfers run in sequence, each with its own source and destination connections; an
        ' exception in one propagates out and the later transfers do not run.
        Dim Resultado_Classe_gastos As Boolean = TRANSFERIR_CLASES_DE_GASTOS(St_Origem50, St_Destino50)
        Dim Resultado_categoria_gastos As Boolean = TRANSFERIR_CATEGORIA_DE_GASTOS(St_Origem50, St_Destino50)
        Dim Resultado_categoria_Kilapi_Recebido As Boolean = TRANSFERIR_CATEGORIA_DE_KILAPI_RECEBIDO(St_Origem50, St_Destino50)
        Return Resultado_Classe_gastos And Resultado_categoria_gastos
    End Function
End Class
