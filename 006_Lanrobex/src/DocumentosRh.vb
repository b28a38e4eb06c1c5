''' <summary>
''' Creates, reads, lists and deletes rows of tb02DocumentosRhEmitidos through OLE DB, with each
''' method opening its own connection from the string given to the constructor. Adding a record
''' takes a Numeracao value from Torvalor.Buscas, then a per-type, per-year order number one above
''' the current maximum, and stores a string form of that number as the document code. Loading one
''' record fills a new instance from the row, then resolves the employee name through Funcionario
''' and the type name through the class's own code-to-name mapping. The list methods first read
''' matching codes, then load each one through that single-record method. A shared method maps
''' display names back to type codes for callers.
''' </summary>
Public Class DocumentosRh
    Public Property Numero As Integer
    Public Property CodigoDocumento As String
    Public Property CodigoFUncionario As String
    Public Property NomeFuncionario As String
    Public Property NumeroOrdem As Integer
    Public Property NomeTipoDocumento As String
    Public Property CodigoTipoDocumento As String
    Public Property Efeito As String
    Public Property EfeitoFormatado As String
    Public Property AnoEconomico As Integer
    ''' <summary>
    ''' Connection string for every query in the class; it is also passed on to each DocumentosRh
    ''' and Funcionario created here.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Throws if no row matches, because column 0 is read after Read() regardless of its result;
    ''' the Finally still closes the reader and the connection before the exception reaches the
    ''' caller.
    ''' </summary>
    Function BUSCAR_UMA_FUNCAO_POR_CODIGO(ByVal CodigoDocumento50 As String) As DocumentosRh
        Dim CodFnc As New Funcionario(String_de_conexao_local80)

        Dim ConexaoAbs_80 As New OleDb.OleDbConnection
        Dim Comando_abs_80 As New OleDb.OleDbCommand

        ConexaoAbs_80.ConnectionString = String_de_conexao_local80
        ConexaoAbs_80.Open()

        ' The first part ends with a comma and no space, so the join gives
        ' "CodigoTipoDocumentoRH,Efeito", which is valid SQL. The reader indexes 0 to 5 below
        ' depend on this column order.
        Dim ColunasPrim_80 As String = "CodigoDocumentoRH, CodigoFuncionario, CodigoTipoDocumentoRH,"
        Dim ColunasSeg_80 As String = "Efeito, NumeroOrdem, AnoEconomico"
        Dim ColunasTodas_80 As String = ColunasPrim_80 & ColunasSeg_80

        Dim Condicao_80 As String = " WHERE CodigoDocumentoRH = ?" & ""

        Dim SQL_80 As String = "SELECT " & ColunasTodas_80 & " FROM tb02DocumentosRhEmitidos" & Condicao_80 & ""
        SQL_80 = SQL_80
        Comando_abs_80.CommandText = SQL_80
        Comando_abs_80.CommandType = CommandType.Text
        Comando_abs_80.Connection = ConexaoAbs_80
        ' OLE DB binds "?" placeholders by position, not by name. A Nothing code is sent as an
        ' empty string.
        Comando_abs_80.Parameters.AddWithValue("?", If(CodigoDocumento50, ""))

        Dim Leitor_abs_80 As OleDb.OleDbDataReader = Comando_abs_80.ExecuteReader

        Try
        Leitor_abs_80.Read()

        Dim EssaDoc_50 As New DocumentosRh(String_de_conexao_local80)
        ' Numero is always 0 on loaded records; the Numeracao column is not selected.
        EssaDoc_50.Numero = 0 'não se usa esta numeração!!!
        ' These assignments from reader objects compile only with Option Strict Off, and a DBNull
        ' in any of the six columns fails the implicit conversion.
        EssaDoc_50.CodigoDocumento = Leitor_abs_80(0)
        EssaDoc_50.CodigoFUncionario = Leitor_abs_80(1)
        EssaDoc_50.CodigoTipoDocumento = Leitor_abs_80(2)
        EssaDoc_50.Efeito = Leitor_abs_80(3)
        EssaDoc_50.NumeroOrdem = Leitor_abs_80(4)
        EssaDoc_50.AnoEconomico = Leitor_abs_80(5)



        ' The employee lookup opens a separate connection through Funcionario while this reader is
        ' still open.
        EssaDoc_50.NomeFuncionario = CodFnc.BUSCAR_NOME_DE_UM_FUNCIONARIO_por_codigo_funcionario(EssaDoc_50.CodigoFUncionario)
        ' The type name comes from the local mapping, e.g. "GM" gives "Guia de Marcha" and any
        ' unlisted code gives "Diversos".
        EssaDoc_50.NomeTipoDocumento = BUSCAR_NOME_POR_CODIGO(EssaDoc_50.CodigoTipoDocumento)

        ' No formatting is applied; the value is a straight copy of Efeito.
        EssaDoc_50.EfeitoFormatado = EssaDoc_50.Efeito


        Return EssaDoc_50
        Finally
            ' Finally also runs after the Return above, so cleanup happens on both success and
            ' error.
            Leitor_abs_80.Close()
            ConexaoAbs_80.Close()
        End Try

    End Function
    ''' <summary>
    ''' The steps must run in this order: Numeracao, then the order number, then its string form.
    ''' All three are computed before the INSERT. The declared Integer return converts the code
    ''' string back to a number, so a code such as "007" comes back as 7.
    ''' </summary>
    Function ADICIONAR_DOCUMENTO(ByVal CodFunc50 As String, ByVal CodigoTipoDocumento50 As String, ByVal Efeito50 As String) As Integer
        ' Gets the Numeracao value by passing the table and column names to the Torvalor helper.
        Dim NumeracaoAbsoulta_50 As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb02DocumentosRhEmitidos", "Numeracao")
        ' Gets an order number scoped to this type and the current year, e.g. if DS documents for
        ' the year reach NumeroOrdem 6, the new one gets 7. A new year starts again at 1 because
        ' the year is part of the filter.
        Dim CodigoDocumento_40 As Integer = BUSCAR_NOVo_nUMEO_DA_DECLARACAO(CodigoTipoDocumento50, Now.Year)
        ' The Torvalor.Numeros helper turns the order number into a string using a length of 3;
        ' that string is stored as CodigoDocumentoRH.
        Dim CodigoDocumentoAbsoluto50 As String = Torvalor.Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(CodigoDocumento_40, 3)

        Dim Connex_80 As New OleDb.OleDbConnection
        Dim Comand_80 As New OleDb.OleDbCommand

        Connex_80.ConnectionString = String_de_conexao_local80
        Connex_80.Open()

        Dim Colunas_80 As String = "Numeracao, CodigoDocumentoRH, CodigoFuncionario, CodigoTipoDocumentoRH, Efeito, NumeroOrdem, AnoEconomico, Excluido"
        Dim Valores_80 As String
        ' Numeracao and the code string are written into the SQL as unquoted literals. The three
        ' "?" placeholders take employee, type and effect, in the order of the AddWithValue calls
        ' below.
        Dim Valores_1_80 As String = "" & NumeracaoAbsoulta_50 & ", " & CodigoDocumentoAbsoluto50 & ", ?, " & "?, "
        ' NumeroOrdem receives the plain order number and AnoEconomico receives Now.Year, the same
        ' year used to compute the order number. Excluido is the literal False.
        Dim Valores_2_80 As String = "?, " & CodigoDocumento_40 & ", " & Now.Year & ", " & "False"
        Valores_80 = Valores_1_80 + Valores_2_80

        Dim SQL_80 As String = "INSERT INTO tb02DocumentosRhEmitidos (" & Colunas_80 & ") VALUES (" & Valores_80 & ")"
        Comand_80.CommandText = SQL_80
        Comand_80.CommandType = CommandType.Text
        Comand_80.Connection = Connex_80
        Comand_80.Parameters.AddWithValue("?", If(CodFunc50, ""))
        Comand_80.Parameters.AddWithValue("?", If(CodigoTipoDocumento50, ""))
        Comand_80.Parameters.AddWithValue("?", If(Efeito50, ""))

        ' ExecuteReader runs the INSERT; the returned reader is never read, and closing the
        ' connection ends it.
        Dim Leitor_80 As OleDb.OleDbDataReader = Comand_80.ExecuteReader
        Connex_80.Close()
        Return CodigoDocumentoAbsoluto50
    End Function
    ''' <summary>
    ''' Returns MAX(NumeroOrdem)+1 for the given type and year. With no matching rows, MAX yields
    ''' NULL, the conversion to String fails, and the Catch substitutes 0, so the first document of
    ''' a type in a year gets 1.
    ''' </summary>
    Public Function BUSCAR_NOVo_nUMEO_DA_DECLARACAO(ByVal IdTipoDoc50 As String, ByVal Ano50 As Integer) As Integer
        Dim ConexaoAbs_80 As New OleDb.OleDbConnection
        Dim ComandoAbs_80 As New OleDb.OleDbCommand

        ConexaoAbs_80.ConnectionString = String_de_conexao_local80
        ConexaoAbs_80.Open()

        ' The year is spliced in as an integer literal, while the type code is bound as a
        ' parameter.
        Dim Condicao_80 As String = " WHERE CodigoTipoDocumentoRH = ? and AnoEconomico = " & Ano50 & ""
        Dim SQL_80 As String = "SELECT " & "MAX(NumeroOrdem)" & " FROM tb02DocumentosRhEmitidos" & Condicao_80

        ComandoAbs_80.CommandText = SQL_80
        ComandoAbs_80.CommandType = CommandType.Text
        ComandoAbs_80.Connection = ConexaoAbs_80
        ComandoAbs_80.Parameters.AddWithValue("?", If(IdTipoDoc50, ""))

        Dim Leitor_abs_80 As OleDb.OleDbDataReader = ComandoAbs_80.ExecuteReader

        Leitor_abs_80.Read()

        Dim Saida_80 As String

        Try
            Saida_80 = Leitor_abs_80(0)
        Catch
            Saida_80 = 0
        End Try

        ConexaoAbs_80.Close()


        ' Saida_80 holds text such as "6"; adding 1 triggers numeric conversion, giving 7.
        Return Saida_80 + 1
    End Function
    ''' <summary>
    ''' Returns True only when exactly one row was removed. With zero rows it returns False; with
    ''' several rows it also returns False, even though all of them were deleted.
    ''' </summary>
    Function EXCLUIR(ByVal IdDocRH50 As Integer) As Boolean

        Dim ConexaoAbs_80 As New OleDb.OleDbConnection
        Dim ComandoAbs_80 As New OleDb.OleDbCommand

        ConexaoAbs_80.ConnectionString = String_de_conexao_local80
        ConexaoAbs_80.Open()

        ' The integer code is concatenated as an unquoted number, so it matches stored codes only
        ' where the column compares numerically.
        Dim SQL_80 As String = "DELETE FROM tb02DocumentosRhEmitidos WHERE CodigoDocumentoRH = " & IdDocRH50 & ""
        ComandoAbs_80.CommandText = SQL_80
        ComandoAbs_80.CommandType = CommandType.Text
        ComandoAbs_80.Connection = ConexaoAbs_80

        Dim Leitor_abs_80 As OleDb.OleDbDataReader = ComandoAbs_80.ExecuteReader

        ' RecordsAffected is valid right after ExecuteReader for a DELETE because no result rows
        ' are produced.
        Dim C_80 As Integer = Leitor_abs_80.RecordsAffected

        ConexaoAbs_80.Close()

        If C_80 = 1 Then
            Return True
        Else
            Return False
        End If


    End Function

    ''' <summary>
    ''' The subquery finds the employee's CodigoFuncaoFuncionario in tb02Funcionarios, and the outer
    ''' query returns SubssidioMensalDaFuncao from the first matching row. GetDouble requires the
    ''' column to hold a Double. The value passes through a String before returning as Double.
    ''' </summary>
    Function BUSCAR_SUBSSIDIO_MENSAL_DESTA_FUNCAO_Por_ID_funcionario(ByVal CodigoFuncionario50 As String) As Double
        Dim ConexaoAbs_80 As New OleDb.OleDbConnection
        Dim ComandoAbs_80 As New OleDb.OleDbCommand

        ConexaoAbs_80.ConnectionString = String_de_conexao_local80
        ConexaoAbs_80.Open()

        Dim Coluna_80 As String = "SubssidioMensalDaFuncao"
        Dim Condicao_80 As String = ""
        ' With Condicao_80 empty, Colunas_80 is just the column name.
        Dim Colunas_80 As String = Coluna_80 + Condicao_80
        Dim SQL_80 As String = "SELECT " & Colunas_80 & " FROM tb02DocumentosRhEmitidos WHERE CodigoFuncaoFuncionario = " & _
            "(SELECT CodigoFuncaoFuncionario FROM tb02Funcionarios WHERE CodigoFuncionario = ?)"
        SQL_80 = SQL_80

        ComandoAbs_80.CommandText = SQL_80
        ComandoAbs_80.CommandType = CommandType.Text
        ComandoAbs_80.Connection = ConexaoAbs_80
        ComandoAbs_80.Parameters.AddWithValue("?", If(CodigoFuncionario50, ""))

        Dim Leitor_abs_80 As OleDb.OleDbDataReader = ComandoAbs_80.ExecuteReader

        Try
            Leitor_abs_80.Read()
            Dim Saida_80 As String = Leitor_abs_80.GetDouble(0)
            Return Saida_80
        Finally
            ConexaoAbs_80.Close()
        End Try
    End Function

    ''' <summary>
    ''' Performs the same subsidy lookup, but keyed directly by function code and without a Try,
    ''' returning the first matching row's value.
    ''' </summary>
    Function BUSCAR_SUBSSIDIO_MENSAL_DESTA_FUNCAO_Por_Codigo_Funcao(ByVal Codigo_Funcao50 As String) As Double
        Dim ConexaoAbs_80 As New OleDb.OleDbConnection
        Dim ComandoAbs_80 As New OleDb.OleDbCommand

        ConexaoAbs_80.ConnectionString = String_de_conexao_local80
        ConexaoAbs_80.Open()

        Dim Coluna_80 As String = "SubssidioMensalDaFuncao"
        Dim Condicao_80 As String = ""
        Dim Colunas_80 As String = Coluna_80 + Condicao_80
        Dim SQL_80 As String = "SELECT " & Colunas_80 & " FROM tb02DocumentosRhEmitidos WHERE CodigoFuncaoFuncionario = " & _
            "?"
        SQL_80 = SQL_80
        ComandoAbs_80.CommandText = SQL_80
        ComandoAbs_80.CommandType = CommandType.Text
        ComandoAbs_80.Connection = ConexaoAbs_80
        ComandoAbs_80.Parameters.AddWithValue("?", If(Codigo_Funcao50, ""))

        Dim Leitor_abs_80 As OleDb.OleDbDataReader = ComandoAbs_80.ExecuteReader

        Leitor_abs_80.Read()
        Dim Saida_80 As String = Leitor_abs_80.GetDouble(0)
        ConexaoAbs_80.Close()
        Return Saida_80
    End Function

    ''' <summary>
    ''' COUNT always returns exactly one row, so Read() succeeds and an unknown function code yields
    ''' 0.
    ''' </summary>
    Function QUANTOS_FUNCIONARIOS_EXISTEM_NESTA_FUNCAO(ByVal Codigo_Funcao50 As String) As Integer
        Dim ConexaoAbs_80 As New OleDb.OleDbConnection
        Dim ComandoAbs_80 As New OleDb.OleDbCommand

        ConexaoAbs_80.ConnectionString = String_de_conexao_local80
        ConexaoAbs_80.Open()

        Dim Colunas_80 As String = "COUNT(CodigoFuncaoFuncionario)"
        Dim SQL_80 As String = "SELECT " & Colunas_80 & " FROM tb02DocumentosRhEmitidos WHERE CodigoFuncaoFuncionario = " & _
            "?"
        SQL_80 = SQL_80
        ComandoAbs_80.CommandText = SQL_80
        ComandoAbs_80.CommandType = CommandType.Text
        ComandoAbs_80.Connection = ConexaoAbs_80
        ComandoAbs_80.Parameters.AddWithValue("?", If(Codigo_Funcao50, ""))

        Dim Leitor_abs_80 As OleDb.OleDbDataReader = ComandoAbs_80.ExecuteReader

        Leitor_abs_80.Read()
        Dim Saida_80 As Integer
        Saida_80 = Leitor_abs_80(0)
        ConexaoAbs_80.Close()
        Return Saida_80


    End Function


    ''' <summary>
    ''' Returns CodigoFuncaoFuncionario from the first row whose Designacao equals the name;
    ''' GetString requires a text column.
    ''' </summary>
    Function BUSCAR_CODIGO_DE_UMA_FUNCAO_POR_NOME(ByVal Nome_da_Funcao_Funcionario50 As String) As String
        Dim ConexaoAbs_80 As New OleDb.OleDbConnection
        Dim ComandoAbs_80 As New OleDb.OleDbCommand

        ConexaoAbs_80.ConnectionString = String_de_conexao_local80
        ConexaoAbs_80.Open()

        Dim Coluna_80 As String = "CodigoFuncaoFuncionario"
        Dim Condicao_80 As String = ""
        Dim Colunas_80 As String = Coluna_80 + Condicao_80
        Dim SQL_80 As String = "SELECT " & Colunas_80 & " FROM tb02DocumentosRhEmitidos WHERE Designacao = " & _
            "?"
        SQL_80 = SQL_80
        ComandoAbs_80.CommandText = SQL_80
        ComandoAbs_80.CommandType = CommandType.Text
        ComandoAbs_80.Connection = ConexaoAbs_80
        ComandoAbs_80.Parameters.AddWithValue("?", If(Nome_da_Funcao_Funcionario50, ""))

        Dim Leitor_abs_80 As OleDb.OleDbDataReader = ComandoAbs_80.ExecuteReader

        Leitor_abs_80.Read()
        Dim Saida_80 As String = Leitor_abs_80.GetString(0)
        ConexaoAbs_80.Close()
        Return Saida_80
    End Function
    ''' <summary>
    ''' Lists every record. Each code read here is passed to BUSCAR_UMA_FUNCAO_POR_CODIGO, which
    ''' opens its own connection while this reader stays open. Each row therefore costs one query
    ''' plus an employee lookup.
    ''' </summary>
    Function LISTAR_FUNCOES_DE_FUNCIONARIOS() As List(Of DocumentosRh)
        Dim ConexaoAbs_80 As New OleDb.OleDbConnection
        Dim ComandoAbs_80 As New OleDb.OleDbCommand

        ConexaoAbs_80.ConnectionString = String_de_conexao_local80
        ConexaoAbs_80.Open()

        Dim Colunas_80 As String = "CodigoDocumentoRH"
        Dim SQL_80 As String = "SELECT " & Colunas_80 & " FROM tb02DocumentosRhEmitidos"
        SQL_80 = SQL_80
        ComandoAbs_80.CommandText = SQL_80
        ComandoAbs_80.CommandType = CommandType.Text
        ComandoAbs_80.Connection = ConexaoAbs_80

        Dim LeitorAbs_80 As OleDb.OleDbDataReader = ComandoAbs_80.ExecuteReader

        Dim Lista_80 As New List(Of DocumentosRh)


        Dim C_80 As Integer = 0
        Do Until LeitorAbs_80.Read = False
            ' The code is read as String and bound as a string parameter by the single-record
            ' lookup.
            Dim IdDoc_50 As String = LeitorAbs_80(0)
            Dim Doc_50 As New DocumentosRh(String_de_conexao_local80)
            Doc_50 = BUSCAR_UMA_FUNCAO_POR_CODIGO(IdDoc_50)
            Lista_80.Add(Doc_50)
        Loop
        ConexaoAbs_80.Close()


        Return Lista_80
    End Function


    Function LISTAR_POR_TIPO_DE_DOCUMENTO(ByVal CoditoTipoDoc50 As String) As List(Of DocumentosRh)


        Dim ConexaoAbs_80 As New OleDb.OleDbConnection
        Dim ComandoAbs_80 As New OleDb.OleDbCommand

        ConexaoAbs_80.ConnectionString = String_de_conexao_local80
        ConexaoAbs_80.Open()

        Dim Colunas_80 As String = "CodigoDocumentoRH"
        Dim Condicao_80 As String = " where CodigoTipoDocumentoRH = ?"
        If UCase(CoditoTipoDoc50) = "TODOS" Or UCase(CoditoTipoDoc50) = "TODAS" Then Condicao_80 = ""
        Dim SQL_80 As String = "SELECT " & Colunas_80 & " FROM tb02DocumentosRhEmitidos" & Condicao_80 & ""
        SQL_80 = SQL_80
        ComandoAbs_80.CommandText = SQL_80
        ComandoAbs_80.CommandType = CommandType.Text
        ComandoAbs_80.Connection = ConexaoAbs_80
        ' The parameter is added only when the WHERE clause is present, because the parameter
        ' count must match the placeholders.
        If Condicao_80 <> "" Then ComandoAbs_80.Parameters.AddWithValue("?", If(CoditoTipoDoc50, ""))

        Dim LeitorAbs_80 As OleDb.OleDbDataReader = ComandoAbs_80.ExecuteReader

        Dim Lista_80 As New List(Of DocumentosRh)


        Dim C_80 As Integer = 0
        Do Until LeitorAbs_80.Read = False
            Dim IdDoc_50 As String = LeitorAbs_80(0)
            Dim Doc_50 As New DocumentosRh(String_de_conexao_local80)
            Doc_50 = BUSCAR_UMA_FUNCAO_POR_CODIGO(IdDoc_50)

            Lista_80.Add(Doc_50)
        Loop
        ConexaoAbs_80.Close()






        Return Lista_80

    End Function

    ''' <summary>
    ''' Comparison is case-insensitive through UCase, e.g. "ds" gives "Declaração de Serviço". The
    ''' fallback "Diversos" covers "DV" and any other unlisted code.
    ''' </summary>
    Function BUSCAR_NOME_POR_CODIGO(ByVal idTipoDocumento50 As String) As String
        Dim Saida_50 As String = ""
        If UCase(idTipoDocumento50) = "DS" Then
            Saida_50 = "Declaração de Serviço"

        ElseIf UCase(idTipoDocumento50) = "GM" Then
            Saida_50 = "Guia de Marcha"
        ElseIf UCase(idTipoDocumento50) = "TODOS" Or UCase(idTipoDocumento50) = "TODAS" Then
            Saida_50 = "Todos Tipos"
        Else
            Saida_50 = "Diversos"
        End If
        Return Saida_50
    End Function
    Public Shared Function BUSCAR_CODIGO_POR_NOME(ByVal id50 As String) As String
        Dim Saida_50 As String = ""
        If UCase(id50) = "DECLARAÇÃO DE SERVIÇO" Then
            Saida_50 = "DS"
        ElseIf UCase(id50) = "GUIA DE MARCHA" Then
            Saida_50 = "GM"
        ElseIf UCase(id50) = "TODOS TIPOS" Or UCase(id50) = "TODOS" Or UCase(id50) = "TODAS" Then
            Saida_50 = "Todos"
        Else
            Saida_50 = "DV"
        End If
        Return Saida_50
    End Function
    ''' <summary>
    ''' Binds the code as an Integer, whereas the other lookups bind codes as strings. With no
    ''' matching row, reading column 0 throws, and the Finally still closes the connection.
    ''' </summary>
    Function BUSCAR_NUMERO_DE_ORDEM_POR_CODIGO(ByVal CodigoDoc50 As Integer) As Integer

        Dim CodigoAbs As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand


        CodigoAbs.ConnectionString = String_de_conexao_local80
        CodigoAbs.Open()


        Dim Condicao_80 As String = " WHERE CodigoDocumentoRH = ?"

        Dim SQL As String = "SELECT NumeroOrdem FROM tb02DocumentosRhEmitidos" & Condicao_80

        SQL = SQL
        Comando.CommandText = SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = CodigoAbs
        Comando.Parameters.AddWithValue("?", CodigoDoc50)

        Dim Leitor As OleDb.OleDbDataReader = Comando.ExecuteReader
        Try
            Leitor.Read()

            Dim Saida As Integer = Leitor(0)

            Return Saida
        Finally
            CodigoAbs.Close()
        End Try

    End Function


End Class
