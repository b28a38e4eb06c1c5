''' <summary>
''' Holds a one-row summary of an employee for on-screen listing and builds lists of such summaries
''' from tb02Funcionarios over an OleDb connection whose string is given to the constructor. Both
''' list methods open a connection and run a SELECT of the same ten columns ordered by Nome. Each
''' row's properties are filled by column position, and the category and function codes are turned
''' into names through CategoriaFuncionario and FuncaoFuncionario. FeriasFuncionario is then asked
''' whether the employee is on leave today. The connection is closed in a Finally block once the
''' list is built or an error is raised.
''' </summary>
Public Class FuncionarioResumo1
    Public Property Nº As String
    Public Property ID As String
    Public Property NOME_COMPLETO As String
    Public Property GÊNERO As String
    Public Property MORADA As String
    Public Property CATEGORIA As String
    Public Property FUNÇÃO As String
    Public Property TELEFONE As String
    Public Property EMAIL As String
    Public Property Bi As String
    Public Property Estado As String
    Public Property Esta_de_Feria As Boolean
    ''' <summary>
    ''' Connection string kept from the constructor; every lookup helper and each summary row
    ''' created by the list methods receives this same string.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Function ListarFuncionarios_Resumidos() As List(Of FuncionarioResumo1)
        Dim Funcionario = New FeriasFuncionario(String_de_conexao_local80)
        Dim Conect As New OleDb.OleDbConnection
        Dim Comm As New OleDb.OleDbCommand
        Conect.ConnectionString = String_de_conexao_local80
        Conect.Open()
        Try

        ' Only rows whose Excluido flag is False are listed; the leading space matters because
        ' this text is appended straight after the table name.
        Dim Linha_da_Condição As String = " Where Excluido = False"

        ' The column order here fixes the reader indexes used below (0 is CodigoFuncionario
        ' through 9 is EstadoSalarial), so adding or moving a field means renumbering every
        ' GetString call.
        Dim Campos_de_Selecção As String = "CodigoFuncionario, Nome, Genero, Bi, CodigoCategoriaFuncionario, CodigoFuncaoFuncionario, Morada, Telefone, Email, EstadoSalarial"

        Comm.CommandText = "SELECT " & Campos_de_Selecção & " FROM tb02Funcionarios" & Linha_da_Condição & " order by Nome"
        Comm.CommandType = CommandType.Text
        Comm.Connection = Conect
        Dim Funcionarios_DT As OleDb.OleDbDataReader
        Funcionarios_DT = Comm.ExecuteReader
        Dim TodosFuncionarios As New List(Of FuncionarioResumo1)
        ' Running position counter: the first row read gets 1, the second 2, and so on, following
        ' the Nome ordering.
        Dim I As Integer = 0

        Do While Funcionarios_DT.Read
            Dim Funcinarios1 As New FuncionarioResumo1(String_de_conexao_local80)
            I = I + 1
            Funcinarios1.Nº = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(I, 3)
            ' GetString needs each selected column to hold non-null text; a null makes the reader
            ' throw, and the Finally block still closes the connection.
            Funcinarios1.ID = Funcionarios_DT.GetString(0)
            Funcinarios1.NOME_COMPLETO = Funcionarios_DT.GetString(1)
            Funcinarios1.GÊNERO = Funcionarios_DT.GetString(2)
            Funcinarios1.Bi = Funcionarios_DT.GetString(3)
            Dim Categoria = New CategoriaFuncionario(String_de_conexao_local80)
            Dim Funcao = New FuncaoFuncionario(String_de_conexao_local80)
            Funcinarios1.CATEGORIA = Categoria.BUSCAR_NOME_DE_UMA_CATEGORIA_POR_CODIGO(Funcionarios_DT.GetString(4))
            Funcinarios1.FUNÇÃO = Funcao.BUSCAR_NOME_DE_UMA_FUNCAO(Funcionarios_DT.GetString(5))
            Funcinarios1.MORADA = Funcionarios_DT.GetString(6)
            Funcinarios1.TELEFONE = Funcionarios_DT.GetString(7)
            Funcinarios1.EMAIL = Funcionarios_DT.GetString(8)
            Funcinarios1.Estado = Funcionarios_DT.GetString(9)
            ' Leave status is checked against today's date, so the same list built on another day
            ' can differ.
            Funcinarios1.Esta_de_Feria = Funcionario.ESTE_FUNCIONARIO_ESTA_DE_FERIA_HOJE(Funcinarios1.ID, Now.Date.Date)
            TodosFuncionarios.Add(Funcinarios1)
        Loop
        ' The Finally block runs after this Return, so the connection is closed only once the list
        ' is fully built.
        Return TodosFuncionarios
        Finally
            Conect.Close()
        End Try
    End Function
    ''' <summary>
    ''' Searches by part of the name. With Mostrar_Excluidos50 True only the Excluido flag filters
    ''' rows; with False, rows whose EstadoSalarial is 'Excluído' are dropped as well.
    ''' </summary>
    Function LISTAR_FUNCIONARIOS_POR_NOME(ByVal Nome_por_Pesquisa50 As String, ByVal Mostrar_Excluidos50 As Boolean) As List(Of FuncionarioResumo1)
        ' Unlike the other list method, the lookup helpers are created once here and reused for
        ' every row.
        Dim Categoria = New CategoriaFuncionario(String_de_conexao_local80)
        Dim Funcao = New FuncaoFuncionario(String_de_conexao_local80)
        Dim Funcionario = New FeriasFuncionario(String_de_conexao_local80)
        Dim Conect As New OleDb.OleDbConnection
        Dim Comm As New OleDb.OleDbCommand
        Conect.ConnectionString = String_de_conexao_local80
        Conect.Open()
        Try

        Dim Campos_de_Selecção As String = "CodigoFuncionario, Nome, Genero, Bi, CodigoCategoriaFuncionario, CodigoFuncaoFuncionario, Morada, Telefone, Email, EstadoSalarial"

        Dim Linha_da_Condição As String = "Excluido = False and Nome Like ?"

        If Mostrar_Excluidos50 = False Then
            Linha_da_Condição = " Excluido = False and Nome Like ? and EstadoSalarial <> 'Excluído'"
        End If
        Comm.CommandText = "SELECT " & Campos_de_Selecção & " FROM tb02Funcionarios WHERE " & Linha_da_Condição & " order by Nome"
        ' OleDb binds ? placeholders by position, so this single parameter fills the Like; the
        ' text is wrapped in % wildcards, e.g. "Ana" becomes "%Ana%" and matches "Mariana Silva".
        Comm.Parameters.AddWithValue("?", "%" & Nome_por_Pesquisa50 & "%")
        Comm.CommandType = CommandType.Text
        Comm.Connection = Conect
        Dim Funcionarios_DT As OleDb.OleDbDataReader
        Funcionarios_DT = Comm.ExecuteReader
        Dim TodosFuncionarios As New List(Of FuncionarioResumo1)

        Dim I As Integer = 0

        Do While Funcionarios_DT.Read
            Dim Funcinarios1 As New FuncionarioResumo1(String_de_conexao_local80)
            I = I + 1
            Funcinarios1.Nº = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(I, 3)
            Funcinarios1.ID = Funcionarios_DT.GetString(0)
            Funcinarios1.NOME_COMPLETO = Funcionarios_DT.GetString(1)
            Funcinarios1.GÊNERO = Funcionarios_DT.GetString(2)
            Funcinarios1.Bi = Funcionarios_DT.GetString(3)
            Funcinarios1.CATEGORIA = Categoria.BUSCAR_NOME_DE_UMA_CATEGORIA_POR_CODIGO(Funcionarios_DT.GetString(4))
            Funcinarios1.FUNÇÃO = Funcao.BUSCAR_NOME_DE_UMA_FUNCAO(Funcionarios_DT.GetString(5))
            Funcinarios1.MORADA = Funcionarios_DT.GetString(6)
            Funcinarios1.TELEFONE = Funcionarios_DT.GetString(7)
            Funcinarios1.EMAIL = Funcionarios_DT.GetString(8)
            Funcinarios1.Estado = Funcionarios_DT.GetString(9)
            Funcinarios1.Esta_de_Feria = Funcionario.ESTE_FUNCIONARIO_ESTA_DE_FERIA_HOJE(Funcinarios1.ID, Now.Date.Date)
            TodosFuncionarios.Add(Funcinarios1)

        Loop
        Return TodosFuncionarios
        Finally
            Conect.Close()
        End Try
    End Function
End Class
