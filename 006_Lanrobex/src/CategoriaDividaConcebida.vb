''' <summary>
''' Reads and writes category rows in the tb08CategoriaKilapiConcebido table through OleDb, and each
''' instance serves both as the data-access object and as the record type that the lookups return.
''' The connection string given to the constructor is the only shared state; every method opens its
''' own connection with it, runs one command and closes it again. Rows are never physically removed:
''' excluir sets the Excluido flag, which only LISTAR_TODOS_NOMES filters on. LISTAR_TODOS builds
''' its records by calling BUSCAR_UM_IMPOSTO_POR_CODIGO once per code it reads.
''' </summary>
Public Class CategoriaDividaConcebida
    Public Property Numeracao() As Integer
    Public Property CodigoCategoria As String
    Public Property NomeCategoria As String
    ''' <summary>
    ''' Set only by the constructor, and passed on to every instance that the lookup methods create,
    ''' so those instances can run queries too.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Function ADICIONAR(ByVal IdCategoria50 As String,
                              ByVal Designacao50 As String) As Boolean

        Dim Campos_to50, Excluido50 As String
        ' The value returned here goes into the Numeracao column as a number concatenated into the
        ' SQL, not as a parameter.
        Dim Numeracao50 As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(Me.String_de_conexao_local80,
                                                           "tb08CategoriaKilapiConcebido", "Numeracao")

        Dim Sql As String
        Dim Conect As New OleDb.OleDbConnection
        Dim Comand As New OleDb.OleDbCommand

        Conect.ConnectionString = Me.String_de_conexao_local80
        Conect.Open()

        Dim HoraActual As Date = Now.Date.Date

        Campos_to50 = "Numeracao, CodigoCategoria, Designacao, Excluido"

        ' The two question marks are OleDb positional placeholders, so the parameters added below
        ' must keep the order CodigoCategoria then Designacao to match the column list.
        Dim Valores50 As String = "" & Numeracao50 & ", ?, ?,"
        ' New rows always start with Excluido set to False, so they show up in LISTAR_TODOS_NOMES.
        Excluido50 = "False"

        Dim Valores_a_inserir50 As String = Valores50 & Excluido50

        Sql = "INSERT INTO tb08CategoriaKilapiConcebido (" & Campos_to50 & ") VALUES (" & Valores_a_inserir50 & ")"
        Comand.CommandText = Sql
        Comand.CommandType = CommandType.Text
        ' A Nothing argument is stored as an empty string rather than a database null.
        Comand.Parameters.AddWithValue("@CodigoCategoria", If(IdCategoria50, ""))
        Comand.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        Comand.Connection = Conect
        Dim reader As OleDb.OleDbDataReader = Comand.ExecuteReader
        Conect.Close()
        ' The result is True whenever no exception is thrown, because a failed Open or insert
        ' raises an exception instead of returning False.
        Return True
    End Function

    Public Function ACTUALIZAR(ByVal Id_Moeda50 As String,
                               ByVal Designacao50 As String) As Boolean

        Dim Conect As New OleDb.OleDbConnection
        Dim Comand As New OleDb.OleDbCommand
        Dim Dados50, Sql As String

        Conect.ConnectionString = Me.String_de_conexao_local80
        Conect.Open()

        Dados50 = "Designacao = ?"

        Dim Condicao50 As String = " WHERE CodigoCategoria = ?"

        Sql = "UPDATE tb08CategoriaKilapiConcebido SET " & Dados50 & "" & Condicao50 & ""

        Comand.CommandText = Sql
        Comand.CommandType = CommandType.Text
        ' OleDb ignores parameter names and binds by position, so Designacao must be added before
        ' CodigoCategoria to match the SET clause coming before the WHERE clause.
        Comand.Parameters.AddWithValue("@Designacao", If(Designacao50, ""))
        Comand.Parameters.AddWithValue("@CodigoCategoria", If(Id_Moeda50, ""))
        Comand.Connection = Conect

        Dim reader As OleDb.OleDbDataReader = Comand.ExecuteReader
        Dim cont As Integer = reader.RecordsAffected
        Conect.Close()

        ' True only when exactly one row changed. No matching code gives 0, and two rows sharing a
        ' code give 2, so both return False even though the second case updated data.
        If cont = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function excluir(ByVal CodigoMoeda50 As String) As Boolean
        Dim Conect As New OleDb.OleDbConnection
        Dim Comand As New OleDb.OleDbCommand
        Dim Sql As String

        Conect.ConnectionString = Me.String_de_conexao_local80
        Conect.Open()


        ' Soft delete: the row stays in the table, so BUSCAR_NOME_POR_CODIGO and
        ' BUSCAR_CODIGO_POR_NOME still find it afterwards.
        Sql = "UPDATE tb08CategoriaKilapiConcebido SET Excluido = True WHERE CodigoCategoria = ?"

        Comand.CommandText = Sql
        Comand.CommandType = CommandType.Text
        Comand.Parameters.AddWithValue("@CodigoCategoria", If(CodigoMoeda50, ""))
        Comand.Connection = Conect
        Dim reader As OleDb.OleDbDataReader = Comand.ExecuteReader
        Dim cont As Integer = reader.RecordsAffected
        Conect.Close()

        If cont = 1 Then
            Return True
        Else
            Return False

        End If

    End Function


    ''' <summary>
    ''' Returns a new instance with CodigoCategoria and NomeCategoria filled and Numeracao left at
    ''' 0. When the code does not exist, Read returns False and reading column 0 throws; Finally
    ''' still closes the connection before the exception propagates.
    ''' </summary>
    Public Function BUSCAR_UM_IMPOSTO_POR_CODIGO(ByVal CodigoMoeda50 As String) As CategoriaDividaConcebida
        Dim conect As New OleDb.OleDbConnection
        Dim comand As New OleDb.OleDbCommand

        conect.ConnectionString = Me.String_de_conexao_local80
        conect.Open()

        Dim Campos50 As String = "CodigoCategoria, Designacao"
        Dim Condicao50 As String = " where CodigoCategoria = ?"

        Dim Sql As String = "SELECT " & Campos50 & " FROM " & "tb08CategoriaKilapiConcebido" & "" & Condicao50 & ""

        comand.CommandText = Sql
        comand.CommandType = CommandType.Text
        comand.Parameters.AddWithValue("@CodigoCategoria", If(CodigoMoeda50, ""))
        comand.Connection = conect

        Dim Ramo As New CategoriaDividaConcebida(Me.String_de_conexao_local80)
        Try
            Dim reader As OleDb.OleDbDataReader = comand.ExecuteReader
            reader.Read()

            Ramo.CodigoCategoria = reader(0)
            ' The Designacao column is exposed through the NomeCategoria property.
            Ramo.NomeCategoria = reader(1)
        Finally
            conect.Close()
        End Try

        Return Ramo

    End Function

    Public Function LISTAR_TODOS() As List(Of CategoriaDividaConcebida)
        Dim conect As New OleDb.OleDbConnection
        Dim comand As New OleDb.OleDbCommand
        Dim Campos, Sql As String

        conect.ConnectionString = Me.String_de_conexao_local80
        conect.Open()
        Campos = "CodigoCategoria, Designacao"
        ' No Excluido filter here, so soft-deleted categories are listed as well.
        Sql = "SELECT " & Campos & " FROM tb08CategoriaKilapiConcebido"

        comand.CommandText = Sql
        comand.CommandType = CommandType.Text
        comand.Connection = conect

        Dim reader As OleDb.OleDbDataReader = comand.ExecuteReader
        Dim Lista As New List(Of CategoriaDividaConcebida)
        Dim cont As Integer = 0
        While reader.Read
            cont = cont + 1
            Dim Id As String = reader.GetString(0)
            Dim Ramo As New CategoriaDividaConcebida(Me.String_de_conexao_local80)
            ' Each row triggers a second query on its own connection while this reader's
            ' connection is still open.
            Ramo = BUSCAR_UM_IMPOSTO_POR_CODIGO(Id)
            ' Numeracao is set to the row's position in this result (1, 2, 3…) rather than to the
            ' stored Numeracao column. For example, the third row read gets 3 whatever value the
            ' table holds.
            Ramo.Numeracao = cont
            Lista.Add(Ramo)
        End While
        conect.Close()
        Return Lista
    End Function

    Public Function LISTAR_TODOS_NOMES() As List(Of String)
        Dim conect As New OleDb.OleDbConnection
        Dim comand As New OleDb.OleDbCommand
        Dim Sql, Condicao50 As String

        conect.ConnectionString = Me.String_de_conexao_local80
        conect.Open()

        ' Only names of categories not marked by excluir are returned.
        Condicao50 = " where Excluido = " & "False" & ""

        Sql = "SELECT Designacao FROM tb08CategoriaKilapiConcebido" & "" & Condicao50 & ""
        comand.CommandText = Sql
        comand.CommandType = CommandType.Text
        comand.Connection = conect

        Dim reader As OleDb.OleDbDataReader = comand.ExecuteReader
        Dim Lista As New List(Of String)

        While reader.Read
            Lista.Add(reader.GetString(0))
        End While
        conect.Close()
        Return Lista

    End Function

    Public Function BUSCAR_NOME_POR_CODIGO(ByVal Codigo50 As String) As String
        Dim conect As New OleDb.OleDbConnection
        Dim comand As New OleDb.OleDbCommand
        Dim Sql As String
        conect.ConnectionString = Me.String_de_conexao_local80
        conect.Open()


        Sql = "SELECT Designacao FROM tb08CategoriaKilapiConcebido WHERE CodigoCategoria = ?"
        comand.CommandText = Sql
        comand.CommandType = CommandType.Text
        comand.Parameters.AddWithValue("@CodigoCategoria", If(Codigo50, ""))
        comand.Connection = conect

        Dim RetValue As String = Nothing
        Try
            Dim reader As OleDb.OleDbDataReader = comand.ExecuteReader
            ' Only the first matching row is read. If nothing matches, GetString throws, and the
            ' Finally block closes the connection before the exception propagates.
            reader.Read()
            RetValue = reader.GetString(0)
        Finally
            conect.Close()
        End Try
        Return RetValue
    End Function

    Public Function BUSCAR_CODIGO_POR_NOME(ByVal Nome50 As String) As String
        Dim conect As New OleDb.OleDbConnection
        Dim comand As New OleDb.OleDbCommand
        Dim Sql As String
        conect.ConnectionString = Me.String_de_conexao_local80
        conect.Open()


        ' Matching is by Designacao, so when several rows share a name, the code of whichever row
        ' the provider returns first is used.
        Sql = "SELECT CodigoCategoria FROM tb08CategoriaKilapiConcebido WHERE Designacao = ?"
        comand.CommandText = Sql
        comand.CommandType = CommandType.Text
        comand.Parameters.AddWithValue("@Designacao", If(Nome50, ""))
        comand.Connection = conect

        Dim RetValue As String = Nothing
        Try
            Dim reader As OleDb.OleDbDataReader = comand.ExecuteReader
            reader.Read()
            RetValue = reader.GetString(0)
        Finally
            conect.Close()
        End Try
        Return RetValue
    End Function
End Class
