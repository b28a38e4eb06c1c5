''' <summary>
''' Updates groups of columns of one employee row in tb02Funcionarios, found by CodigoFuncionario,
''' using the connection string given to the constructor. Each update method opens its own
''' connection inside a Using block, builds an UPDATE with positional ? placeholders, binds values
''' in the order the placeholders appear, and returns True only when exactly one row changed. Null
''' string arguments are bound as empty strings, so Nothing clears a column to "" rather than
''' storing NULL. The methods share only the connection string and need no particular call order.
''' </summary>
Public Class Funcionario0
    Private Property String_de_conexao_local80 As String 'string de conexao bd local

    Public Sub New(ByVal String_de_conexao_local50 As String) 'construtor
        String_de_conexao_local80 = String_de_conexao_local50

    End Sub
    Public Shared Function ADICIONAR_RESUMIDO_PARA_WIZARD() As String
        Dim RESULTADO_DO_PROCESSAMENTO As String
        Return RESULTADO_DO_PROCESSAMENTO
    End Function


    ''' <summary>
    ''' Sets Nome, NomePai, NomeMae and Genero on the row whose CodigoFuncionario matches; an
    ''' unknown code (zero rows) and a code matching several rows both give False.
    ''' </summary>
    Public Function ACTUALIZA_Nome_Pai_Mae_e_Genero(CodigoFuncionario50 As String, Nome50 As String, Pai50 As String, Mae50 As String, Genero50 As String) As Boolean 'altera o estado da informacao
        Using objecto_de_conexao_local70 As New OleDb.OleDbConnection()
        Dim objecto_de_comando_local70 As New OleDb.OleDbCommand

        objecto_de_conexao_local70.ConnectionString = String_de_conexao_local80 'aponta para a base de dados local
        objecto_de_conexao_local70.Open() 'vai aberta a conexao

        Dim str_colunas As String
        Dim str_colunas_para_set As String

        str_colunas = "Nome = ?, NomePai = ?, NomeMae = ?, Genero = ?"
        str_colunas_para_set = "CodigoFuncionario=?"

        Dim string_query_local70 As String

        string_query_local70 = "UPDATE tb02Funcionarios SET " + str_colunas + " WHERE " + str_colunas_para_set + ""

        objecto_de_comando_local70.CommandText = string_query_local70
        objecto_de_comando_local70.CommandType = CommandType.Text
        objecto_de_comando_local70.Connection = objecto_de_conexao_local70
        ' OleDb placeholders are positional, so the "?" names are ignored and these values must be
        ' added in the same order as Nome, NomePai, NomeMae, Genero in the SET list, with the code
        ' for the WHERE clause last.
        objecto_de_comando_local70.Parameters.AddWithValue("?", If(Nome50, ""))
        objecto_de_comando_local70.Parameters.AddWithValue("?", If(Pai50, ""))
        objecto_de_comando_local70.Parameters.AddWithValue("?", If(Mae50, ""))
        objecto_de_comando_local70.Parameters.AddWithValue("?", If(Genero50, ""))
        objecto_de_comando_local70.Parameters.AddWithValue("?", If(CodigoFuncionario50, ""))
        Dim objecto_data_reader_local70 As OleDb.OleDbDataReader
        ' ExecuteReader runs the UPDATE here only so that RecordsAffected can be read from the
        ' returned reader; no rows are read from it.
        objecto_data_reader_local70 = objecto_de_comando_local70.ExecuteReader()

        Dim numero_de_registos_afectados_local80 As Integer

        numero_de_registos_afectados_local80 = objecto_data_reader_local70.RecordsAffected

        ' Close runs before returning on success, and the Using block also disposes the connection
        ' if any earlier step throws.
        objecto_de_conexao_local70.Close() 'vai fechada a conexao

        ' For example a code matching one row gives 1 = 1, True; a code matching none gives 0 = 1,
        ' False.
        Return numero_de_registos_afectados_local80 = 1
        End Using
    End Function
    ''' <summary>
    ''' Same pattern for EstadoCivil, DataNascimento, Naturalidade, Nacionalidade, Municipio,
    ''' Provincia and Morada: eight placeholders, seven in SET plus the code in WHERE.
    ''' </summary>
    Public Function ACTUALIZA_Estado_Civil_data_e_Geografia(CodigoFuncionario50 As String, Estado_Civil50 As String, Data_Nasc50 As Date, Naturalidade50 As String, Nacionalidade50 As String, Municipio50 As String, Provincia50 As String, Morada50 As String) As Boolean 'altera o estado da informacao
        Using objecto_de_conexao_local70 As New OleDb.OleDbConnection()
        Dim objecto_de_comando_local70 As New OleDb.OleDbCommand

        objecto_de_conexao_local70.ConnectionString = String_de_conexao_local80 'aponta para a base de dados local
        objecto_de_conexao_local70.Open() 'vai aberta a conexao

        Dim str_colunas_primeira_parte As String
        Dim str_colunas_segunda_parte As String
        Dim str_colunas_terceira_parte As String
        Dim str_colunas_para_set As String

        ' The first two parts end with a comma because the three parts are joined with no
        ' separator; dropping a trailing comma would run two assignments together into invalid
        ' SQL.
        str_colunas_primeira_parte = "EstadoCivil = ?, DataNascimento = ?,"
        str_colunas_segunda_parte = "Naturalidade = ?, Nacionalidade = ?,"
        str_colunas_terceira_parte = "Municipio = ?, Provincia = ?, Morada = ?"
        str_colunas_para_set = "CodigoFuncionario=?"

        Dim str_todas_as_colunas_local70 As String
        str_todas_as_colunas_local70 = str_colunas_primeira_parte + str_colunas_segunda_parte + str_colunas_terceira_parte

        Dim string_query_local70 As String

        string_query_local70 = "UPDATE tb02Funcionarios SET " + str_todas_as_colunas_local70 + " WHERE " + str_colunas_para_set + ""

        objecto_de_comando_local70.CommandText = string_query_local70
        objecto_de_comando_local70.CommandType = CommandType.Text
        objecto_de_comando_local70.Connection = objecto_de_conexao_local70
        objecto_de_comando_local70.Parameters.AddWithValue("?", If(Estado_Civil50, ""))
        ' The date is bound as a Date value, so the stored value does not depend on the
        ' machine's regional settings.
        objecto_de_comando_local70.Parameters.Add("?", OleDb.OleDbType.Date).Value = Data_Nasc50
        objecto_de_comando_local70.Parameters.AddWithValue("?", If(Naturalidade50, ""))
        objecto_de_comando_local70.Parameters.AddWithValue("?", If(Nacionalidade50, ""))
        objecto_de_comando_local70.Parameters.AddWithValue("?", If(Municipio50, ""))
        objecto_de_comando_local70.Parameters.AddWithValue("?", If(Provincia50, ""))
        objecto_de_comando_local70.Parameters.AddWithValue("?", If(Morada50, ""))
        ' The employee code is bound last because its placeholder is the last one in the
        ' statement.
        objecto_de_comando_local70.Parameters.AddWithValue("?", If(CodigoFuncionario50, ""))
        Dim objecto_data_reader_local70 As OleDb.OleDbDataReader
        objecto_data_reader_local70 = objecto_de_comando_local70.ExecuteReader()

        Dim numero_de_registos_afectados_local80 As Integer

        numero_de_registos_afectados_local80 = objecto_data_reader_local70.RecordsAffected

        objecto_de_conexao_local70.Close() 'vai fechada a conexao

        Return numero_de_registos_afectados_local80 = 1
        End Using
    End Function
    ''' <summary>
    ''' Updates training, category and function columns; unlike the other methods, Escalao is
    ''' written as a literal number in the SQL text rather than bound as a parameter.
    ''' </summary>
    Public Function ACTUALIZA_Formacao_e_Categoria(CodigoFuncionario50 As String, Area_Formacao50 As String, Nivel_Academico50 As String, Id_Categoria50 As String, Id_Funcao50 As String, Escalao50 As Integer) As Boolean 'altera o estado da informacao
        Using objecto_de_conexao_local70 As New OleDb.OleDbConnection()
        Dim objecto_de_comando_local70 As New OleDb.OleDbCommand

        objecto_de_conexao_local70.ConnectionString = String_de_conexao_local80 'aponta para a base de dados local
        objecto_de_conexao_local70.Open() 'vai aberta a conexao

        Dim str_colunas_primeira_parte As String
        Dim str_colunas_segunda_parte As String
        Dim str_colunas_terceira_parte As String
        Dim str_colunas_para_set As String

        str_colunas_primeira_parte = "AreaFormacao = ?, NivelAcademico = ?,"
        str_colunas_segunda_parte = "CodigoCategoriaFuncionario = ?, CodigoFuncaoFuncionario = ?,"
        ' Escalao50 is an Integer, so concatenation inserts its decimal text, e.g. 3 gives
        ' "Escalao = 3"; it has no placeholder and so no entry in the Parameters list.
        str_colunas_terceira_parte = "Escalao = " & Escalao50 & ""
        str_colunas_para_set = "CodigoFuncionario=?"

        Dim str_todas_as_colunas_local70 As String
        str_todas_as_colunas_local70 = str_colunas_primeira_parte + str_colunas_segunda_parte + str_colunas_terceira_parte

        Dim string_query_local70 As String

        string_query_local70 = "UPDATE tb02Funcionarios SET " + str_todas_as_colunas_local70 + " WHERE " + str_colunas_para_set + ""

        objecto_de_comando_local70.CommandText = string_query_local70
        objecto_de_comando_local70.CommandType = CommandType.Text
        objecto_de_comando_local70.Connection = objecto_de_conexao_local70
        ' Four values for the SET placeholders plus one for WHERE make five, matching the five ?
        ' marks since Escalao has none.
        objecto_de_comando_local70.Parameters.AddWithValue("?", If(Area_Formacao50, ""))
        objecto_de_comando_local70.Parameters.AddWithValue("?", If(Nivel_Academico50, ""))
        objecto_de_comando_local70.Parameters.AddWithValue("?", If(Id_Categoria50, ""))
        objecto_de_comando_local70.Parameters.AddWithValue("?", If(Id_Funcao50, ""))
        objecto_de_comando_local70.Parameters.AddWithValue("?", If(CodigoFuncionario50, ""))
        Dim objecto_data_reader_local70 As OleDb.OleDbDataReader
        objecto_data_reader_local70 = objecto_de_comando_local70.ExecuteReader()

        Dim numero_de_registos_afectados_local80 As Integer

        numero_de_registos_afectados_local80 = objecto_data_reader_local70.RecordsAffected

        objecto_de_conexao_local70.Close() 'vai fechada a conexao

        Return numero_de_registos_afectados_local80 = 1
        End Using
    End Function
    ''' <summary>
    ''' Updates Bi, DataBi and LocalBi with the same exactly-one-row rule for success; the code is
    ''' the fourth and last parameter.
    ''' </summary>
    Public Function ACTUALIZA_BI(CodigoFuncionario50 As String, Bi50 As String, Data_Bi50 As Date, Local_Bi50 As String) As Boolean 'altera o estado da informacao
        Using objecto_de_conexao_local70 As New OleDb.OleDbConnection()
        Dim objecto_de_comando_local70 As New OleDb.OleDbCommand

        objecto_de_conexao_local70.ConnectionString = String_de_conexao_local80 'aponta para a base de dados local
        objecto_de_conexao_local70.Open() 'vai aberta a conexao

        Dim str_colunas As String
        Dim str_colunas_para_set As String

        str_colunas = "Bi = ?, DataBi = ?, LocalBi = ?"
        str_colunas_para_set = "CodigoFuncionario=?"

        Dim string_query_local70 As String

        string_query_local70 = "UPDATE tb02Funcionarios SET " + str_colunas + " WHERE " + str_colunas_para_set + ""

        objecto_de_comando_local70.CommandText = string_query_local70
        objecto_de_comando_local70.CommandType = CommandType.Text
        objecto_de_comando_local70.Connection = objecto_de_conexao_local70
        objecto_de_comando_local70.Parameters.AddWithValue("?", If(Bi50, ""))
        ' Same Date binding as in ACTUALIZA_Estado_Civil_data_e_Geografia.
        objecto_de_comando_local70.Parameters.Add("?", OleDb.OleDbType.Date).Value = Data_Bi50
        objecto_de_comando_local70.Parameters.AddWithValue("?", If(Local_Bi50, ""))
        objecto_de_comando_local70.Parameters.AddWithValue("?", If(CodigoFuncionario50, ""))
        Dim objecto_data_reader_local70 As OleDb.OleDbDataReader
        objecto_data_reader_local70 = objecto_de_comando_local70.ExecuteReader()

        Dim numero_de_registos_afectados_local80 As Integer

        numero_de_registos_afectados_local80 = objecto_data_reader_local70.RecordsAffected

        objecto_de_conexao_local70.Close() 'vai fechada a conexao

        Return numero_de_registos_afectados_local80 = 1
        End Using
    End Function
    ''' <summary>
    ''' Updates only Telefone and Email; three placeholders, with the code again bound last.
    ''' </summary>
    Public Function ACTUALIZA_CONTACTO_E_OUTROS_DADOS(CodigoFuncionario50 As String, Telefone50 As String, Email50 As String) As Boolean 'altera o estado da informacao
        Using objecto_de_conexao_local70 As New OleDb.OleDbConnection()
        Dim objecto_de_comando_local70 As New OleDb.OleDbCommand

        objecto_de_conexao_local70.ConnectionString = String_de_conexao_local80 'aponta para a base de dados local
        objecto_de_conexao_local70.Open() 'vai aberta a conexao

        Dim str_colunas As String
        Dim str_colunas_para_set As String

        str_colunas = "Telefone = ?, Email = ?"
        str_colunas_para_set = "CodigoFuncionario=?"

        Dim string_query_local70 As String

        string_query_local70 = "UPDATE tb02Funcionarios SET " + str_colunas + " WHERE " + str_colunas_para_set + ""

        objecto_de_comando_local70.CommandText = string_query_local70
        objecto_de_comando_local70.CommandType = CommandType.Text
        objecto_de_comando_local70.Connection = objecto_de_conexao_local70
        objecto_de_comando_local70.Parameters.AddWithValue("?", If(Telefone50, ""))
        objecto_de_comando_local70.Parameters.AddWithValue("?", If(Email50, ""))
        objecto_de_comando_local70.Parameters.AddWithValue("?", If(CodigoFuncionario50, ""))
        Dim objecto_data_reader_local70 As OleDb.OleDbDataReader
        objecto_data_reader_local70 = objecto_de_comando_local70.ExecuteReader()

        Dim numero_de_registos_afectados_local80 As Integer

        numero_de_registos_afectados_local80 = objecto_data_reader_local70.RecordsAffected

        objecto_de_conexao_local70.Close() 'vai fechada a conexao

        Return numero_de_registos_afectados_local80 = 1
        End Using
    End Function

End Class
