' Stores and reads employee job functions in the tb02FuncoesParaFuncionario table, and also
' answers a few lookups against tb02Funcionarios and tb02CategoriaFuncionario. Each method opens
' its own OleDbConnection from the connection string given to the constructor, runs one SQL
' statement with positional ? parameters, turns the reader's columns into FuncaoFuncionario
' objects, strings or numbers, and closes the connection. An instance therefore serves both as a
' plain record and as the gateway that creates such records. Deletion only sets the Excluido flag,
' which the list methods filter on. The default function is a fixed row with code '0', added by
' ADICIONAR_FUNCAO_PADRAO and detected by EXISTE_A_FUNCAO_PADRAO.
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports Torvalor
Public Class FuncaoFuncionario
    ''' <summary>
    ''' Every lookup in this class sets this to 0; it is never read from the table.
    ''' </summary>
    Property Numero As Integer
    ''' <summary>
    ''' Holds the CodigoFuncaoFuncionario column, the key that updates, deletes and lookups match
    ''' on.
    ''' </summary>
    Property Codigo_Funcao As String
    Property Designacao As String
    ''' <summary>
    ''' Read with GetInt32, so the IdadeMinima and IdadeMaxima columns must be 32-bit integers, even
    ''' though the add and update methods take these ages as Double.
    ''' </summary>
    Property IdadeMinima As Integer
    Property IdadeMaxima As Integer
    ''' <summary>
    ''' Read with GetDouble from SubssidioMensalDaFuncao, so that column must be a double-precision
    ''' number.
    ''' </summary>
    Property SubssidioMensal As Double
    Property TempoMinimoTrabalho As Integer
    Property Comentario As String
    ''' <summary>
    ''' The connection string that every method uses; no connection is kept between calls.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    ''' <summary>
    ''' Opens nothing; objects built by the lookups are given this same string, so they can run
    ''' queries too.
    ''' </summary>
    Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Inserts a new function and returns its generated code. The number comes from an outside
    ''' helper, and the code is derived from it.
    ''' </summary>
    Public Function ADICIONAR_FUNCAO(ByVal Designacao50 As String, ByVal TempoMinimoDeTrabalho50 As Integer, _
                                     ByVal Idade_Minima50 As Double, ByVal Idade_Maxima50 As Double, _
                                    ByVal Subssidio_Mensal_Funcao50 As Integer, ByVal Comentario50 As String) As String
        ' The value returned by Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO for the Numeracao column of
        ' this table is used both as the row's Numeracao and as the suffix of its code.
        Dim Numeracao As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb02FuncoesParaFuncionario", "Numeracao")
        ' The prefix is joined to the number with no padding. For example, 7 gives "FFunc07" and
        ' 12 gives "FFunc012".
        Dim Codigo_Funcao3 As String = "FFunc0" & Numeracao
        ' In VB, Nothing = "" is True, so a Nothing comment is also replaced by "Sem comentário".
        If Comentario50 = "" Then Comentario50 = "Sem comentário"
        Dim ConexaoX As New OleDbConnection
        Dim ComandoX As New OleDbCommand
        ConexaoX.ConnectionString = String_de_conexao_local80
        ConexaoX.Open()
        Dim CAMPOS As String = "Numeracao, CodigoFuncaoFuncionario, Designacao,TempoMinimoDeTrabalho, IdadeMinima, IdadeMaxima, SubssidioMensalDaFuncao, Comentario"
        ' The numbers are joined into the SQL text, while the designation goes in as the first ?
        ' parameter.
        Dim VALOR_PARTE1 As String = "" & Numeracao & ", '" & Codigo_Funcao3 & "', ?, " & TempoMinimoDeTrabalho50 & ", "
        ' The Integer subsidy is written inside quotes as a text literal. The comment is the
        ' second ? parameter.
        Dim VALOR_PARTE2 As String = "" & Idade_Minima50 & ", " & Idade_Maxima50 & ", '" & Subssidio_Mensal_Funcao50 & "', ?"
        Dim VALORES As String = VALOR_PARTE1 & VALOR_PARTE2
        Dim Comando As String = "INSERT INTO tb02FuncoesParaFuncionario (" & CAMPOS & ") VALUES (" & VALORES & ")"
        ComandoX.CommandText = Comando
        ComandoX.CommandType = CommandType.Text
        ' OleDb binds ? placeholders by position and ignores the names, so these two calls must
        ' stay in the same order as Designacao and Comentario appear in the text. Swapping them
        ' would store each value in the other's column.
        ComandoX.Parameters.AddWithValue("?", If(Designacao50, ""))
        ComandoX.Parameters.AddWithValue("?", If(Comentario50, ""))
        ComandoX.Connection = ConexaoX
        ' The INSERT runs through ExecuteReader. The generated code is returned without checking
        ' how many rows were written.
        Dim DR As OleDbDataReader = ComandoX.ExecuteReader()
        ConexaoX.Close()
        Return Codigo_Funcao3
    End Function
    ''' <summary>
    ''' Inserts the fixed default row: Numeracao 0, code '0', designation 'Nenhuma', ages 17 to 100,
    ''' subsidy '0'. Nothing here checks whether that row already exists; EXISTE_A_FUNCAO_PADRAO is
    ''' the check for code '0'. On success it shows a message box and returns "0", the code of the
    ''' row.
    ''' </summary>
    Public Function ADICIONAR_FUNCAO_PADRAO() As String
        Dim ConexaoX As New OleDbConnection
        Dim ComandoX As New OleDbCommand
        ConexaoX.ConnectionString = String_de_conexao_local80
        ConexaoX.Open()
        Dim CAMPOS As String = "Numeracao, CodigoFuncaoFuncionario, Designacao,TempoMinimoDeTrabalho, IdadeMinima, IdadeMaxima, SubssidioMensalDaFuncao, Comentario"
        Dim VALOR_PARTE1 As String = "0, '0', 'Nenhuma', 0, "
        Dim VALOR_PARTE2 As String = "17, 100, '0', 'Sem comentário'"
        Dim VALORES As String = VALOR_PARTE1 & VALOR_PARTE2
        Dim Comando As String = "INSERT INTO tb02FuncoesParaFuncionario (" & CAMPOS & ") VALUES (" & VALORES & ")"
        ComandoX.CommandText = Comando
        ComandoX.CommandType = CommandType.Text
        ComandoX.Connection = ConexaoX
        Dim DR As OleDbDataReader = ComandoX.ExecuteReader()
        ConexaoX.Close()
        Windows.Forms.MessageBox.Show("A FUNÇÃO PADRÃO FOI ADICIONADA!")
        Return "0"
    End Function
    ''' <summary>
    ''' Overwrites every editable column of the function with the given code. It returns True only
    ''' when exactly one row changed. For example, no matching code gives 0 rows and False, and two
    ''' rows sharing a code are both updated but give 2 and False.
    ''' </summary>
    Public Function ACTUALIZAR(ByVal Codigo_Categoria_Funcionario50 As String, ByVal Designacao50 As String, ByVal TempoMinimoDeTrabalho50 As Integer, _
                               ByVal Idade_Minima50 As Double, ByVal Idade_Maxima50 As Double, _
                               ByVal Subssidio_Mensal_Funcao50 As Integer, ByVal Comentario50 As String) As Boolean
        Dim ConexaoX As New OleDbConnection
        Dim ComandoX As New OleDbCommand
        ConexaoX.ConnectionString = String_de_conexao_local80
        ConexaoX.Open()
        ' The numbers are joined into the SET list, and the designation and comment are
        ' placeholders. The subsidy is again written as a quoted literal.
        Dim VALOR_PARTE1 As String = "Designacao = ?, TempoMinimoDeTrabalho = " & TempoMinimoDeTrabalho50 & ","
        Dim VALOR_PARTE2 As String = "IdadeMinima = " & Idade_Minima50 & ", IdadeMaxima = " & Idade_Maxima50 & ", "
        Dim VALOR_PARTE3 As String = "SubssidioMensalDaFuncao = '" & Subssidio_Mensal_Funcao50 & "',"
        Dim VALOR_PARTE4 As String = "Comentario = ?"
        Dim TODOS_VALORES As String = VALOR_PARTE1 & VALOR_PARTE2 & VALOR_PARTE3 & VALOR_PARTE4
        Dim Comando As String = "UPDATE tb02FuncoesParaFuncionario SET " & TODOS_VALORES & " WHERE CodigoFuncaoFuncionario = ?"
        ComandoX.CommandText = Comando
        ComandoX.CommandType = CommandType.Text
        ' The order must be Designacao, Comentario, then the code for the WHERE clause, matching
        ' the three ? placeholders from left to right.
        ComandoX.Parameters.AddWithValue("?", If(Designacao50, ""))
        ComandoX.Parameters.AddWithValue("?", If(Comentario50, ""))
        ComandoX.Parameters.AddWithValue("?", If(Codigo_Categoria_Funcionario50, ""))
        ComandoX.Connection = ConexaoX
        Dim DR As OleDbDataReader = ComandoX.ExecuteReader()
        ' For an UPDATE run through a reader, RecordsAffected gives the number of rows changed.
        Dim Retorno As Integer = DR.RecordsAffected
        ConexaoX.Close()
        If (Retorno = 1) Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Soft-deletes the function by setting Excluido to True, and returns True only when exactly
    ''' one row matched. The list methods filter on Excluido, but the lookups by code or name do
    ''' not, so an excluded function can still be found through them.
    ''' </summary>
    Public Function EXCLUIR(ByVal Codigo_Categoria_Funcionario50 As String) As Boolean
        Dim ConexaoX As New OleDbConnection
        Dim ComandoX As New OleDbCommand
        ConexaoX.ConnectionString = String_de_conexao_local80
        ConexaoX.Open()
        Dim Comando As String = "UPDATE tb02FuncoesParaFuncionario SET Excluido = True WHERE CodigoFuncaoFuncionario = ?"
        ComandoX.CommandText = Comando
        ComandoX.CommandType = CommandType.Text
        ComandoX.Parameters.AddWithValue("?", If(Codigo_Categoria_Funcionario50, ""))
        ComandoX.Connection = ConexaoX
        Dim DR As OleDbDataReader = ComandoX.ExecuteReader()
        Dim Retorno As Integer = DR.RecordsAffected
        ConexaoX.Close()
        If (Retorno = 1) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Loads one function by its code into a new FuncaoFuncionario. The Try/Finally closes the
    ''' connection whether the mapping returns or throws.
    ''' </summary>
    Public Function BUSCAR_UMA_FUNCAO_POR_CODIGO(ByVal Codigo_Funcao_Funcionario50 As String) As FuncaoFuncionario
        Dim ConexaoX As New OleDbConnection
        Dim ComandoX As New OleDbCommand
        ConexaoX.ConnectionString = String_de_conexao_local80
        ConexaoX.Open()
        Try
        Dim CAMPOS_PARTE1 As String = "CodigoFuncaoFuncionario, Designacao,TempoMinimoDeTrabalho, IdadeMinima, IdadeMaxima, SubssidioMensalDaFuncao, Comentario"
        Dim CAMPOS_PARTE2 As String = ""
        Dim CAMPOS As String = CAMPOS_PARTE1 & CAMPOS_PARTE2
        Dim Comando As String = "SELECT " & CAMPOS & " FROM tb02FuncoesParaFuncionario WHERE CodigoFuncaoFuncionario = ?"
        Comando = Comando
        ComandoX.CommandText = Comando
        ComandoX.CommandType = CommandType.Text
        ComandoX.Parameters.AddWithValue("?", If(Codigo_Funcao_Funcionario50, ""))
        ComandoX.Connection = ConexaoX
        Dim DR As OleDbDataReader = ComandoX.ExecuteReader()
        ' The result of Read is not checked. When no row matches, the GetString call that follows
        ' throws, and a NULL in any of the seven columns also makes its typed getter throw.
        DR.Read()
        ' The column indexes below follow the order of CAMPOS_PARTE1: 0 is the code, 1 the
        ' designation, 2 the minimum working time, 3 and 4 the ages, 5 the subsidy and 6 the
        ' comment.
        Dim FuncaoFuncionarioX As New FuncaoFuncionario(String_de_conexao_local80)
        FuncaoFuncionarioX.Numero = 0
        FuncaoFuncionarioX.Codigo_Funcao = DR.GetString(0)
        FuncaoFuncionarioX.Designacao = DR.GetString(1)
        FuncaoFuncionarioX.TempoMinimoTrabalho = DR.GetInt32(2)
        FuncaoFuncionarioX.IdadeMinima = DR.GetInt32(3)
        FuncaoFuncionarioX.IdadeMaxima = DR.GetInt32(4)
        FuncaoFuncionarioX.SubssidioMensal = DR.GetDouble(5)
        FuncaoFuncionarioX.Comentario = DR.GetString(6)
        Return FuncaoFuncionarioX
        Finally
        ConexaoX.Close()
        End Try
    End Function
    ''' <summary>
    ''' Same mapping as the lookup by code, but it matches the designation exactly and takes the
    ''' first row returned when several share the name. No match throws at the first GetString.
    ''' </summary>
    Public Function BUSCAR_UMA_FUNCAO_POR_nome1(ByVal Nome50 As String) As FuncaoFuncionario
        Dim ConexaoX As New OleDbConnection
        Dim ComandoX As New OleDbCommand
        ConexaoX.ConnectionString = String_de_conexao_local80
        ConexaoX.Open()
        Dim CAMPOS_PARTE1 As String = "CodigoFuncaoFuncionario, Designacao,TempoMinimoDeTrabalho, IdadeMinima, IdadeMaxima, SubssidioMensalDaFuncao, Comentario"
        Dim CAMPOS_PARTE2 As String = ""
        Dim CAMPOS As String = CAMPOS_PARTE1 & CAMPOS_PARTE2
        Dim Comando As String = "SELECT " & CAMPOS & " FROM tb02FuncoesParaFuncionario WHERE Designacao = ?"
        Comando = Comando
        ComandoX.CommandText = Comando
        ComandoX.CommandType = CommandType.Text
        ComandoX.Parameters.AddWithValue("?", If(Nome50, ""))
        ComandoX.Connection = ConexaoX
        Dim DR As OleDbDataReader = ComandoX.ExecuteReader()
        DR.Read()
        Dim FuncaoFuncionarioX As New FuncaoFuncionario(String_de_conexao_local80)
        FuncaoFuncionarioX.Numero = 0
        FuncaoFuncionarioX.Codigo_Funcao = DR.GetString(0)
        FuncaoFuncionarioX.Designacao = DR.GetString(1)
        FuncaoFuncionarioX.TempoMinimoTrabalho = DR.GetInt32(2)
        FuncaoFuncionarioX.IdadeMinima = DR.GetInt32(3)
        FuncaoFuncionarioX.IdadeMaxima = DR.GetInt32(4)
        FuncaoFuncionarioX.SubssidioMensal = DR.GetDouble(5)
        FuncaoFuncionarioX.Comentario = DR.GetString(6)
        ConexaoX.Close()
        Return FuncaoFuncionarioX
    End Function
    ''' <summary>
    ''' Finds an employee's function subsidy in one query. The inner SELECT turns the employee code
    ''' into that employee's function code, and the outer SELECT reads that function's subsidy.
    ''' </summary>
    Public Function BUSCAR_SUBSSIDIO_MENSAL_DESTA_FUNCAO_Por_ID_funcionario(ByVal CodigoFuncionario50 As String) As Double
        Dim ConexaoX As New OleDbConnection
        Dim ComandoX As New OleDbCommand
        ConexaoX.ConnectionString = String_de_conexao_local80
        ConexaoX.Open()
        Dim CAMPOS_PARTE1 As String = "SubssidioMensalDaFuncao"
        Dim CAMPOS_PARTE2 As String = ""
        Dim CAMPOS As String = CAMPOS_PARTE1 & CAMPOS_PARTE2
        ' If the employee code matches no row, the inner query gives no function code, the outer
        ' query returns no row, and GetDouble throws.
        Dim Comando As String = "SELECT " & CAMPOS & " FROM tb02FuncoesParaFuncionario WHERE CodigoFuncaoFuncionario = (SELECT CodigoFuncaoFuncionario FROM tb02Funcionarios WHERE CodigoFuncionario = ?)"
        Comando = Comando
        ComandoX.CommandText = Comando
        ComandoX.CommandType = CommandType.Text
        ComandoX.Parameters.AddWithValue("?", If(CodigoFuncionario50, ""))
        ComandoX.Connection = ConexaoX
        Dim DR As OleDbDataReader = ComandoX.ExecuteReader()
        DR.Read()
        ' The Double read here goes into a String variable, so it is converted to text and back to
        ' Double when the function returns.
        Dim SUBSSIDIO As String
        SUBSSIDIO = DR.GetDouble(0)
        ConexaoX.Close()
        Return SUBSSIDIO
    End Function
    ''' <summary>
    ''' Reads only the subsidy of the function with this code, with no Excluido filter. No match
    ''' makes GetDouble throw.
    ''' </summary>
    Public Function BUSCAR_SUBSSIDIO_MENSAL_DESTA_FUNCAO_Por_Codigo_Funcao(ByVal Codigo_Funcao50 As String) As Double
        Dim ConexaoX As New OleDbConnection
        Dim ComandoX As New OleDbCommand
        ConexaoX.ConnectionString = String_de_conexao_local80
        ConexaoX.Open()
        Dim CAMPOS_PARTE1 As String = "SubssidioMensalDaFuncao"
        Dim CAMPOS_PARTE2 As String = ""
        Dim CAMPOS As String = CAMPOS_PARTE1 & CAMPOS_PARTE2
        Dim Comando As String = "SELECT " & CAMPOS & " FROM tb02FuncoesParaFuncionario WHERE CodigoFuncaoFuncionario = ?"
        Comando = Comando
        ComandoX.CommandText = Comando
        ComandoX.CommandType = CommandType.Text
        ComandoX.Parameters.AddWithValue("?", If(Codigo_Funcao50, ""))
        ComandoX.Connection = ConexaoX
        Dim DR As OleDbDataReader = ComandoX.ExecuteReader()
        DR.Read()
        Dim SUBSSIDIO As String
        SUBSSIDIO = DR.GetDouble(0)
        ConexaoX.Close()
        Return SUBSSIDIO
    End Function

    ''' <summary>
    ''' Counts the rows in tb02Funcionarios that point to this function code, with no other filter.
    ''' </summary>
    Public Function QUANTOS_FUNCIONARIOS_EXISTEM_NESTA_FUNCAO(ByVal Codigo_Funcao50 As String) As Integer
        Dim ConexaoX As New OleDbConnection
        Dim ComandoX As New OleDbCommand
        ConexaoX.ConnectionString = String_de_conexao_local80
        ConexaoX.Open()
        Dim CAMPOS_PARTE1 As String = "COUNT(CodigoFuncaoFuncionario)"
        Dim CAMPOS As String = CAMPOS_PARTE1
        Dim Comando As String = "SELECT " & CAMPOS & " FROM tb02Funcionarios WHERE CodigoFuncaoFuncionario = ?"
        Comando = Comando
        ComandoX.CommandText = Comando
        ComandoX.CommandType = CommandType.Text
        ComandoX.Parameters.AddWithValue("?", If(Codigo_Funcao50, ""))
        ComandoX.Connection = ConexaoX
        ' A COUNT query always returns exactly one row, so Read succeeds and an unused code gives
        ' 0.
        Dim DR As OleDbDataReader = ComandoX.ExecuteReader()
        Dim Quantidade_de_Funcionarios As Integer
        DR.Read()
        ' DR(0) is an Object, and it is converted to Integer on assignment.
        Quantidade_de_Funcionarios = DR(0)
        ConexaoX.Close()
        Return (Quantidade_de_Funcionarios)
    End Function

    ''' <summary>
    ''' Tells whether a function other than the given one already uses this designation, for example
    ''' before renaming. With rows A and B both named "Motorista", the call (A, "Motorista") counts
    ''' B, gets 1 and returns True. Excluded rows are counted as well.
    ''' </summary>
    Public Function EXISTE_UMA_FUNCAO_COM_ESTE_NOME_ALEM_DESTA(ByVal IdFuncao50 As String, ByVal Designacao50 As String) As Boolean
        Dim ConexaoX As New OleDbConnection
        Dim ComandoX As New OleDbCommand
        ConexaoX.ConnectionString = String_de_conexao_local80
        ConexaoX.Open()
        Dim CAMPOS_PARTE1 As String = "COUNT(CodigoFuncaoFuncionario)"
        Dim CAMPOS As String = CAMPOS_PARTE1
        ' The first placeholder takes the code to leave out and the second takes the name, in the
        ' same order as the two AddWithValue calls.
        Dim CONDICAO As String = " WHERE CodigoFuncaoFuncionario <> ? and Designacao = ?"
        Dim Comando As String = "SELECT " & CAMPOS & " FROM tb02FuncoesParaFuncionario" & CONDICAO & ""
        Comando = Comando
        ComandoX.CommandText = Comando
        ComandoX.CommandType = CommandType.Text
        ComandoX.Parameters.AddWithValue("?", If(IdFuncao50, ""))
        ComandoX.Parameters.AddWithValue("?", If(Designacao50, ""))
        ComandoX.Connection = ConexaoX
        Dim DR As OleDbDataReader = ComandoX.ExecuteReader()
        DR.Read()
        Dim Numero_de_Funcoes As Integer = DR(0)
        ConexaoX.Close()
        Return (Numero_de_Funcoes > 0)
    End Function
    ''' <summary>
    ''' Returns True when any row has code '0', the code that ADICIONAR_FUNCAO_PADRAO inserts. It
    ''' ignores Excluido.
    ''' </summary>
    Public Function EXISTE_A_FUNCAO_PADRAO() As Boolean
        Dim ConexaoX As New OleDbConnection
        Dim ComandoX As New OleDbCommand
        ConexaoX.ConnectionString = String_de_conexao_local80
        ConexaoX.Open()
        Dim CAMPOS_PARTE1 As String = "COUNT(CodigoFuncaoFuncionario)"
        Dim CAMPOS As String = CAMPOS_PARTE1
        Dim CONDICAO As String = " WHERE CodigoFuncaoFuncionario = '0'"
        Dim Comando As String = "SELECT " & CAMPOS & " FROM tb02FuncoesParaFuncionario" & CONDICAO & ""
        Comando = Comando
        ComandoX.CommandText = Comando
        ComandoX.CommandType = CommandType.Text
        ComandoX.Connection = ConexaoX
        Dim DR As OleDbDataReader = ComandoX.ExecuteReader()
        DR.Read()
        Dim Numero_de_Funcoes As Integer = DR(0)
        ConexaoX.Close()
        Return (Numero_de_Funcoes > 0)
    End Function

    ''' <summary>
    ''' Returns the designation for a function code. No match, or a NULL designation, makes
    ''' GetString throw.
    ''' </summary>
    Public Function BUSCAR_NOME_DE_UMA_FUNCAO(ByVal Codigo_Funcao_Funcionario50 As String) As String
        Dim ConexaoX As New OleDbConnection
        Dim ComandoX As New OleDbCommand
        ConexaoX.ConnectionString = String_de_conexao_local80
        ConexaoX.Open()
        Dim CAMPOS_PARTE1 As String = "Designacao"
        Dim CAMPOS_PARTE2 As String = ""
        Dim CAMPOS As String = CAMPOS_PARTE1 & CAMPOS_PARTE2
        Dim Comando As String = "SELECT " & CAMPOS & " FROM tb02FuncoesParaFuncionario WHERE CodigoFuncaoFuncionario = ?"
        Comando = Comando
        ComandoX.CommandText = Comando
        ComandoX.CommandType = CommandType.Text
        ComandoX.Parameters.AddWithValue("?", If(Codigo_Funcao_Funcionario50, ""))
        ComandoX.Connection = ConexaoX
        Dim DR As OleDbDataReader = ComandoX.ExecuteReader()
        DR.Read()
        Dim Nome As String
        Nome = DR.GetString(0)
        ConexaoX.Close()
        Return Nome
    End Function
    ''' <summary>
    ''' Reverse of the lookup above: it returns the code of the first row whose designation equals
    ''' the name exactly, and throws when none does.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DE_UMA_FUNCAO_POR_NOME(ByVal Nome_da_Funcao_Funcionario50 As String) As String
        Dim ConexaoX As New OleDbConnection
        Dim ComandoX As New OleDbCommand
        ConexaoX.ConnectionString = String_de_conexao_local80
        ConexaoX.Open()
        Dim CAMPOS_PARTE1 As String = "CodigoFuncaoFuncionario"
        Dim CAMPOS_PARTE2 As String = ""
        Dim CAMPOS As String = CAMPOS_PARTE1 & CAMPOS_PARTE2
        Dim Comando As String = "SELECT " & CAMPOS & " FROM tb02FuncoesParaFuncionario WHERE Designacao = ?"
        Comando = Comando
        ComandoX.CommandText = Comando
        ComandoX.CommandType = CommandType.Text
        ComandoX.Parameters.AddWithValue("?", If(Nome_da_Funcao_Funcionario50, ""))
        ComandoX.Connection = ConexaoX
        Dim DR As OleDbDataReader = ComandoX.ExecuteReader()
        DR.Read()
        Dim Codigo As String
        Codigo = DR.GetString(0)
        ConexaoX.Close()
        Return Codigo
    End Function
    ''LISTAR DADOS
    Public Function LISTAR_FUNCOES_DE_FUNCIONARIOS() As List(Of FuncaoFuncionario)
        ' Builds one FuncaoFuncionario for each function that is not excluded, using the same
        ' column order as the lookup by code.
        Dim ConexaoX As New OleDbConnection
        Dim ComandoX As New OleDbCommand
        ConexaoX.ConnectionString = String_de_conexao_local80
        ConexaoX.Open()
        Dim CAMPOS_PARTE1 As String = "CodigoFuncaoFuncionario, Designacao,TempoMinimoDeTrabalho, IdadeMinima, IdadeMaxima, SubssidioMensalDaFuncao, Comentario"
        Dim CAMPOS_PARTE2 As String = ""
        Dim CAMPOS As String = CAMPOS_PARTE1 & CAMPOS_PARTE2
        ' Only rows with Excluido = False are listed. There is no ORDER BY, so the order is
        ' whatever the database returns.
        Dim Comando As String = "SELECT " & CAMPOS & " FROM tb02FuncoesParaFuncionario where Excluido = False"
        Comando = Comando
        ComandoX.CommandText = Comando
        ComandoX.CommandType = CommandType.Text
        ComandoX.Connection = ConexaoX
        Dim DR As OleDbDataReader = ComandoX.ExecuteReader()
        Dim L_obj As New List(Of FuncaoFuncionario)
        Dim FuncaoFuncionarioX As FuncaoFuncionario
        Dim Numeracao As Integer = 0
        ' A new object is created on each pass, so each list entry is its own instance. An empty
        ' table gives an empty list.
        Do While DR.Read()
            FuncaoFuncionarioX = New FuncaoFuncionario(String_de_conexao_local80)
            FuncaoFuncionarioX.Numero = Numeracao
            FuncaoFuncionarioX.Codigo_Funcao = DR.GetString(0)
            FuncaoFuncionarioX.Designacao = DR.GetString(1)
            FuncaoFuncionarioX.TempoMinimoTrabalho = DR.GetInt32(2)
            FuncaoFuncionarioX.IdadeMinima = DR.GetInt32(3)
            FuncaoFuncionarioX.IdadeMaxima = DR.GetInt32(4)
            FuncaoFuncionarioX.SubssidioMensal = DR.GetDouble(5)
            FuncaoFuncionarioX.Comentario = DR.GetString(6)
            L_obj.Add(FuncaoFuncionarioX)
        Loop
        ConexaoX.Close()
        Return L_obj
    End Function
    ''' <summary>
    ''' Searches for non-excluded functions whose designation contains the given text, then loads
    ''' each match again through BUSCAR_UMA_FUNCAO_POR_CODIGO.
    ''' </summary>
    Public Function LISTAR_POR_NOME(ByVal Designacao50 As String) As List(Of FuncaoFuncionario)
        Dim FuncaoX As New FuncaoFuncionario(String_de_conexao_local80)
        Dim ConexaoX As New OleDbConnection
        Dim ComandoX As New OleDbCommand
        ConexaoX.ConnectionString = String_de_conexao_local80
        ConexaoX.Open()
        Dim CAMPOS_PARTE1 As String = "CodigoFuncaoFuncionario, Designacao,TempoMinimoDeTrabalho, IdadeMinima,"
        Dim CAMPOS_PARTE2 As String = "IdadeMaxima, SubssidioMensalDaFuncao, Comentario"
        Dim CAMPOS As String = CAMPOS_PARTE1 & CAMPOS_PARTE2
        ' The LIKE pattern is passed as a parameter, so the wildcards are part of the value and
        ' not of the SQL text.
        Dim Comando As String = "SELECT " & CAMPOS & " FROM tb02FuncoesParaFuncionario where Excluido = False and Designacao LIKE ?"
        Comando = Comando
        ComandoX.CommandText = Comando
        ComandoX.CommandType = CommandType.Text
        ' Wrapping the text in % makes this a substring match; "mot" would match "Motorista".
        ' Joining Nothing gives "%%", which matches every non-excluded row.
        ComandoX.Parameters.AddWithValue("?", "%" & Designacao50 & "%")
        ComandoX.Connection = ConexaoX
        Dim DR As OleDbDataReader = ComandoX.ExecuteReader()
        Dim L_obj As New List(Of FuncaoFuncionario)
        Dim FuncaoFuncionarioX As FuncaoFuncionario
        Dim Numeracao As Integer = 0
        Dim CodigoFuncao As String
        Do While DR.Read()
            CodigoFuncao = DR.GetString(0)
            FuncaoFuncionarioX = New FuncaoFuncionario(String_de_conexao_local80)
            ' The full record comes from a second query on its own connection, opened while this
            ' reader is still open. Each item therefore has Numero 0, and if a code is duplicated
            ' it shows the first row with that code.
            FuncaoFuncionarioX = FuncaoX.BUSCAR_UMA_FUNCAO_POR_CODIGO(CodigoFuncao)
            L_obj.Add(FuncaoFuncionarioX)
        Loop
        ConexaoX.Close()
        Return L_obj
    End Function
    ''' <summary>
    ''' Returns the designations of non-excluded functions, sorted by name, for example to fill a
    ''' selection list.
    ''' </summary>
    Public Function LISTAR_NOMES_TODAS_FUNCOES() As List(Of String)
        Dim ConexaoX As New OleDbConnection
        Dim ComandoX As New OleDbCommand
        ConexaoX.ConnectionString = String_de_conexao_local80
        ConexaoX.Open()
        Dim CAMPOS_PARTE1 As String = "Designacao"
        ' Rows with an empty code or the code 'padrao' are left out. The default row has code '0',
        ' which these conditions do not exclude, so 'Nenhuma' is included when that row exists.
        Dim CAMPOS_PARTE2 As String = " where Excluido = False and CodigoFuncaoFuncionario <> '' AND CodigoFuncaoFuncionario <> 'padrao'"
        Dim CAMPOS As String = CAMPOS_PARTE1
        ' The WHERE text kept in CAMPOS_PARTE2 is joined after the table name, followed by the
        ' sort on Designacao.
        Dim Comando As String = "SELECT " & CAMPOS & " FROM tb02FuncoesParaFuncionario" & CAMPOS_PARTE2 & " ORDER BY Designacao"
        Comando = Comando
        ComandoX.CommandText = Comando
        ComandoX.CommandType = CommandType.Text
        ComandoX.Connection = ConexaoX
        Dim DR As OleDbDataReader = ComandoX.ExecuteReader()
        Dim L_Nomes As New List(Of String)
        Dim Nome As String
        Do While DR.Read()
            Nome = DR.GetString(0)
            L_Nomes.Add(Nome)
        Loop
        ConexaoX.Close()
        Return L_Nomes
    End Function
    ''' <summary>
    ''' Works on the category table, not on functions. It returns the CodigoCategoriaFuncionario of
    ''' the first category with exactly this designation, and throws when none matches.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DE_UMA_CATEGORIA_POR_NOME(ByVal Nome_Categoria_Funcionario50 As String) As String
        Dim ConexaoX As New OleDbConnection
        Dim ComandoX As New OleDbCommand
        ConexaoX.ConnectionString = String_de_conexao_local80
        ConexaoX.Open()
        Dim CAMPOS_PARTE1 As String = "CodigoCategoriaFuncionario"
        Dim CAMPOS_PARTE2 As String = ""
        Dim CAMPOS As String = CAMPOS_PARTE1 & CAMPOS_PARTE2
        Dim Comando As String = "SELECT " & CAMPOS & " FROM tb02CategoriaFuncionario WHERE Designacao = ?"
        Comando = Comando
        ComandoX.CommandText = Comando
        ComandoX.CommandType = CommandType.Text
        ComandoX.Parameters.AddWithValue("?", If(Nome_Categoria_Funcionario50, ""))
        ComandoX.Connection = ConexaoX
        Dim DR As OleDbDataReader = ComandoX.ExecuteReader()
        DR.Read()
        Dim Codigo As String
        Codigo = DR.GetString(0)
        ConexaoX.Close()
        Return Codigo
    End Function
    ''' <summary>
    ''' Lists the names of categories that are not excluded, leaving out the category with code '0'.
    ''' There is no ORDER BY, so names come back in the database's order.
    ''' </summary>
    Public Function LISTAR_TODOS_NOMES_DE_CATEGORIAS() As List(Of String)
        Dim ConexaoX As New OleDbConnection
        Dim ComandoX As New OleDbCommand
        ConexaoX.ConnectionString = String_de_conexao_local80
        ConexaoX.Open()
        Dim CAMPOS_PARTE1 As String = "Designacao"
        Dim CAMPOS As String = CAMPOS_PARTE1
        Dim Comando As String = "SELECT " & CAMPOS & " FROM tb02CategoriaFuncionario WHERE CodigoCategoriaFuncionario <> '0' and Excluido = False"
        Comando = Comando
        ComandoX.CommandText = Comando
        ComandoX.CommandType = CommandType.Text
        ComandoX.Connection = ConexaoX
        Dim DR As OleDbDataReader = ComandoX.ExecuteReader()
        Dim L_Nomes As New List(Of String)
        Dim Nome As String
        Do While DR.Read()
            Nome = DR.GetString(0)
            L_Nomes.Add(Nome)
        Loop
        ConexaoX.Close()
        Return L_Nomes
    End Function
End Class
