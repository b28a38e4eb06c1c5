' Maps rows of tb100FicheiroDeAuditoriaFiscal, which records each generated SAF-T file, to
' RegistoDeSaft objects, and provides shared methods to insert, list and look up rows and to mark
' them as excluded. Every method opens its own OleDb connection from
' VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, runs one statement and closes the connection
' when done. Reads map columns by position, so each SELECT's column order must stay in step with
' the index reads that follow it. Deletion is logical: EXCLUIR sets Excluido,
' EXISTE_REGISTO_DE_SAFT and BUSCAR_ULTIMA_DATA_DO_SAFT skip such rows, and the listing and lookup
' methods return them as well.
Imports Lanrobex.ClasseGeralAGT
Imports Torvalor
Imports Torvalor.Converter
Imports Torvalor.Buscas
Imports System.Data.OleDb

Public Class RegistoDeSaft

    Public Property Codigo_Saft As String
    Public Property Numeracao As String
    ''' <summary>
    ''' Dates are held as strings. The readers assign the column values directly and rely on VB's
    ''' implicit conversion, so the text follows the current culture's date format.
    ''' </summary>
    Public Property DataInicio As String
    Public Property DataFim As String
    Public Property DataHoraRegisto As String
    Public Property DataRegisto As String
    ''' <summary>
    ''' NomeDoUsuario is never read from the table; the readers set it to a fixed literal, while
    ''' NomeDeUsuario carries the Username column.
    ''' </summary>
    Public Property NomeDoUsuario As String
    Public Property NomeDeUsuario As String
    Public Property Comentario As String
    Public Property Mes As Integer
    Public Property Ano As Integer
    Public Property Excluido As Boolean

    ''' <summary>
    ''' Inserts a new row that is not excluded and returns its code. Numeracao comes from
    ''' Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO on the table's Numeracao column, and the code is that
    ''' same number passed through the converter with length 3, so both are derived from one value
    ''' at insertion.
    ''' </summary>
    Public Shared Function ADICIONAR1(Comentario50 As String, DataInicio50 As Date, DataFim50 As Date, Mes50 As Integer, Ano50 As Integer, User50 As String, UsuarioMesmo50 As String) As String

        Dim intNumeracao As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "tb100FicheiroDeAuditoriaFiscal", "Numeracao")
        Dim NovoCodigoSaft As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(intNumeracao, 3)
        ' DataActual keeps only the day and fills DataRegistoDiario, while DataRegisto keeps the
        ' full time for DataHoraRegistoDiario.
        Dim DataActual As Date = Now.Date.Date
        Dim DataRegisto As Date = Now
        Dim objConex As New OleDbConnection
        Dim objCommand As New OleDbCommand
        Dim strSQL, P1, P2, P3, s1, s2, Suite As String
        Dim objResult As OleDbDataReader

        objConex.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao

        objConex.Open()

        P1 = "Numeracao, CodigoSaft, DataRegistoDiario, DataHoraRegistoDiario,"
        P2 = "DataInicio, DataFim, Username, Descricao, Mes, AnoFiscal, Excluido, UsuarioMesmo"

        P3 = P1 + P2


        ' Dates, month and year are written straight into the SQL text. The dates go in quotes
        ' through VB's Date-to-String conversion, and False becomes the literal word, so every new
        ' row starts as not excluded. The three text values that may hold free input go through ?
        ' placeholders instead.
        s1 = "" & intNumeracao & ", '" & NovoCodigoSaft & "', '" & DataActual & "', '" & DataRegisto & "', '" & DataInicio50 & "',"
        s2 = "'" & DataFim50 & "', ?, ?, " & Mes50 & ", " & Ano50 & ", " & False & ", ?"
        Suite = s1 + s2

        strSQL = "INSERT INTO tb100FicheiroDeAuditoriaFiscal (" & P3 & ") VALUES (" & Suite & ")"

        objCommand.CommandText = strSQL
        objCommand.CommandType = CommandType.Text
        objCommand.Connection = objConex
        ' OleDb binds ? placeholders by position, not by name, so these three calls must keep the
        ' order Username, Descricao, UsuarioMesmo used in the column list. A Nothing argument is
        ' stored as an empty string.
        objCommand.Parameters.AddWithValue("?", If(User50, ""))
        objCommand.Parameters.AddWithValue("?", If(Comentario50, ""))
        objCommand.Parameters.AddWithValue("?", If(UsuarioMesmo50, ""))
        objResult = objCommand.ExecuteReader()

        objConex.Close()

        Return NovoCodigoSaft
    End Function


    ''' <summary>
    ''' Returns every row of the given fiscal year, including rows marked Excluido. Callers must
    ''' filter on Excluido themselves. An empty year gives an empty list.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_FICHEIROS_SAFT(AnoFiscal50 As Integer) As List(Of RegistoDeSaft)

        Dim strSQL As String
        Dim objConex As New OleDbConnection
        Dim objCommand As New OleDbCommand

        objConex.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao


        objConex.Open()

        ' AnoFiscal50 is an Integer, so concatenating it only ever adds digits to the SQL. A year
        ' with no rows never enters the While loop.
        Dim WhereClause As String = " WHERE AnoFiscal = " & AnoFiscal50 & ""

        Dim P1, P2, P3 As String
        P1 = "Numeracao, CodigoSaft, DataRegistoDiario, DataHoraRegistoDiario,"
        P2 = "DataInicio, DataFim, Username, Descricao,  Mes, AnoFiscal, Excluido"
        P3 = P1 + P2

        Dim TableName As String
        TableName = "tb100FicheiroDeAuditoriaFiscal"


        strSQL = "SELECT " & P3 & " FROM " & TableName & "" & WhereClause & ""

        objCommand.CommandText = strSQL
        objCommand.CommandType = CommandType.Text
        objCommand.Connection = objConex

        Dim objResult As OleDbDataReader = objCommand.ExecuteReader()

        Dim aLista As New List(Of RegistoDeSaft)

        Dim n As RegistoDeSaft
        Dim aa As Integer = 0
        ' Column index to property: 0 Numeracao, 1 Codigo_Saft, 2 DataRegisto, 3 DataHoraRegisto,
        ' 4 DataInicio, 5 DataFim, 6 NomeDeUsuario, 7 Comentario from Descricao, 8 Mes, 9 Ano, 10
        ' Excluido. Adding a column to P1 or P2 shifts every later index, and a database Null in
        ' any column makes its conversion fail.
        While objResult.Read()

            n = New RegistoDeSaft
            n.Numeracao = objResult(0)
            n.Codigo_Saft = objResult(1)
            n.DataRegisto = objResult(2)
            n.DataHoraRegisto = objResult(3)
            n.DataInicio = objResult(4)
            n.DataFim = objResult(5)
            n.NomeDeUsuario = objResult(6)
            n.NomeDoUsuario = "xxxxxxxxxxxxxxxxxxxxxxxxxxxxx"
            n.Comentario = objResult(7)
            n.Mes = objResult(8)
            n.Ano = objResult(9)
            n.Excluido = objResult(10)

            aLista.Add(n)
        End While

        objConex.Close()

        Return aLista

    End Function


    ''' <summary>
    ''' Returns the row whose CodigoSaft matches, whether or not it is excluded, and with duplicates
    ''' only the first row read is used. When no row matches, the first column access throws, and
    ''' the Finally still closes the connection before the exception reaches the caller.
    ''' </summary>
    Public Shared Function BUSCAR_UM_REGISTO(Codigo50 As String) As RegistoDeSaft

        Dim strSQL As String
        Dim objConex As New OleDbConnection
        Dim objCommand As New OleDbCommand

        objConex.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao


        objConex.Open()
        Try
        Dim WhereClause As String = " WHERE CodigoSaft = ?"

        Dim P1, P2, P3 As String
        P1 = "Numeracao, CodigoSaft, DataRegistoDiario, DataHoraRegistoDiario,"
        P2 = "DataInicio, DataFim, Username, Descricao,  Mes, AnoFiscal, Excluido"
        P3 = P1 + P2

        Dim TableName As String
        TableName = "tb100FicheiroDeAuditoriaFiscal"

        strSQL = "SELECT " & P3 & " FROM " & TableName & "" & WhereClause & ""

        objCommand.CommandText = strSQL
        objCommand.CommandType = CommandType.Text
        objCommand.Connection = objConex
        objCommand.Parameters.AddWithValue("?", If(Codigo50, ""))

        Dim objResult As OleDbDataReader = objCommand.ExecuteReader()
        objResult.Read()
        Dim n As New RegistoDeSaft

        n.Numeracao = objResult(0)
        n.Codigo_Saft = objResult(1)
        n.DataRegisto = objResult(2)
        n.DataHoraRegisto = objResult(3)
        n.DataInicio = objResult(4)
        n.DataFim = objResult(5)
        n.NomeDeUsuario = objResult(6)
        n.NomeDoUsuario = "xxxxxxxxxxxxxxxxxxxxxxxxxxxxx"
        n.Comentario = objResult(7)
        n.Mes = objResult(8)
        n.Ano = objResult(9)
        n.Excluido = objResult(10)

        Return n
        Finally
            objConex.Close()
        End Try

    End Function
    ''' <summary>
    ''' Returns the row with the highest Numeracao, including excluded rows, since the query has no
    ''' Excluido filter. On an empty table the column reads throw.
    ''' </summary>
    Public Shared Function BUSCAR_ULTIMO_REGISTO() As RegistoDeSaft

        Dim strSQL As String
        Dim objConex As New OleDbConnection
        Dim objCommand As New OleDbCommand

        objConex.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao


        objConex.Open()


        Dim P1, P2, P3 As String
        P1 = "Numeracao, CodigoSaft, DataRegistoDiario, DataHoraRegistoDiario,"
        P2 = "DataInicio, DataFim, Username, Descricao,  Mes, AnoFiscal, Excluido"
        P3 = P1 + P2

        Dim TableName As String
        TableName = "tb100FicheiroDeAuditoriaFiscal"

        strSQL = "SELECT " & P3 & " FROM " & TableName & " ORDER bY Numeracao DESC"

        objCommand.CommandText = strSQL
        objCommand.CommandType = CommandType.Text
        objCommand.Connection = objConex

        Dim objResult As OleDbDataReader = objCommand.ExecuteReader()
        objResult.Read()
        Dim n As New RegistoDeSaft

        n.Numeracao = objResult(0)
        n.Codigo_Saft = objResult(1)
        n.DataRegisto = objResult(2)
        n.DataHoraRegisto = objResult(3)
        n.DataInicio = objResult(4)
        n.DataFim = objResult(5)
        n.NomeDeUsuario = objResult(6)
        n.NomeDoUsuario = "xxxxxxxxxxxxxxxxxxxxxxxxxxxxx"
        n.Comentario = objResult(7)
        n.Mes = objResult(8)
        n.Ano = objResult(9)
        n.Excluido = objResult(10)

        objConex.Close()

        Return n

    End Function

    ''' <summary>
    ''' Marks rows with the given code as excluded instead of deleting them. It returns True only
    ''' when exactly one row changed, so no match gives False, and two matching rows also give False
    ''' even though both were updated.
    ''' </summary>
    Public Shared Function EXCLUIR(Codigo_Saft50 As String) As Boolean

        Dim strSQL As String

        Dim objConex As New OleDbConnection
        Dim objCommand As New OleDbCommand

        objConex.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        objConex.Open()

        strSQL = "UPDATE tb100FicheiroDeAuditoriaFiscal SET Excluido = True WHERE CodigoSaft = ?"
        objCommand.CommandText = strSQL
        objCommand.CommandType = CommandType.Text
        objCommand.Connection = objConex
        objCommand.Parameters.AddWithValue("?", If(Codigo_Saft50, ""))

        ' RecordsAffected on the reader reports how many rows the UPDATE changed.
        Dim Result As Integer = objCommand.ExecuteReader.RecordsAffected

        objConex.Close()

        If Result = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' The read happens inside Try, so the Finally closes the connection even when no row matches
    ''' and GetString throws.
    ''' </summary>
    Public Shared Function buscar_descricao_por_codigo(Codigo50 As String) As String

        Dim Descricao As String
        Dim objConex As New OleDbConnection
        Dim objCommand As New OleDbCommand
        Dim objResult As OleDbDataReader

        objConex.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        objConex.Open()
        Try

        Dim strSQL = "SELECT Designacao FROM tb100FicheiroDeAuditoriaFiscal WHERE CodigoSaft = ?"

        objCommand.CommandText = strSQL
        objCommand.CommandType = CommandType.Text
        objCommand.Connection = objConex
        objCommand.Parameters.AddWithValue("?", If(Codigo50, ""))
        objResult = objCommand.ExecuteReader

        objResult.Read()

        Descricao = objResult.GetString(0)
        Finally
            objConex.Close()
        End Try

        Return Descricao

    End Function

    ''' <summary>
    ''' Returns the DataFim of the non-excluded row with the highest Numeracao. When no such row
    ''' exists, it returns the date of the first sale from Lanrobex.Venda instead.
    ''' </summary>
    Public Shared Function BUSCAR_ULTIMA_DATA_DO_SAFT() As Date

        ' Checking for a non-excluded row first ensures the Read below finds one, since both
        ' queries use the same Excluido filter.
        If EXISTE_REGISTO_DE_SAFT() = True Then

            Dim UltimaData As Date
            Dim strSQL, OrderBy, M0 As String
            Dim objConex As New OleDbConnection
            Dim objCommand As New OleDbCommand
            Dim objResult As OleDbDataReader

            objConex.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            objConex.Open()

            OrderBy = " Order BY Numeracao DESC"
            M0 = "DataFim"
            strSQL = "SELECT DataFim FROM tb100FicheiroDeAuditoriaFiscal WHERE Excluido = False" & OrderBy

            objCommand.CommandText = strSQL
            objCommand.CommandType = CommandType.Text
            objCommand.Connection = objConex
            objResult = objCommand.ExecuteReader

            objResult.Read()

            UltimaData = objResult(0)

            objConex.Close()

            Return UltimaData
        Else
            Dim Venda As New Lanrobex.Venda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Return Venda.BUSCAR_DATA_DA_PRIMEIRA_VENDA
        End If

    End Function

    Public Shared Function EXISTE_REGISTO_DE_SAFT() As Boolean

        Dim strSQL As String
        Dim objConex As New OleDbConnection
        Dim objCommand As New OleDbCommand

        objConex.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        objConex.Open()

        strSQL = "SELECT COUNT(CodigoSaft) FROM tb100FicheiroDeAuditoriaFiscal WHERE Excluido = False"
        objCommand.CommandText = strSQL
        objCommand.CommandType = CommandType.Text
        objCommand.Connection = objConex

        Dim Objresult As OleDbDataReader = objCommand.ExecuteReader()
        Objresult.Read()

        ' COUNT returns a single row even when nothing matches, so Read always succeeds and zero
        ' means there is no active record.
        Dim QNTDD As Integer = Objresult.GetInt32(0)

        objConex.Close()

        If QNTDD > 0 Then
            Return True
        Else
            Return False
        End If
    End Function


    Public Shared Function ESTE_REGISTO_EXISTE(Codigo50 As String) As String

        Dim strSQL As String
        Dim objConex As New OleDbConnection
        Dim objCommand As New OleDbCommand

        objConex.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        objConex.Open()

        Dim WhereClause As String = " WHERE CodigoSaft = ?"
        strSQL = "SELECT COUNT(CodigoSaft) FROM tb100FicheiroDeAuditoriaFiscal" & WhereClause & ""
        objCommand.CommandText = strSQL
        objCommand.CommandType = CommandType.Text
        objCommand.Connection = objConex
        objCommand.Parameters.AddWithValue("?", If(Codigo50, ""))

        Dim objResult As OleDbDataReader = objCommand.ExecuteReader
        objResult.Read()

        Dim QNTDD As Integer = objResult.GetInt32(0)

        objConex.Close()

        Return (QNTDD <= 0)
    End Function

End Class
