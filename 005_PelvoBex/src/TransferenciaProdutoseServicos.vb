' Copies every row of five lookup tables (product super categories, categories, micro categories,
' service categories and product units) from one OLE DB database to another, column for column,
' including Numeracao. Each shared function reads its source table with a forward-only data reader
' on one connection. For every row read, it opens a second connection to the destination, runs one
' parameterized INSERT and closes that connection. TRANSFERIR_TUDO_INICIAL runs the five copies in
' a fixed order and combines their results. Nothing clears or compares the destination first, so
' running a copy twice offers every row for insertion again.
Imports System.Data.OleDb
Public Class TransferenciaProdutoseServicos


    Public Property NomeDaTabela As String
    Public Property NumeroOrdem As String



    ''' <summary>
    ''' X counts rows read and Y counts inserts that completed, and the result is X = Y. Any failure
    ''' in reading, converting or inserting throws out of the function instead of returning False.
    ''' So a normal return gives True, including for an empty source table, where 0 = 0. No
    ''' transaction wraps the inserts, so rows inserted before a failure stay in the destination.
    ''' </summary>
    Public Shared Function TRANSFERIR_SUPER_CATEGORIAS(ByVal StCon_Origem50 As String, ByVal StCon_Destino50 As String) As Boolean

        'Transfere TODAS as SUPER CATEGORIAS de PRODUTOS da TORVALOR 2000 para o STOCK ou VICE VERSA

        Using Con_Origem As New OleDbConnection
        Dim Cmd_Origem As New OleDbCommand()


        Con_Origem.ConnectionString = StCon_Origem50
        ' The source connection must stay open for the whole loop, because the reader on it keeps
        ' fetching rows until Read returns False.
        Con_Origem.Open()

        ' The order of this column list fixes the reader ordinals 0 to 5 used in the loop.
        ' Reordering it means changing every Rd2.Item index to match.
        Dim ChaveOrigem As String = "Numeracao, CodigoSuperCategoriaProduto, Designacao, Comentario, Expira, Excluido"
        Dim Condicao3 As String = ""
        Dim Condicoes As String = ChaveOrigem & Condicao3
        Dim Junccoes As String = ""

        ' Condicao3 and Junccoes are empty, so the command is a plain SELECT with no WHERE or
        ' ORDER BY. It returns every row in whatever order the provider gives them.
        Cmd_Origem.CommandText = "SELECT " & Condicoes & " FROM tb03SuperCategoriaProdutos" & Junccoes & ""
        Dim Rd2 As OleDbDataReader
        Cmd_Origem.CommandType = CommandType.Text
        Cmd_Origem.Connection = Con_Origem
        ' The reader moves forward only. Each row must be fully copied into the local variables
        ' before the next Read replaces them.
        Rd2 = Cmd_Origem.ExecuteReader
        Dim X As Integer = 0
        Dim Y As Integer = 0
        Dim Numeracao As Integer
        Dim CodigoSuper, Designacao, Comentario As Object
        Dim Expira, Excluido As Boolean


        While Rd2.Read

            X = X + 1


            ' Text items are kept as Object, so a DBNull passes through to the insert. A DBNull in
            ' Numeracao, Expira or Excluido makes the conversion throw and stops the copy at that row.
            Numeracao = Rd2.Item(0) 'Numeracao
            CodigoSuper = Rd2.Item(1) 'CodigoSuperCategoriaProduto
            Designacao = Rd2.Item(2) 'Designacao
            Comentario = Rd2.Item(3) 'Comentario
            Expira = Rd2.Item(4) 'Expira
            Excluido = Rd2.Item(5) 'Excluido


            ' A new destination connection is opened and closed for each source row, so a table of
            ' 40 rows opens the destination 40 times. The Using block disposes it even when the
            ' insert throws.
            Using Con_Destino5 As New OleDbConnection
            Dim Cmd_Destino5 As New OleDbCommand()


            Con_Destino5.ConnectionString = StCon_Destino50
            Con_Destino5.Open()


            Dim ChaveDestino5 As String = "Numeracao, CodigoSuperCategoriaProduto, Designacao, Comentario, Expira, Excluido"
            Dim CondicaoDestino5 As String = ""
            Dim CondicoesDestino5 As String = ChaveDestino5 & CondicaoDestino5


            ' Concatenating gr1 and gr2 gives "?, ?, ?, ?, ?,?", six placeholders, one for each of
            ' the six columns in ChaveDestino5.
            Dim gr1 As String = "?, ?, ?, ?, ?,"
            Dim gr2 As String = "?"
            Dim Grupo As String = gr1 & gr2

            Cmd_Destino5.CommandText = "INSERT INTO tb03SuperCategoriaProdutos (" & CondicoesDestino5 & ") VALUES (" & Grupo & ")"
            ' OLE DB binds "?" placeholders by position, and the "@..." names here play no part in
            ' matching. The AddWithValue calls must therefore follow the exact order of the column
            ' list above.
            Cmd_Destino5.Parameters.AddWithValue("@Numeracao", Numeracao)
            Cmd_Destino5.Parameters.AddWithValue("@CodigoSuperCategoriaProduto", CodigoSuper)
            Cmd_Destino5.Parameters.AddWithValue("@Designacao", Designacao)
            Cmd_Destino5.Parameters.AddWithValue("@Comentario", Comentario)
            Cmd_Destino5.Parameters.AddWithValue("@Expira", Expira)
            Cmd_Destino5.Parameters.AddWithValue("@Excluido", Excluido)

            Dim Rd5 As OleDbDataReader
            Cmd_Destino5.CommandType = CommandType.Text
            Cmd_Destino5.Connection = Con_Destino5
            ' ExecuteReader runs the INSERT; the reader it returns yields no rows and is never
            ' read. Closing the connection on the next line ends it.
            Rd5 = Cmd_Destino5.ExecuteReader
            Con_Destino5.Close()
            ' This line is reached only after the insert has succeeded, because a failed insert
            ' throws before it.
            Y = Y + 1
            End Using

        End While


        Con_Origem.Close()
        ' VB reads this as assigning the comparison X = Y to the function's return value, not as
        ' two assignments.
        TRANSFERIR_SUPER_CATEGORIAS = X = Y
        End Using


    End Function


    ''' <summary>
    ''' Follows the same read-then-insert-per-row pattern as the super category copy, for
    ''' tb03CategoriaProdutos. A seventh column, CodigoSuperCategoriaProduto, links each category to
    ''' a super category and is copied unchanged.
    ''' </summary>
    Public Shared Function TRANSFERIR_CATEGORIAS1(ByVal StCon_Origem50 As String, ByVal StCon_Destino50 As String) As Boolean

        'Transfere TODAS as CATEGORIAS de PRODUTOS da TORVALOR 2000 para o STOCK ou VICE VERSA

        Using Con_Origem As New OleDbConnection
        Dim Cmd_Origem As New OleDbCommand()


        Con_Origem.ConnectionString = StCon_Origem50
        Con_Origem.Open()

        Dim ChaveOrigem As String = "Numeracao, CodigoCategoriaProduto, Designacao, Comentario, Expira, Excluido, CodigoSuperCategoriaProduto"
        Dim Condicao3 As String = ""
        Dim Condicoes As String = ChaveOrigem & Condicao3
        Dim Junccoes As String = ""

        Cmd_Origem.CommandText = "SELECT " & Condicoes & " FROM tb03CategoriaProdutos" & Junccoes & ""
        Dim Rd2 As OleDbDataReader
        Cmd_Origem.CommandType = CommandType.Text
        Cmd_Origem.Connection = Con_Origem
        Rd2 = Cmd_Origem.ExecuteReader
        Dim X As Integer = 0
        Dim Y As Integer = 0
        Dim Numeracao As Integer
        Dim CodigoCategoria, Designacao, Comentario, CodigoSuperCategoriaProduto As Object
        Dim Expira, Excluido As Boolean


        While Rd2.Read

            X = X + 1


            ' Numeracao, Expira and Excluido are converted on assignment, so a DBNull in any of
            ' them throws and stops the copy at that row. The Object fields pass DBNull through to
            ' the insert.
            Numeracao = Rd2.Item(0)
            CodigoCategoria = Rd2.Item(1)
            Designacao = Rd2.Item(2)
            Comentario = Rd2.Item(3)
            Expira = Rd2.Item(4)
            Excluido = Rd2.Item(5)
            CodigoSuperCategoriaProduto = Rd2.Item(6)

            Using Con_Destino5 As New OleDbConnection
            Dim Cmd_Destino5 As New OleDbCommand()


            Con_Destino5.ConnectionString = StCon_Destino50
            Con_Destino5.Open()


            Dim ChaveDestino5 As String = "Numeracao, CodigoCategoriaProduto, Designacao, Comentario, Expira, Excluido, CodigoSuperCategoriaProduto"
            Dim CondicaoDestino5 As String = ""
            Dim CondicoesDestino5 As String = ChaveDestino5 & CondicaoDestino5


            Dim gr1 As String = "?, ?, ?, ?, ?,"
            ' "?, ?, ?, ?, ?," followed by "?,?" gives seven placeholders, matching the seven
            ' columns in ChaveDestino5.
            Dim gr2 As String = "?,?"
            Dim Grupo As String = gr1 & gr2

            Cmd_Destino5.CommandText = "INSERT INTO tb03CategoriaProdutos (" & CondicoesDestino5 & ") VALUES (" & Grupo & ")"
            Cmd_Destino5.Parameters.AddWithValue("@Numeracao", Numeracao)
            Cmd_Destino5.Parameters.AddWithValue("@CodigoCategoriaProduto", CodigoCategoria)
            Cmd_Destino5.Parameters.AddWithValue("@Designacao", Designacao)
            Cmd_Destino5.Parameters.AddWithValue("@Comentario", Comentario)
            Cmd_Destino5.Parameters.AddWithValue("@Expira", Expira)
            Cmd_Destino5.Parameters.AddWithValue("@Excluido", Excluido)
            ' Bound seventh, in the same position as CodigoSuperCategoriaProduto in the column
            ' list.
            Cmd_Destino5.Parameters.AddWithValue("@CodigoSuperCategoriaProduto", CodigoSuperCategoriaProduto)


            Dim Rd5 As OleDbDataReader
            Cmd_Destino5.CommandType = CommandType.Text
            Cmd_Destino5.Connection = Con_Destino5
            Rd5 = Cmd_Destino5.ExecuteReader
            Con_Destino5.Close()
            Y = Y + 1
            End Using

        End While


        Con_Origem.Close()
        ' The result is True on every normal return, as in the other copies, because a failed
        ' insert throws before Y and X can differ.
        TRANSFERIR_CATEGORIAS1 = X = Y
        End Using


    End Function


    ''' <summary>
    ''' Copies tb03MicroCategoriaProdutos with the same per-row insert pattern. Here the seventh
    ''' column is CodigoCategoriaProduto, which links each micro category to a category.
    ''' </summary>
    Public Shared Function TRANSFERIR_micro_CATEGORIAS1(ByVal StCon_Origem50 As String, ByVal StCon_Destino50 As String) As Boolean

        'Transfere TODAS as MICRO CATEGORIAS de PRODUTOS da TORVALOR 2000 para o STOCK ou VICE VERSA

        Using Con_Origem As New OleDbConnection
        Dim Cmd_Origem As New OleDbCommand()


        Con_Origem.ConnectionString = StCon_Origem50
        Con_Origem.Open()

        Dim ChaveOrigem As String = "Numeracao, CodigoMicroCategoriaProduto, Designacao, Comentario, Expira, Excluido, CodigoCategoriaProduto"
        Dim Condicao3 As String = ""
        Dim Condicoes As String = ChaveOrigem & Condicao3
        Dim Junccoes As String = ""

        Cmd_Origem.CommandText = "SELECT " & Condicoes & " FROM tb03MicroCategoriaProdutos" & Junccoes & ""
        Dim Rd2 As OleDbDataReader
        Cmd_Origem.CommandType = CommandType.Text
        Cmd_Origem.Connection = Con_Origem
        Rd2 = Cmd_Origem.ExecuteReader
        Dim X As Integer = 0
        Dim Y As Integer = 0
        Dim Numeracao As Integer
        Dim CodigoMicroCategoria, Designacao, Comentario, CodigoSuperCategoriaProduto As Object
        Dim Expira, Excluido As Boolean


        While Rd2.Read

            X = X + 1


            Numeracao = Rd2.Item(0)
            CodigoMicroCategoria = Rd2.Item(1)
            Designacao = Rd2.Item(2)
            Comentario = Rd2.Item(3)
            Expira = Rd2.Item(4)
            Excluido = Rd2.Item(5)
            ' Despite its name, this variable holds ordinal 6, the CodigoCategoriaProduto column.
            ' It is bound into that same column of the INSERT below.
            CodigoSuperCategoriaProduto = Rd2.Item(6)

            Using Con_Destino5 As New OleDbConnection
            Dim Cmd_Destino5 As New OleDbCommand()


            Con_Destino5.ConnectionString = StCon_Destino50
            Con_Destino5.Open()


            Dim ChaveDestino5 As String = "Numeracao, CodigoMicroCategoriaProduto, Designacao, Comentario, Expira, Excluido, CodigoCategoriaProduto"
            Dim CondicaoDestino5 As String = ""
            Dim CondicoesDestino5 As String = ChaveDestino5 & CondicaoDestino5


            Dim gr1 As String = "?, ?, ?, ?, ?,"
            ' Five placeholders from gr1 plus two from gr2 give seven, one per column of
            ' ChaveDestino5.
            Dim gr2 As String = "?,?"
            Dim Grupo As String = gr1 & gr2

            Cmd_Destino5.CommandText = "INSERT INTO tb03MicroCategoriaProdutos (" & CondicoesDestino5 & ") VALUES (" & Grupo & ")"
            Cmd_Destino5.Parameters.AddWithValue("@Numeracao", Numeracao)
            Cmd_Destino5.Parameters.AddWithValue("@CodigoMicroCategoriaProduto", CodigoMicroCategoria)
            Cmd_Destino5.Parameters.AddWithValue("@Designacao", Designacao)
            Cmd_Destino5.Parameters.AddWithValue("@Comentario", Comentario)
            Cmd_Destino5.Parameters.AddWithValue("@Expira", Expira)
            Cmd_Destino5.Parameters.AddWithValue("@Excluido", Excluido)
            ' The parameter name matches the destination column, while the variable carries the
            ' value read from ordinal 6. Only the position counts for the binding.
            Cmd_Destino5.Parameters.AddWithValue("@CodigoCategoriaProduto", CodigoSuperCategoriaProduto)

            Dim Rd5 As OleDbDataReader
            Cmd_Destino5.CommandType = CommandType.Text
            Cmd_Destino5.Connection = Con_Destino5
            Rd5 = Cmd_Destino5.ExecuteReader
            Con_Destino5.Close()
            Y = Y + 1
            End Using

        End While


        Con_Origem.Close()
        TRANSFERIR_micro_CATEGORIAS1 = X = Y
        End Using


    End Function
    ''' <summary>
    ''' Copies tb011CategoriaServicos. This table has five columns and no Expira, so its ordinals
    ''' differ from those of the product category tables.
    ''' </summary>
    Public Shared Function TRANSFERIR_CATEGORIAS_SERVICO1(ByVal StCon_Origem50 As String, ByVal StCon_Destino50 As String) As Boolean

        'Transfere TODAS as CATEGORIAS de SERVICOS da TORVALOR 2000 para o STOCK ou VICE VERSA

        Using Con_Origem As New OleDbConnection
        Dim Cmd_Origem As New OleDbCommand()


        Con_Origem.ConnectionString = StCon_Origem50
        Con_Origem.Open()

        Dim ChaveOrigem As String = "Numeracao, CodigoCategoriaServico, Designacao, Comentario, Excluido"
        Dim Condicao3 As String = ""
        Dim Condicoes As String = ChaveOrigem & Condicao3
        Dim Junccoes As String = ""

        Cmd_Origem.CommandText = "SELECT " & Condicoes & " FROM tb011CategoriaServicos" & Junccoes & ""
        Dim Rd2 As OleDbDataReader
        Cmd_Origem.CommandType = CommandType.Text
        Cmd_Origem.Connection = Con_Origem
        Rd2 = Cmd_Origem.ExecuteReader
        Dim X As Integer = 0
        Dim Y As Integer = 0
        Dim Numeracao As Integer
        Dim CodigoCategoriaServico, Designacao, Comentario As Object
        Dim Excluido As Boolean


        While Rd2.Read

            X = X + 1


            Numeracao = Rd2.Item(0)
            CodigoCategoriaServico = Rd2.Item(1)
            Designacao = Rd2.Item(2)
            Comentario = Rd2.Item(3)
            ' Without Expira, Excluido sits at ordinal 4 here, not 5. It is converted to Boolean,
            ' so a DBNull throws.
            Excluido = Rd2.Item(4)


            Using Con_Destino5 As New OleDbConnection
            Dim Cmd_Destino5 As New OleDbCommand()


            Con_Destino5.ConnectionString = StCon_Destino50
            Con_Destino5.Open()


            Dim ChaveDestino5 As String = "Numeracao, CodigoCategoriaServico, Designacao, Comentario, Excluido"
            Dim CondicaoDestino5 As String = ""
            Dim CondicoesDestino5 As String = ChaveDestino5 & CondicaoDestino5


            ' Four placeholders from gr1 plus one from gr2 give five, matching Numeracao through
            ' Excluido.
            Dim gr1 As String = "?, ?, ?, ?,"
            Dim gr2 As String = "?"
            Dim Grupo As String = gr1 & gr2

            Cmd_Destino5.CommandText = "INSERT INTO tb011CategoriaServicos (" & CondicoesDestino5 & ") VALUES (" & Grupo & ")"
            Cmd_Destino5.Parameters.AddWithValue("@Numeracao", Numeracao)
            Cmd_Destino5.Parameters.AddWithValue("@CodigoCategoriaServico", CodigoCategoriaServico)
            Cmd_Destino5.Parameters.AddWithValue("@Designacao", Designacao)
            Cmd_Destino5.Parameters.AddWithValue("@Comentario", Comentario)
            ' Bound fifth and last, matching the position of Excluido in ChaveDestino5.
            Cmd_Destino5.Parameters.AddWithValue("@Excluido", Excluido)

            Dim Rd5 As OleDbDataReader
            Cmd_Destino5.CommandType = CommandType.Text
            Cmd_Destino5.Connection = Con_Destino5
            Rd5 = Cmd_Destino5.ExecuteReader
            Con_Destino5.Close()
            Y = Y + 1
            End Using

        End While


        Con_Origem.Close()
        TRANSFERIR_CATEGORIAS_SERVICO1 = X = Y
        End Using


    End Function

    ''' <summary>
    ''' Copies tb03UnidadeProdutos. Abreviatura comes after Excluido, so it is ordinal 5 and the
    ''' last parameter bound.
    ''' </summary>
    Public Shared Function TRANSFERIR_UNIDADES(ByVal StCon_Origem50 As String, ByVal StCon_Destino50 As String) As Boolean

        'Transfere TODAS as UNIDADES de PRODUTOS da TORVALOR 2000 para o STOCK ou VICE VERSA

        Using Con_Origem As New OleDbConnection
        Dim Cmd_Origem As New OleDbCommand()


        Con_Origem.ConnectionString = StCon_Origem50
        Con_Origem.Open()

        Dim ChaveOrigem As String = "Numeracao, CodigoUnidadeProduto, Designacao, Comentario, Excluido, Abreviatura"
        Dim Condicao3 As String = ""
        Dim Condicoes As String = ChaveOrigem & Condicao3
        Dim Junccoes As String = ""

        Cmd_Origem.CommandText = "SELECT " & Condicoes & " FROM tb03UnidadeProdutos" & Junccoes & ""
        Dim Rd2 As OleDbDataReader
        Cmd_Origem.CommandType = CommandType.Text
        Cmd_Origem.Connection = Con_Origem
        Rd2 = Cmd_Origem.ExecuteReader
        Dim X As Integer = 0
        Dim Y As Integer = 0
        Dim Numeracao As Integer
        Dim CodigoUnidade, Designacao, Comentario, Abreviatura As Object
        Dim Excluido As Boolean


        While Rd2.Read

            X = X + 1


            Numeracao = Rd2.Item(0)
            CodigoUnidade = Rd2.Item(1)
            Designacao = Rd2.Item(2)
            Comentario = Rd2.Item(3)
            ' Only Numeracao and Excluido are converted on assignment in this table. A DBNull in
            ' Abreviatura or the text columns passes through to the insert unchanged.
            Excluido = Rd2.Item(4)
            Abreviatura = Rd2.Item(5)

            Using Con_Destino5 As New OleDbConnection
            Dim Cmd_Destino5 As New OleDbCommand()


            Con_Destino5.ConnectionString = StCon_Destino50
            Con_Destino5.Open()


            Dim ChaveDestino5 As String = "Numeracao, CodigoUnidadeProduto, Designacao, Comentario, Excluido, Abreviatura"
            Dim CondicaoDestino5 As String = ""
            Dim CondicoesDestino5 As String = ChaveDestino5 & CondicaoDestino5


            ' Five placeholders plus one give six, for the six columns of ChaveDestino5.
            Dim gr1 As String = "?, ?, ?, ?, ?,"
            Dim gr2 As String = "?"
            Dim Grupo As String = gr1 & gr2

            Cmd_Destino5.CommandText = "INSERT INTO tb03UnidadeProdutos (" & CondicoesDestino5 & ") VALUES (" & Grupo & ")"
            Cmd_Destino5.Parameters.AddWithValue("@Numeracao", Numeracao)
            Cmd_Destino5.Parameters.AddWithValue("@CodigoUnidadeProduto", CodigoUnidade)
            Cmd_Destino5.Parameters.AddWithValue("@Designacao", Designacao)
            Cmd_Destino5.Parameters.AddWithValue("@Comentario", Comentario)
            Cmd_Destino5.Parameters.AddWithValue("@Excluido", Excluido)
            ' Bound sixth, following Excluido, in the same order as the column list.
            Cmd_Destino5.Parameters.AddWithValue("@Abreviatura", Abreviatura)

            Dim Rd5 As OleDbDataReader
            Cmd_Destino5.CommandType = CommandType.Text
            Cmd_Destino5.Connection = Con_Destino5
            Rd5 = Cmd_Destino5.ExecuteReader
            Con_Destino5.Close()
            Y = Y + 1
            End Using

        End While


        Con_Origem.Close()
        TRANSFERIR_UNIDADES = X = Y
        End Using


    End Function


    ''' <summary>
    ''' Runs the five copies one after another against the same pair of connection strings. If any
    ''' copy throws, the exception leaves this function and the later copies never run.
    ''' </summary>
    Public Shared Function TRANSFERIR_TUDO_INICIAL(ByVal St_Origem50 As String, ByVal St_Destino50 As String) As Boolean


        ' Super categories are copied before categories, which carry CodigoSuperCategoriaProduto.
        ' Categories are copied before micro categories, which carry CodigoCategoriaProduto.
        ' Service categories and units have no such column and come last.
        Dim Transfere_SUPER_CATEGORIAS As Boolean = TransferenciaProdutoseServicos.TRANSFERIR_SUPER_CATEGORIAS(St_Origem50, St_Destino50)
        Dim Transfere_CATEGORIAS As Boolean = TransferenciaProdutoseServicos.TRANSFERIR_CATEGORIAS1(St_Origem50, St_Destino50)
        Dim transfere_MICROCATEGORIAS As Boolean = TransferenciaProdutoseServicos.TRANSFERIR_micro_CATEGORIAS1(St_Origem50, St_Destino50)
        Dim transfere_CATEGORIASERVICO As Boolean = TransferenciaProdutoseServicos.TRANSFERIR_CATEGORIAS_SERVICO1(St_Origem50, St_Destino50)
        Dim Transfere_UNIDADES As Boolean = TransferenciaProdutoseServicos.TRANSFERIR_UNIDADES(St_Origem50, St_Destino50)

        ' True only when each of the five copies returned True. All five calls have already run
        ' before this line, so the non-short-circuit And changes nothing about which copies
        ' execute.
        TRANSFERIR_TUDO_INICIAL = Transfere_SUPER_CATEGORIAS And Transfere_CATEGORIAS And transfere_MICROCATEGORIAS And transfere_CATEGORIASERVICO And Transfere_UNIDADES


    End Function

End Class
