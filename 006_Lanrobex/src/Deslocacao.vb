' Reads, adds, updates, deletes and totals travel records in the tb02Deslocacoes table over OLE
' DB. Each method opens its own connection from the string given to the constructor and closes it
' before returning. A Deslocacao instance is both a data row and the object that runs the queries,
' and every instance a query builds carries the same connection string. Listing an employee's
' records first fetches only the codes, then calls BUSCAR_UMA_DESLOCACAO once per code, which also
' asks CategoriaDeslocacao for the category name. Filter values go through positional ?
' parameters, while numbers and dates are joined into the SQL text.
Imports Torvalor
Imports System.Data
Imports System.Data.OleDb
Imports System.Windows.Forms
Public Class Deslocacao
    Public Property Codigo_Deslocacao As String
    Public Property Data_Trabalho As Date
    Public Property Data_Registo As Date
    Public Property Quantidade As Integer
    Public Property Designacao As String
    Public Property Comentario As String
    Public Property NomeCategoria As String
    Public Property Codigo_Funcionario As String
    ''' <summary>
    ''' Filled from the UsuarioMesmo column (index 8), not from Username.
    ''' </summary>
    Public Property Username2 As String
    ''' <summary>
    ''' Category code kept so BUSCAR_UMA_DESLOCACAO can look up NomeCategoria with it.
    ''' </summary>
    Public Property CodigoCAT As String

    ''' <summary>
    ''' Connection string used by every method and passed on to each Deslocacao and
    ''' CategoriaDeslocacao this class creates.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Returns one record by employee code and record code, with the category name resolved by a
    ''' second lookup.
    ''' </summary>
    Function BUSCAR_UMA_DESLOCACAO(ByVal CodigoFuncionario50 As String, Codigo_Deslocacao50 As String) As Deslocacao
        Dim ODeslocacao As Deslocacao
        Dim Condicao1, Campos1, Campos2, Campos3 As String
        Dim Qexpressao, Qfields As String

        Dim OleDbConnection1 As New OleDbConnection
        Dim OleDbCommand1 As New OleDbCommand
        OleDbConnection1.ConnectionString = String_de_conexao_local80
        OleDbConnection1.Open()
        Try

        Dim ODcategoriaDeslocacao As CategoriaDeslocacao

        Condicao1 = "CodigoFuncionario = ? and CodigoDeslocacao = ?"
        ' Campos1 ends with a comma, so joining it directly to Campos2 gives one column list. The
        ' reader indices 0 to 8 used below follow this exact order.
        Campos1 = "CodigoFuncionario, CodigoDeslocacao, DataTrabalho, DataRegisto, Comentario,"
        Campos2 = "Username, Quantidade, CodigoCategoriaDeslocacao, UsuarioMesmo"
        Campos3 = Campos1 & Campos2
        Qfields = "SELECT " & Campos3 & " FROM tb02Deslocacoes WHERE " & Condicao1 & ""
        OleDbCommand1.CommandText = Qfields
        OleDbCommand1.CommandType = CommandType.Text
        OleDbCommand1.Connection = OleDbConnection1
        ' OLE DB binds ? markers by position and ignores the parameter names, so these two calls
        ' must stay in the order of Condicao1. A null argument is sent as an empty string.
        OleDbCommand1.Parameters.AddWithValue("@CodigoFuncionario", If(CodigoFuncionario50, ""))
        OleDbCommand1.Parameters.AddWithValue("@CodigoDeslocacao", If(Codigo_Deslocacao50, ""))


        Dim OleDbDataReader1 As OleDbDataReader = OleDbCommand1.ExecuteReader()

        Dim usermesmo As String

        ' Only the first matching row is read, and its value is not checked. The caller must pass
        ' a pair that exists, because the Item reads below need a current row.
        OleDbDataReader1.Read()

        ODeslocacao = New Deslocacao(String_de_conexao_local80)
        ODeslocacao.Codigo_Funcionario = OleDbDataReader1.Item(0)
        ODeslocacao.Codigo_Deslocacao = OleDbDataReader1.Item(1)
        ODeslocacao.Data_Trabalho = OleDbDataReader1.Item(2)
        ODeslocacao.Data_Registo = OleDbDataReader1.Item(3)
        ODeslocacao.Comentario = OleDbDataReader1.Item(4)
        ' Index 5 is the Username column. It goes only to this local; Username2 takes UsuarioMesmo
        ' from index 8.
        usermesmo = OleDbDataReader1.Item(5)
        ODeslocacao.Quantidade = OleDbDataReader1.Item(6)
        ODeslocacao.CodigoCAT = OleDbDataReader1.Item(7)
        ODeslocacao.Username2 = OleDbDataReader1.Item(8)

        ODcategoriaDeslocacao = New CategoriaDeslocacao(String_de_conexao_local80)
        ' Runs a further query with the same connection string to turn the category code into its
        ' name.
        ODeslocacao.NomeCategoria = ODcategoriaDeslocacao.BUSCAR_NOME_DE_CATEGORIA(ODeslocacao.CodigoCAT)


        Finally
            ' The Finally closes the connection even when a read or the category lookup throws. In
            ' that case the exception propagates and nothing is returned.
            OleDbConnection1.Close()
        End Try
        Return ODeslocacao
    End Function

    Function LISTAR_DESLOCACOES_DE_UM_FUNCIONARIO(ByVal CodigoFuncionario50 As String) As List(Of Deslocacao)
        Dim ListaDeslocacaos As New List(Of Deslocacao)
        Dim Qexpressao, Qfields As String
        Dim Condicao1 As String


        Dim OleDbConnection1 As New OleDbConnection
        Dim OleDbCommand1 As New OleDbCommand
        OleDbConnection1.ConnectionString = String_de_conexao_local80
        OleDbConnection1.Open()


        ' The employee code is the only filter, so every record of that employee is listed.
        Condicao1 = "CodigoFuncionario = ?"
        Qfields = "SELECT CodigoDeslocacao FROM tb02Deslocacoes WHERE " & Condicao1 & ""
        OleDbCommand1.CommandText = Qfields
        OleDbCommand1.CommandType = CommandType.Text
        OleDbCommand1.Connection = OleDbConnection1
        OleDbCommand1.Parameters.AddWithValue("@CodigoFuncionario", If(CodigoFuncionario50, ""))

        Dim OleDbDataReader1 As OleDbDataReader = OleDbCommand1.ExecuteReader()

        Dim conta As Integer = 0
        Dim ODeslocacao As Deslocacao
        Dim Codigo_Deslocacao40 As String
        ' Each row costs one call to BUSCAR_UMA_DESLOCACAO. That call opens its own connection and
        ' runs its own category query while this reader stays open. No rows gives an empty list.
        While OleDbDataReader1.Read()
            ' GetString expects CodigoDeslocacao to be a text column.
            Codigo_Deslocacao40 = OleDbDataReader1.GetString(0)

            ODeslocacao = New Deslocacao(String_de_conexao_local80)
            ODeslocacao = BUSCAR_UMA_DESLOCACAO(CodigoFuncionario50, Codigo_Deslocacao40)

            ListaDeslocacaos.Add(ODeslocacao)

        End While

        OleDbConnection1.Close()

        Return ListaDeslocacaos

    End Function

    Sub ADICIONAR_DESLOCACAO(ByVal CodigoFuncionario50 As String, Data_Trabalho50 As Date, Data_Registo50 As Date, Comentario50 As String, Username50 As String, UsuarioMesmo50 As String, Quantidade50 As Integer, Codigo_Categoria_Deslocacao50 As String)
        Dim Codigo_Deslocacao32 As Integer
        Dim Codigo_Deslocacao34 As String
        ' Gets the next number for the Numeracao column of tb02Deslocacoes. The record code is
        ' built from this number.
        Codigo_Deslocacao32 = Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb02Deslocacoes", "Numeracao")
        ' The record code is the literal prefix followed by the number. For example, 42 gives
        ' Numeracao 42 and CodigoDeslocacao "Hex042".
        Codigo_Deslocacao34 = "Hex0" & Codigo_Deslocacao32

        Dim Qexpressao, Qfields As String
        Dim OleDbConnection1 As New OleDbConnection
        Dim OleDbCommand1 As New OleDbCommand
        OleDbConnection1.ConnectionString = String_de_conexao_local80
        OleDbConnection1.Open()

        Dim Campos1, Campos2, Campos As String
        Campos1 = "Numeracao, CodigoFuncionario, CodigoDeslocacao, DataTrabalho, DataRegisto, Comentario, Username, Quantidade, CodigoCategoriaDeslocacao, UsuarioMesmo"
        ' The number, both dates and Quantidade are written straight into the SQL. The dates are
        ' quoted in the default Date-to-string format. The six ? markers are filled below in
        ' column order.
        Campos2 = "" & Codigo_Deslocacao32 & ", ?, ?, '" & Data_Trabalho50 & "', '" & Data_Registo50 & "', ?, ?,  " & Quantidade50 & ", ?, ?"
        Campos = Campos2
        Campos2 = "" & Campos & ""
        Qfields = "INSERT INTO tb02Deslocacoes (" & Campos1 & ") VALUES (" & Campos2 & ")"
        OleDbCommand1.CommandText = Qfields
        OleDbCommand1.CommandType = CommandType.Text
        OleDbCommand1.Connection = OleDbConnection1
        ' The parameter order must match the ? markers in Campos2: employee, code, comment,
        ' username, category, UsuarioMesmo.
        OleDbCommand1.Parameters.AddWithValue("@CodigoFuncionario", If(CodigoFuncionario50, ""))
        OleDbCommand1.Parameters.AddWithValue("@CodigoDeslocacao", If(Codigo_Deslocacao34, ""))
        OleDbCommand1.Parameters.AddWithValue("@Comentario", If(Comentario50, ""))
        OleDbCommand1.Parameters.AddWithValue("@Username", If(Username50, ""))
        OleDbCommand1.Parameters.AddWithValue("@CodigoCategoriaDeslocacao", If(Codigo_Categoria_Deslocacao50, ""))
        OleDbCommand1.Parameters.AddWithValue("@UsuarioMesmo", If(UsuarioMesmo50, ""))

        ' ExecuteReader runs the INSERT. The success message appears only if no exception was
        ' thrown.
        Dim OleDbDataReader1 As OleDbDataReader = OleDbCommand1.ExecuteReader()
        MessageBox.Show("adicionado com sucesso!")
        OleDbConnection1.Close()

    End Sub

    Sub ACTUALIZAR(ByVal Codigo_Deslocacao50 As String, Quantidade50 As Integer)
        Dim Qexpressao, Qfields As String
        Dim OleDbConnection1 As New OleDbConnection
        Dim OleDbCommand1 As New OleDbCommand
        OleDbConnection1.ConnectionString = String_de_conexao_local80
        OleDbConnection1.Open()


        ' Every row with this CodigoDeslocacao gets the new Quantidade, whatever the employee. For
        ' example, 3 gives "SET Quantidade = 3".
        Qfields = "UPDATE tb02Deslocacoes SET Quantidade = " & Quantidade50 & " WHERE CodigoDeslocacao = ?"
        OleDbCommand1.CommandText = Qfields
        OleDbCommand1.CommandType = CommandType.Text
        OleDbCommand1.Connection = OleDbConnection1
        OleDbCommand1.Parameters.AddWithValue("@CodigoDeslocacao", If(Codigo_Deslocacao50, ""))

        Dim OleDbDataReader1 As OleDbDataReader = OleDbCommand1.ExecuteReader()
        MessageBox.Show("Dados actualizados com sucesso!")
        OleDbConnection1.Close()

    End Sub

    ''' <summary>
    ''' Deletes the travel record that matches both the employee code and the record code given as
    ''' Codigo_Hora_Extra50.
    ''' </summary>
    Sub ELIMINAR_HORA_EXTRA_POR_CODIGO(ByVal CodigoFuncionario50 As String, Codigo_Hora_Extra50 As String)
        Dim Qexpressao, Qfields As String
        Dim Condicao1 As String
        Dim OleDbConnection1 As New OleDbConnection
        Dim OleDbCommand1 As New OleDbCommand
        OleDbConnection1.ConnectionString = String_de_conexao_local80
        OleDbConnection1.Open()

        Condicao1 = "CodigoFuncionario = ? AND CodigoDeslocacao = ?"
        Qexpressao = "DELETE FROM tb02Deslocacoes WHERE " & Condicao1 & ""
        Qfields = "" & Qexpressao & ""
        OleDbCommand1.CommandText = Qfields
        OleDbCommand1.CommandType = CommandType.Text
        OleDbCommand1.Connection = OleDbConnection1
        OleDbCommand1.Parameters.AddWithValue("@CodigoFuncionario", If(CodigoFuncionario50, ""))
        OleDbCommand1.Parameters.AddWithValue("@CodigoDeslocacao", If(Codigo_Hora_Extra50, ""))


        Dim OleDbDataReader1 As OleDbDataReader = OleDbCommand1.ExecuteReader()

        Dim nregistos_excluidos As Integer
        ' RecordsAffected holds the number of deleted rows once the DELETE has run through
        ' ExecuteReader.
        nregistos_excluidos = OleDbDataReader1.RecordsAffected


        ' Only exactly one deleted row counts as success. Zero rows, or several rows sharing both
        ' codes, show the failure message, although several rows are deleted in that case.
        If nregistos_excluidos = 1 Then
            MessageBox.Show("Subssídio excluído!")
        Else
            MessageBox.Show("Falha ao excluir!")
        End If
        OleDbConnection1.Close()
    End Sub

    ''' <summary>
    ''' Adds up the Quantidade of one employee's records whose DataTrabalho falls in the given month
    ''' and year.
    ''' </summary>
    Function CONTA_DESLOCACOES_DE_UM_MES(ByVal Codigo_Funcionario50 As String, MesNumerico50 As Integer, Ano50 As Integer) As Integer
        Dim Condicao1, Criterio1, Criterio2, CondicaoComposta1 As String
        Dim Qexpressao, Qfields As String


        Dim OleDbConnection1 As New OleDbConnection
        Dim OleDbCommand1 As New OleDbCommand
        OleDbConnection1.ConnectionString = String_de_conexao_local80
        OleDbConnection1.Open()

        Condicao1 = "CodigoFuncionario = ?"
        ' The month and year are written into the SQL as numbers. Only the employee code is a
        ' parameter.
        Criterio1 = " AND month(DataTrabalho) = " & MesNumerico50 & " and year(DataTrabalho) = " & Ano50 & ""
        Criterio2 = ""
        CondicaoComposta1 = Condicao1 & Criterio1 & Criterio2
        Qfields = "SELECT Quantidade FROM tb02Deslocacoes WHERE " & CondicaoComposta1 & ""
        OleDbCommand1.CommandText = Qfields
        OleDbCommand1.CommandType = CommandType.Text
        OleDbCommand1.Connection = OleDbConnection1
        OleDbCommand1.Parameters.AddWithValue("@CodigoFuncionario", If(Codigo_Funcionario50, ""))


        Dim OleDbDataReader1 As OleDbDataReader = OleDbCommand1.ExecuteReader()


        Dim quantidade_de_deslocacoes As Integer
        Dim deslocacao2 As Integer = 0

        While OleDbDataReader1.Read()

            quantidade_de_deslocacoes = OleDbDataReader1.GetInt32(0)

            ' Running total. For example, rows with Quantidade 2 and 1 in month 3 return 3, and no
            ' matching rows return 0.
            deslocacao2 = deslocacao2 + quantidade_de_deslocacoes

        End While


        OleDbConnection1.Close()
        Return deslocacao2

    End Function
End Class
