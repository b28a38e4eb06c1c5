''' <summary>
''' Keeps the rows of tb02Subssidios that link an employee to a subsidy category and a value. It
''' inserts them, changes the value, deletes them by category code or by category designation, lists
''' them, counts them to detect duplicates and fetches one. Each method opens its own OleDb
''' connection from the string passed to the constructor and closes it at its end, so no connection
''' is held between calls. Only Codigo_Subssidio and CodigoCategoria are ever filled, on the
''' instances built by the list and single-fetch methods. ADICIONAR does not test for duplicates
''' itself; ESTE_SUBSSIDIO_NAO_ESTA_SENDO_DUPLICADO_para_ESTE_FUNCIONARIO gives that answer for a
''' caller to check first.
''' </summary>
Public Class SubssidioGestao

#Region "PROPRIEDADES"
    Public Property Codigo_Empresa As String
    Public Property Codigo_Subssidio As String
    Public Property CodigoCategoria As String
    Public Property Codigo_Funcionario As String

    ''' <summary>
    ''' Set once by the constructor and used by every query; the list and fetch methods pass it on
    ''' to each SubssidioGestao they create, so those instances can run queries too.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
#End Region


#Region "CONSTRUTOR"
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
#End Region

#Region "METODOS"

    ''' <summary>
    ''' Inserts one row under a newly built subsidy code. When the method returns, the result is
    ''' always True, because a database failure surfaces as an exception instead. Mostrar_SMS50 only
    ''' decides whether a confirmation box is shown.
    ''' </summary>
    Public Function ADICIONAR(ByVal CodigoCategoriaSubssidio50 As String, ByVal CodigoFuncionario50 As String, ByVal Valor_do_Subssidio50 As Double, ByVal Comentario50 As String, ByVal Mostrar_SMS50 As Boolean) As Boolean

        Dim SQL30 As String
        Dim Campos30 As String
        Dim Valores30 As String

        Dim Numeracao30 As Integer


        ' The same integer fills both the Numeracao column and the subsidy code below, so the two
        ' agree for every row added here.
        Numeracao30 = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb02Subssidios", "Numeracao")

        ' Plain concatenation with no padding: 7 gives Sbs07 and 12 gives Sbs012.
        Dim Codigo_Subssidio30 As String = "Sbs0" & Numeracao30

        Dim OleDbConnection1 As New System.Data.OleDb.OleDbConnection
        Dim OleDbCommand1 As New System.Data.OleDb.OleDbCommand
        'abrir conexao
        OleDbConnection1.ConnectionString = String_de_conexao_local80
        OleDbConnection1.Open()

        Campos30 = "Numeracao, CodigoCategoriaSubssidio, CodigoSubssidio, CodigoFuncionario, Valor, Observacao"
        Valores30 = "?, ?, ?, ?, ?, ?"
        SQL30 = "INSERT INTO tb02Subssidios (" & Campos30 & ") VALUES (" & Valores30 & ")"
        OleDbCommand1.CommandText = SQL30
        ' OleDb binds ? placeholders by position, not by name, so these calls must stay in the
        ' same order as the columns listed in Campos30.
        OleDbCommand1.Parameters.AddWithValue("Numeracao", Numeracao30)
        ' A Nothing argument is stored as an empty string rather than as a database null, and the
        ' other methods apply the same substitution to their filters.
        OleDbCommand1.Parameters.AddWithValue("CodigoCategoriaSubssidio", If(CodigoCategoriaSubssidio50, ""))
        OleDbCommand1.Parameters.AddWithValue("CodigoSubssidio", Codigo_Subssidio30)
        OleDbCommand1.Parameters.AddWithValue("CodigoFuncionario", If(CodigoFuncionario50, ""))
        OleDbCommand1.Parameters.AddWithValue("Valor", Valor_do_Subssidio50)
        OleDbCommand1.Parameters.AddWithValue("Observacao", If(Comentario50, ""))
        OleDbCommand1.CommandType = CommandType.Text
        OleDbCommand1.Connection = OleDbConnection1
        'ler da base de dados


        Dim dr As OleDb.OleDbDataReader
        ' The INSERT is executed here, so the message below appears only after it has succeeded.
        dr = OleDbCommand1.ExecuteReader

        If Mostrar_SMS50 = True Then
            MessageBox.Show("Subssídio adicionado com sucesso!")

        End If

        OleDbConnection1.Close()

        Return True
    End Function
    ''' <summary>
    ''' Sets Valor on every row that matches both the employee and the subsidy code. Returns True
    ''' when at least one row changed and False when none matched.
    ''' </summary>
    Public Function ACTUALIZAR_valor_do_subssidio(ByVal Codigo_Funcionario50 As String, ByVal Codigo_Subssidio50 As String, ByVal Novo_Valor50 As Double) As Boolean

        Dim OleDbConnection1 As New System.Data.OleDb.OleDbConnection
        Dim OleDbCommand1 As New System.Data.OleDb.OleDbCommand
        OleDbConnection1.ConnectionString = String_de_conexao_local80
        OleDbConnection1.Open()

        Dim sql As String = "UPDATE tb02Subssidios SET Valor = ? where CodigoFuncionario = ? and CodigoSubssidio = ?"
        OleDbCommand1.CommandText = sql
        ' Parameter order follows the placeholders: the value first, then the employee, then the
        ' subsidy code.
        OleDbCommand1.Parameters.AddWithValue("Valor", Novo_Valor50)
        OleDbCommand1.Parameters.AddWithValue("CodigoFuncionario", If(Codigo_Funcionario50, ""))
        OleDbCommand1.Parameters.AddWithValue("CodigoSubssidio", If(Codigo_Subssidio50, ""))
        OleDbCommand1.CommandType = CommandType.Text
        OleDbCommand1.Connection = OleDbConnection1
        'ler da base de dados
        Dim dr As OleDb.OleDbDataReader
        dr = OleDbCommand1.ExecuteReader

        Dim Lidos As Integer = dr.RecordsAffected
        OleDbConnection1.Close()

        If Lidos > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Matches on the category code, not the subsidy code, so every subsidy of that category for
    ''' the employee is removed in one statement.
    ''' </summary>
    Public Sub ELIMINAR_POR_CODIGO(ByVal CodigoFuncionario50 As String, ByVal CodigoCategoriaSubssidio50 As String)

        Dim OleDbConnection1 As New System.Data.OleDb.OleDbConnection
        Dim OleDbCommand1 As New System.Data.OleDb.OleDbCommand
        'abrir conexao
        OleDbConnection1.ConnectionString = String_de_conexao_local80
        OleDbConnection1.Open()

        Dim Condicao30 As String = "CodigoFuncionario = ? AND CodigoCategoriaSubssidio= ?"
        Dim sql As String = "DELETE FROM tb02Subssidios WHERE " & Condicao30 & ""
        OleDbCommand1.CommandText = sql
        OleDbCommand1.Parameters.AddWithValue("CodigoFuncionario", If(CodigoFuncionario50, ""))
        OleDbCommand1.Parameters.AddWithValue("CodigoCategoriaSubssidio", If(CodigoCategoriaSubssidio50, ""))
        OleDbCommand1.CommandType = CommandType.Text
        OleDbCommand1.Connection = OleDbConnection1
        'ler da base de dados
        Dim dr As OleDb.OleDbDataReader
        dr = OleDbCommand1.ExecuteReader

        Dim Lidos As Integer = dr.RecordsAffected

        ' The success box appears only when exactly one row was deleted; zero rows, or two or more
        ' removed together, show the failure box. Nothing is returned, so the message is the only
        ' report of the outcome.
        If Lidos = 1 Then
            MessageBox.Show("Subssídio excluído!")

        Else
            MessageBox.Show("Falha ao excluir!")

        End If

        OleDbConnection1.Close()

    End Sub

    ''' <summary>
    ''' Works like ELIMINAR_POR_CODIGO, but the category is named by its Designacao in
    ''' tb02CategoriasDeSubssidio and turned into a code by a subquery.
    ''' </summary>
    Public Sub ELIMINAR_POR_DESIGNACAO(ByVal CodigoFuncionario50 As String, ByVal Designacao50 As String)

        Dim OleDbConnection1 As New System.Data.OleDb.OleDbConnection
        Dim OleDbCommand1 As New System.Data.OleDb.OleDbCommand
        'abrir conexao
        OleDbConnection1.ConnectionString = String_de_conexao_local80
        OleDbConnection1.Open()

        Dim Clausula_1 As String = "CodigoFuncionario = ?"
        ' If no category has the given designation, the subquery yields no value, the comparison
        ' matches no row, and the failure message is shown.
        Dim Clausula_2 As String = " AND CodigoCategoriaSubssidio = (SELECT CodigoCategoriaSubssidio FROM tb02CategoriasDeSubssidio WHERE Designacao = ?)"
        Dim Condicao30 As String = Clausula_1 & Clausula_2
        Dim sql As String = "DELETE FROM tb02Subssidios WHERE " & Condicao30 & ""
        OleDbCommand1.CommandText = sql
        OleDbCommand1.Parameters.AddWithValue("CodigoFuncionario", If(CodigoFuncionario50, ""))
        OleDbCommand1.Parameters.AddWithValue("Designacao", If(Designacao50, ""))
        OleDbCommand1.CommandType = CommandType.Text
        OleDbCommand1.Connection = OleDbConnection1
        'ler da base de dados
        Dim dr As OleDb.OleDbDataReader
        dr = OleDbCommand1.ExecuteReader

        Dim Lidos As Integer = dr.RecordsAffected

        If Lidos = 1 Then
            MessageBox.Show("Subssídio excluído!")

        Else
            MessageBox.Show("Falha ao excluir!")

        End If

        OleDbConnection1.Close()

    End Sub

    ''' <summary>
    ''' The Integer code is placed between quotes in the SQL text, so 15 becomes WHERE
    ''' CodigoFuncionario = '15' and is compared as text.
    ''' </summary>
    Public Function LISTAR_SUBSSIDIOS_DE_UM_FUNCIONARIO(ByVal CodigoFuncionario50 As Integer) As List(Of SubssidioGestao)
        Dim OleDbConnection1 As New System.Data.OleDb.OleDbConnection
        Dim OleDbCommand1 As New System.Data.OleDb.OleDbCommand
        'abrir conexao
        OleDbConnection1.ConnectionString = String_de_conexao_local80
        OleDbConnection1.Open()
        'ler da base de dados
        OleDbCommand1.CommandText = "SELECT CodigoSubssidio, CodigoCategoriaSubssidio FROM tb02Subssidios WHERE CodigoFuncionario = '" & CodigoFuncionario50 & "'"
        OleDbCommand1.CommandType = CommandType.Text
        OleDbCommand1.Connection = OleDbConnection1
        Dim dr As OleDb.OleDbDataReader
        dr = OleDbCommand1.ExecuteReader

        Dim Salario As SubssidioGestao
        Dim Lista As New List(Of SubssidioGestao)

        Do While dr.Read
            ' Each item gets the same connection string so it can run these methods itself, while
            ' Codigo_Empresa and Codigo_Funcionario stay unset.
            Salario = New SubssidioGestao(String_de_conexao_local80)
            ' GetString expects text in both columns, so a null value raises an exception that
            ' ends the listing.
            Salario.Codigo_Subssidio = dr.GetString(0)
            Salario.CodigoCategoria = dr.GetString(1)
            Lista.Add(Salario)
        Loop

        OleDbConnection1.Close()
        Return Lista


    End Function

    ''' <summary>
    ''' Returns the value and category designation for each of the employee's subsidies, joined
    ''' through the category code. A subsidy whose code has no match in tb02CategoriasDeSubssidio is
    ''' left out.
    ''' </summary>
    Public Function LISTAR_SUBSSIDIOS_RESUMIDOS_DE_UM_FUNCIONARIO(ByVal CodigoFuncionario50 As String) As List(Of SubssidioResumido)
        Dim OleDbConnection1 As New System.Data.OleDb.OleDbConnection
        Dim OleDbCommand1 As New System.Data.OleDb.OleDbCommand
        'abrir conexao
        OleDbConnection1.ConnectionString = String_de_conexao_local80
        OleDbConnection1.Open()
        'ler da base de dados

        Dim Juncao As String
        Dim Condicao As String
        Dim Condicao30_Calusula1 As String
        Dim Condicao30_Calusula2 As String
        Dim Condicao30_Calusula3 As String
        Dim Campos As String

        'condicoes
        Condicao30_Calusula1 = "tb02Subssidios.CodigoCategoriaSubssidio = tb02CategoriasDeSubssidio.CodigoCategoriaSubssidio"
        Condicao30_Calusula2 = " and tb02Subssidios.CodigoFuncionario = ?"
        Condicao30_Calusula3 = ""
        Condicao = Condicao30_Calusula1 & Condicao30_Calusula2 & Condicao30_Calusula3
        Campos = "tb02Subssidios.Valor, tb02CategoriasDeSubssidio.Designacao"
        Dim sql As String = "SELECT " & Campos & " FROM tb02Subssidios, tb02CategoriasDeSubssidio WHERE " & Condicao & ""
        OleDbCommand1.CommandText = sql
        OleDbCommand1.Parameters.AddWithValue("CodigoFuncionario", If(CodigoFuncionario50, ""))
        OleDbCommand1.CommandType = CommandType.Text
        OleDbCommand1.Connection = OleDbConnection1
        Dim dr As OleDb.OleDbDataReader
        dr = OleDbCommand1.ExecuteReader

        Dim Lista As New List(Of SubssidioResumido)
        Dim Count As Integer = 0
        Dim Subssidio35_1 As SubssidioResumido

        Do While dr.Read
            Count = Count + 1
            Subssidio35_1 = New SubssidioResumido
            ' Nº is a running count in reader order, starting at 1. The query has no ORDER BY, so
            ' the numbering follows whatever order the database returns.
            Subssidio35_1.Nº = Count
            ' GetDouble requires the Valor column to be stored as a double.
            Subssidio35_1.Valor = dr.GetDouble(0)
            Subssidio35_1.Designação = dr.GetString(1)
            Lista.Add(Subssidio35_1)

        Loop

        OleDbConnection1.Close()
        Return Lista

    End Function

    ''' <summary>
    ''' Returns True when the employee has no row for the category yet, and False when one or more
    ''' exist.
    ''' </summary>
    Public Function ESTE_SUBSSIDIO_NAO_ESTA_SENDO_DUPLICADO_para_ESTE_FUNCIONARIO(ByVal CodigoFuncionario50 As String, ByVal Codigo_da_Categoria_do_Subssidio50 As String) As Boolean
        Dim OleDbConnection1 As New System.Data.OleDb.OleDbConnection
        Dim OleDbCommand1 As New System.Data.OleDb.OleDbCommand
        'abrir conexao
        OleDbConnection1.ConnectionString = String_de_conexao_local80
        OleDbConnection1.Open()
        'ler da base de dados
        OleDbCommand1.CommandText = "SELECT COUNT(CodigoCategoriaSubssidio) FROM tb02Subssidios WHERE CodigoFuncionario = ? AND CodigoCategoriaSubssidio = ?"
        OleDbCommand1.Parameters.AddWithValue("CodigoFuncionario", If(CodigoFuncionario50, ""))
        OleDbCommand1.Parameters.AddWithValue("CodigoCategoriaSubssidio", If(Codigo_da_Categoria_do_Subssidio50, ""))
        OleDbCommand1.CommandType = CommandType.Text
        OleDbCommand1.Connection = OleDbConnection1
        Dim dr As OleDb.OleDbDataReader
        dr = OleDbCommand1.ExecuteReader

        Dim Contagem1 As Integer
        ' COUNT produces one row even when nothing matches, so this Read finds a row and GetInt32
        ' returns 0 in that case.
        dr.Read()
        Contagem1 = dr.GetInt32(0)
        OleDbConnection1.Close()
        'Return Verdadeiro Caso nao seja encontrado e Return Falso caso seja encontrado
        Return Contagem1 < 1
    End Function

    ''' <summary>
    ''' Reads only the first row for the employee and copies its subsidy and category codes. The
    ''' Integer code goes into the SQL unquoted, so 15 gives WHERE CodigoFuncionario = 15.
    ''' </summary>
    Public Function BUSCAR_UM_SUBSSIDIO(ByVal CodigoFuncionario50 As Integer) As SubssidioGestao
        Dim OleDbConnection1 As New System.Data.OleDb.OleDbConnection
        Dim OleDbCommand1 As New System.Data.OleDb.OleDbCommand
        'abrir conexao
        OleDbConnection1.ConnectionString = String_de_conexao_local80
        OleDbConnection1.Open()
        'ler da base de dados
        OleDbCommand1.CommandText = "SELECT CodigoSubssidio, CodigoCategoriaSubssidio, Valor FROM tb02Subssidios WHERE CodigoFuncionario = " & CodigoFuncionario50 & ""
        OleDbCommand1.CommandType = CommandType.Text
        OleDbCommand1.Connection = OleDbConnection1
        Dim dr As OleDb.OleDbDataReader
        dr = OleDbCommand1.ExecuteReader

        Dim Subssidio40 As New SubssidioGestao(String_de_conexao_local80)
        ' If no row matches, GetString fails on the empty reader. Finally still closes the
        ' connection, and the exception reaches the caller.
        Try
            dr.Read()

            Subssidio40.Codigo_Subssidio = dr.GetString(0)
            Subssidio40.CodigoCategoria = dr.GetString(1)
        Finally
            OleDbConnection1.Close()
        End Try

        Return Subssidio40
    End Function

#End Region


End Class
