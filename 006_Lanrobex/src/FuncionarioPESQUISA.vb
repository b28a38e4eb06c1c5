''' <summary>
''' Lists employees as rows for a search view, either all of tb02Funcionarios or only those where
''' one named column equals a given value. Both list methods run the same six-column SELECT, number
''' rows from 1 in reader order and map columns by ordinal onto the display properties, so the
''' SELECT order and the ordinals must change together. For the filtered search the column name goes
''' through Delimitar_Nome_De_Coluna before entering the SQL text, while the value is bound as a
''' parameter. Each call opens and closes its own connection.
''' </summary>
Public Class FuncionarioPESQUISA
    ''' <summary>
    ''' Row number kept as text; the Integer counter is converted to String when assigned.
    ''' </summary>
    Public Property Nº As String
    Public Property ID As String
    Public Property NOME_COMPLETO As String
    Public Property GÊNERO As String
    Public Property MORADA As String
    Public Property CATEGORIA As String
    Public Property FUNÇÃO As String

    Private Property String_de_conexao_local80 As String 'string de conexao bd local

    Public Sub New(ByVal String_de_conexao_local50 As String) 'construtor
        String_de_conexao_local80 = String_de_conexao_local50

    End Sub

    Public Function LISTAR_FUNCIONARIOS() As List(Of FuncionarioPESQUISA) 'selecção de informacao
        Dim objecto_de_conexao_local70 As New OleDb.OleDbConnection()
        Dim objecto_de_comando_local70 As New OleDb.OleDbCommand

        objecto_de_conexao_local70.ConnectionString = String_de_conexao_local80 'aponta para a base de dados local
        objecto_de_conexao_local70.Open()
        Try

        Dim str_query_local70 As String
        ' Category and function come back as their stored codes, CodigoCategoriaFuncionario and
        ' CodigoFuncaoFuncionario, not as descriptions.
        str_query_local70 = "SELECT CodigoFuncionario, Nome, Genero, CodigoCategoriaFuncionario, CodigoFuncaoFuncionario, Morada FROM tb02Funcionarios"

        objecto_de_comando_local70.CommandText = str_query_local70
        objecto_de_comando_local70.CommandType = CommandType.Text
        objecto_de_comando_local70.Connection = objecto_de_conexao_local70
        Dim objecto_data_reader_local70 As OleDb.OleDbDataReader
        objecto_data_reader_local70 = objecto_de_comando_local70.ExecuteReader()

        Dim lista_de_FuncionarioPESQUISAS_local80 As New List(Of FuncionarioPESQUISA)
        Dim contador_numero_de_FuncionarioPESQUISAS As Integer = 0

        While objecto_data_reader_local70.Read()


            Dim FuncionarioPESQUISA_de_retorno As New FuncionarioPESQUISA(String_de_conexao_local80)

            contador_numero_de_FuncionarioPESQUISAS += 1

            FuncionarioPESQUISA_de_retorno.Nº = contador_numero_de_FuncionarioPESQUISAS

            FuncionarioPESQUISA_de_retorno.ID = objecto_data_reader_local70.GetString(0)
            FuncionarioPESQUISA_de_retorno.NOME_COMPLETO = objecto_data_reader_local70.GetString(1)
            ' Ordinals follow the SELECT list, not the order of assignment: 4 is
            ' CodigoFuncaoFuncionario, 3 CodigoCategoriaFuncionario, 5 Morada, 2 Genero.
            FuncionarioPESQUISA_de_retorno.FUNÇÃO = objecto_data_reader_local70.GetString(4)
            FuncionarioPESQUISA_de_retorno.CATEGORIA = objecto_data_reader_local70.GetString(3)
            FuncionarioPESQUISA_de_retorno.MORADA = objecto_data_reader_local70.GetString(5)
            FuncionarioPESQUISA_de_retorno.GÊNERO = objecto_data_reader_local70.GetString(2)

            lista_de_FuncionarioPESQUISAS_local80.Add(FuncionarioPESQUISA_de_retorno)
        End While

        Return lista_de_FuncionarioPESQUISAS_local80
        Finally
            ' Closes the connection and disposes the command on both normal return and exception.
            objecto_de_conexao_local70.Close()
            objecto_de_comando_local70.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Example: ("Genero", "M") builds WHERE [Genero] = ? with "M" bound; a null value is bound as
    ''' an empty string. An invalid column name throws ArgumentException inside the Try, so the
    ''' Finally still closes the connection.
    ''' </summary>
    Public Function LISTAR_FUNCIONARIOS_por_X(Nome_Atributo50 As String, Valor_Atributo50 As String) As List(Of FuncionarioPESQUISA) 'selecção de informacao
        Dim objecto_de_conexao_local70 As New OleDb.OleDbConnection()
        Dim objecto_de_comando_local70 As New OleDb.OleDbCommand

        objecto_de_conexao_local70.ConnectionString = String_de_conexao_local80 'aponta para a base de dados local
        objecto_de_conexao_local70.Open()
        Try

        Dim str_query_local70 As String
        Dim str_Condicao_local50 As String

        ' A column name cannot be a parameter, so it enters the text only after being wrapped in
        ' brackets by Delimitar_Nome_De_Coluna.
        str_Condicao_local50 = "" & Delimitar_Nome_De_Coluna(Nome_Atributo50) & " = ?"

        str_query_local70 = "SELECT CodigoFuncionario, Nome, Genero, CodigoCategoriaFuncionario, CodigoFuncaoFuncionario, Morada FROM tb02Funcionarios WHERE " + str_Condicao_local50 + ""

        objecto_de_comando_local70.CommandText = str_query_local70
        objecto_de_comando_local70.CommandType = CommandType.Text
        objecto_de_comando_local70.Connection = objecto_de_conexao_local70
        objecto_de_comando_local70.Parameters.AddWithValue("?", If(Valor_Atributo50, ""))
        Dim objecto_data_reader_local70 As OleDb.OleDbDataReader
        objecto_data_reader_local70 = objecto_de_comando_local70.ExecuteReader()

        Dim lista_de_FuncionarioPESQUISAS_local80 As New List(Of FuncionarioPESQUISA)
        Dim contador_numero_de_FuncionarioPESQUISAS As Integer = 0

        While objecto_data_reader_local70.Read()


            Dim FuncionarioPESQUISA_de_retorno As New FuncionarioPESQUISA(String_de_conexao_local80)

            contador_numero_de_FuncionarioPESQUISAS += 1

            FuncionarioPESQUISA_de_retorno.Nº = contador_numero_de_FuncionarioPESQUISAS

            FuncionarioPESQUISA_de_retorno.ID = objecto_data_reader_local70.GetString(0)
            FuncionarioPESQUISA_de_retorno.NOME_COMPLETO = objecto_data_reader_local70.GetString(1)
            FuncionarioPESQUISA_de_retorno.FUNÇÃO = objecto_data_reader_local70.GetString(4)
            FuncionarioPESQUISA_de_retorno.CATEGORIA = objecto_data_reader_local70.GetString(3)
            FuncionarioPESQUISA_de_retorno.MORADA = objecto_data_reader_local70.GetString(5)
            FuncionarioPESQUISA_de_retorno.GÊNERO = objecto_data_reader_local70.GetString(2)

            lista_de_FuncionarioPESQUISAS_local80.Add(FuncionarioPESQUISA_de_retorno)
        End While

        Return lista_de_FuncionarioPESQUISAS_local80
        Finally
            objecto_de_conexao_local70.Close()
            objecto_de_comando_local70.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Trims spaces, then all leading [ and trailing ] characters, rejects a name that is empty or
    ''' still holds [, ] or a null character, and returns it in square brackets. Example: " [Nome] "
    ''' becomes "Nome" and then "[Nome]"; "a]b" throws.
    ''' </summary>
    Private Shared Function Delimitar_Nome_De_Coluna(Nome_Coluna50 As String) As String
        Dim nome_local00 As String = If(Nome_Coluna50, "").Trim().TrimStart("["c).TrimEnd("]"c)
        If nome_local00.Length = 0 OrElse nome_local00.IndexOfAny(New Char() {"["c, "]"c, ChrW(0)}) >= 0 Then
            ' The argument name reported is the caller's, since this helper is reached from
            ' LISTAR_FUNCIONARIOS_por_X.
            Throw New ArgumentException("Nome de coluna invalido.", "Nome_Atributo50")
        End If
        Return "[" & nome_local00 & "]"
    End Function

End Class
