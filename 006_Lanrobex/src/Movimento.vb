' Reads and writes movement records in the OLE DB table tb05Movimentos, and runs one query on
' tb05Lancamentos to total the debits and credits posted under a movement code. An instance keeps
' only the connection string given to its constructor. Every method opens its own connection from
' that string, runs one command and closes the connection, so the methods can be called in any
' order. ADICIONAR_UM_MOVIMENTO builds the CodigoMovimento value that the lookup methods later
' take as their key. The two listing methods select rows by registration date, and listed rows
' come back as new Movimento objects that carry the same connection string.
Imports System.Data.OleDb
Imports Torvalor
Public Class Movimento

    ''' <summary>
    ''' No method here sets Nº, so objects built by LISTAR_MOVIMENTOS_DO_DIA leave it at 0.
    ''' </summary>
    Public Property Nº As Integer
    ''' <summary>
    ''' Holds the CodigoMovimento value, for example "Mov017".
    ''' </summary>
    Public Property Id As String
    Public Property Historico As String
    Public Property Valor As Double
    Public Property DataRegistoDiario As Date
    ''' <summary>
    ''' Set once in the constructor. Each method opens a fresh OleDbConnection with it and hands it
    ''' on to any Movimento objects it creates.
    ''' </summary>
    Private Property String_de_conexao_local80 As String



    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Inserts one row and returns its new code. Historico, Username and Actividade are bound as
    ''' parameters, while the number, code, date and value are written into the SQL text.
    ''' </summary>
    Public Function ADICIONAR_UM_MOVIMENTO(ByVal Data_Registo_Diario50 As Date, ByVal Historico50 As String, ByVal Valor50 As Double,
                                           ByVal Username50 As String, ByVal Actividade50 As String) As String

        ' The integer from Buscas.BUSCAR_NOVA_NUMERACAO for table tb05Movimentos and column
        ' Numeracao is stored as Numeracao and is also built into the code.
        Dim XCodigo_Movimento_temporario As Integer = Buscas.BUSCAR_NOVA_NUMERACAO(Me.String_de_conexao_local80, "tb05Movimentos", "Numeracao")
        ' The number is not padded: 17 gives "Mov017" and 123 gives "Mov0123".
        Dim Codigo_Movimento As String = "Mov0" & XCodigo_Movimento_temporario

        Dim Conexao_Local_Geral As New OleDb.OleDbConnection
        Dim Comando_local As New OleDb.OleDbCommand

        Conexao_Local_Geral.ConnectionString = Me.String_de_conexao_local80
        Conexao_Local_Geral.Open()

        ' Eight columns, whose order must match the value list built below, one value per column.
        ' Four of the values are ? placeholders.
        Dim Campos2_da_antiga11 As String = "Numeracao, CodigoMovimento, DataRegistoDiario, Historico, Valor, Username, Actividade, UsuarioMesmo"


        Dim Campos2_da_antiga22 As String = ""

        Dim Campos2 As String = Campos2_da_antiga11 & Campos2_da_antiga22

        ' Numeracao, the code and the date are literals in the SQL text. The date reaches the SQL
        ' through VB's Date-to-String conversion and sits inside quotes.
        Dim Valores2_inicial1 As String = "" & XCodigo_Movimento_temporario & ", '" & Codigo_Movimento & "', '" & Data_Registo_Diario50 & "', ?,"
        ' Valor is also a quoted literal. The three trailing ? are Username, Actividade and
        ' UsuarioMesmo.
        Dim Valores2_inicial2 As String = " '" & Valor50 & "', ?, ?, ?"
        Dim Valores2_inicial As String = Valores2_inicial1 & Valores2_inicial2


        Dim XCOMANDO As String
        XCOMANDO = "INSERT INTO tb05Movimentos (" & Campos2 & ") VALUES (" & Valores2_inicial & ")"
        Comando_local.CommandText = XCOMANDO
        Comando_local.CommandType = CommandType.Text
        Comando_local.Connection = Conexao_Local_Geral
        ' OleDb binds ? placeholders by position and ignores the "?" names, so these four calls
        ' must stay in this order. Username50 is bound twice so that it fills both Username and
        ' UsuarioMesmo. A Nothing argument is stored as an empty string.
        Comando_local.Parameters.AddWithValue("?", If(Historico50, ""))
        Comando_local.Parameters.AddWithValue("?", If(Username50, ""))
        Comando_local.Parameters.AddWithValue("?", If(Actividade50, ""))
        Comando_local.Parameters.AddWithValue("?", If(Username50, ""))

        Try
            ' ExecuteReader runs the INSERT. If the insert throws, the Finally still closes the
            ' connection and the exception reaches the caller.
            Dim Registo_Da_Tabela As OleDb.OleDbDataReader = Comando_local.ExecuteReader
        Finally
            Conexao_Local_Geral.Close()
        End Try

        ' Reached only when the insert did not throw.
        Return Codigo_Movimento

    End Function


    ''' <summary>
    ''' Returns every movement whose registration date equals DataRegisto50, or an empty list when
    ''' no row matches.
    ''' </summary>
    Public Function LISTAR_MOVIMENTOS_DO_DIA(ByVal DataRegisto50 As Date) As List(Of Movimento)

        Dim Conexao_Local_Geral As New OleDb.OleDbConnection
        Dim Comando_temporario As New OleDb.OleDbCommand

        Conexao_Local_Geral.ConnectionString = Me.String_de_conexao_local80
        Conexao_Local_Geral.Open()


        ' Both sides pass through the database's CDATE function, and the requested date is
        ' embedded as text produced by VB's Date-to-String conversion.
        Dim Filtro As String = "CDATE(DataRegistoDiario) = cdate('" & DataRegisto50 & "')"

        Dim Selecao As String = "CodigoMovimento, DataRegistoDiario, Historico, Valor"

        Dim XCOMANDO As String = "SELECT " & Selecao & " FROM tb05Movimentos WHERE " & Filtro & ""

        Comando_temporario.CommandText = XCOMANDO
        Comando_temporario.CommandType = CommandType.Text
        Comando_temporario.Connection = Conexao_Local_Geral
        Dim Registo_Da_Tabela As OleDb.OleDbDataReader = Comando_temporario.ExecuteReader

        Dim Lista_temporario As New List(Of Movimento)

        ' Indexes 0 to 3 follow the Selecao column order. GetString and GetDateTime throw on a
        ' null field, so a row with a null Historico ends the listing with an exception.
        Do While Registo_Da_Tabela.Read
            ' Each result object gets the same connection string, so callers can run further
            ' queries on it.
            Dim MT As New Movimento(String_de_conexao_local80)
            MT.Id = Registo_Da_Tabela.GetString(0)
            MT.DataRegistoDiario = Registo_Da_Tabela.GetDateTime(1)
            MT.Historico = Registo_Da_Tabela.GetString(2)
            MT.Valor = Registo_Da_Tabela.GetDouble(3)

            Lista_temporario.Add(MT)


        Loop

        Conexao_Local_Geral.Close()

        Return Lista_temporario
    End Function

    ''' <summary>
    ''' Sums Debito and Credito over all tb05Lancamentos rows that carry this movement code. When no
    ''' row matches, both totals stay 0.
    ''' </summary>
    Public Function QUANTO_DEBITOU_CREDITOU_ESTE_MOVIMENTO(ByVal CodigoMovimento50 As String) As FluxoRESUMO01


        Dim Conexao_Local_Geral As New OleDb.OleDbConnection
        Dim Comando_temporario As New OleDb.OleDbCommand

        Conexao_Local_Geral.ConnectionString = Me.String_de_conexao_local80
        Conexao_Local_Geral.Open()


        Dim Filtro As String = "CodigoMovimento = ?"

        Dim Selecao As String = "Debito, Credito"

        Dim XCOMANDO As String = "SELECT " & Selecao & " FROM tb05Lancamentos WHERE " & Filtro & ""

        Comando_temporario.CommandText = XCOMANDO
        Comando_temporario.CommandType = CommandType.Text
        Comando_temporario.Connection = Conexao_Local_Geral
        Comando_temporario.Parameters.AddWithValue("?", If(CodigoMovimento50, ""))
        Dim Registo_Da_Tabela As OleDb.OleDbDataReader = Comando_temporario.ExecuteReader

        Dim Debito As Double = 0
        Dim Credito As Double = 0

        ' For example, rows (150, 0) and (0, 40) give Debito 150 and Credito 40.
        Do While Registo_Da_Tabela.Read
            Debito = Debito + Registo_Da_Tabela.GetDouble(0)
            Credito = Credito + Registo_Da_Tabela.GetDouble(1)

        Loop

        Dim Valor_retorno As New FluxoRESUMO01
        Valor_retorno.Debito = Debito
        Valor_retorno.Credito = Credito

        Conexao_Local_Geral.Close()

        Return Valor_retorno
    End Function

    ''' <summary>
    ''' Returns the Historico of the first tb05Movimentos row with this code.
    ''' </summary>
    Public Function BUSCAR_HISTORICO_DE_UM_MOVIMENTO_POR_CODIGO(ByVal Codigo_Movimento50 As String) As String


        Dim Conexao_Local_Geral As New OleDb.OleDbConnection
        Dim Comando_temporario As New OleDb.OleDbCommand

        Conexao_Local_Geral.ConnectionString = Me.String_de_conexao_local80
        Conexao_Local_Geral.Open()


        Dim Filtro As String = "CodigoMovimento = ?"

        Dim Selecao As String = "Historico"

        Dim XCOMANDO As String = "SELECT " & Selecao & " FROM tb05Movimentos WHERE " & Filtro & ""

        Comando_temporario.CommandText = XCOMANDO
        Comando_temporario.CommandType = CommandType.Text
        Comando_temporario.Connection = Conexao_Local_Geral
        Comando_temporario.Parameters.AddWithValue("?", If(Codigo_Movimento50, ""))
        Dim Registo_Da_Tabela As OleDb.OleDbDataReader = Comando_temporario.ExecuteReader

        Dim Historico_retorno As String
        Try
            ' The result of Read is not checked. With no matching row, GetString throws, the
            ' Finally still closes the connection, and the exception reaches the caller.
            Registo_Da_Tabela.Read()

            Historico_retorno = Registo_Da_Tabela.GetString(0)
        Finally
            Conexao_Local_Geral.Close()
        End Try

        Return Historico_retorno
    End Function
    ''' <summary>
    ''' Returns the DataRegistoDiario of the first row with this code. With no matching row,
    ''' GetDateTime throws after the connection is closed in Finally.
    ''' </summary>
    Public Function BUSCAR_DATA_DE_UM_MOV(ByVal Codigo_Movimento50 As String) As Date


        Dim Conexao_Local_Geral As New OleDb.OleDbConnection
        Dim Comando_temporario As New OleDb.OleDbCommand

        Conexao_Local_Geral.ConnectionString = Me.String_de_conexao_local80
        Conexao_Local_Geral.Open()


        Dim Filtro As String = "CodigoMovimento = ?"


        Dim XCOMANDO As String = "SELECT DataRegistoDiario FROM tb05Movimentos WHERE " & Filtro & ""

        Comando_temporario.CommandText = XCOMANDO
        Comando_temporario.CommandType = CommandType.Text
        Comando_temporario.Connection = Conexao_Local_Geral
        Comando_temporario.Parameters.AddWithValue("?", If(Codigo_Movimento50, ""))
        Dim Registo_Da_Tabela As OleDb.OleDbDataReader = Comando_temporario.ExecuteReader

        Dim Data_movimento_retorno As String
        Try
            Registo_Da_Tabela.Read()

            Data_movimento_retorno = Registo_Da_Tabela.GetDateTime(0)
        Finally
            Conexao_Local_Geral.Close()
        End Try

        Return Data_movimento_retorno
    End Function

    ''' <summary>
    ''' Uses the same date filter as LISTAR_MOVIMENTOS_DO_DIA but returns only the codes, in the
    ''' order the reader yields them, or an empty list when none match.
    ''' </summary>
    Public Function LISTAR_TODOS_CODIGOS_DE_MOVIMENTOS_DE_HOJE(ByVal DataRegisto50 As Date) As List(Of String)

        Dim Conexao_Local_Geral As New OleDb.OleDbConnection
        Dim Comando_temporario As New OleDb.OleDbCommand

        Conexao_Local_Geral.ConnectionString = Me.String_de_conexao_local80
        Conexao_Local_Geral.Open()


        Dim Filtro As String = "CDATE(DataRegistoDiario) = cdate('" & DataRegisto50 & "')"

        Dim Selecao As String = "CodigoMovimento"

        Dim XCOMANDO As String = "SELECT " & Selecao & " FROM tb05Movimentos WHERE " & Filtro & ""

        Comando_temporario.CommandText = XCOMANDO
        Comando_temporario.CommandType = CommandType.Text
        Comando_temporario.Connection = Conexao_Local_Geral
        Dim Registo_Da_Tabela As OleDb.OleDbDataReader = Comando_temporario.ExecuteReader


        Dim Lista_temporario As New List(Of String)
        Do While Registo_Da_Tabela.Read

            Lista_temporario.Add(Registo_Da_Tabela.GetString(0))

        Loop

        Conexao_Local_Geral.Close()

        Return Lista_temporario
    End Function


End Class
