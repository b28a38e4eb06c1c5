''' <summary>
''' Holds one employee's monthly attendance summary and builds the list of them for a given month
''' and year. Lista_de_Controlo_Salarial_Mensal reads the employees of tb02Funcionarios. For each
''' one it asks FuncionarioAssinante for absence counts, HoraExtra for overtime and Deslocacao for
''' trips in that month, all through the connection string kept from the constructor. The reader and
''' connection are closed in the Finally block.
''' </summary>
Public Class FuncionarioResumo2
    Public Property Nº As String
    Public Property ID As String
    Public Property NOME_COMPLETO As String
    Public Property CATEGORIA As String
    Public Property FUNÇÃO As String
    Public Property Faltas_Just As Integer
    Public Property Faltas_N_Just As Integer
    Public Property Total_Faltas As Integer
    Public Property Deslocacoes As Integer
    Public Property H_Extras As Integer
    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Function Lista_de_Controlo_Salarial_Mensal(ByVal Mes50 As Integer, ByVal Ano50 As Integer) As List(Of FuncionarioResumo2)

        Dim Funcionario = New FuncionarioAssinante(String_de_conexao_local80)
        Dim Conect As New OleDb.OleDbConnection
        Dim Comm As New OleDb.OleDbCommand
        Conect.ConnectionString = String_de_conexao_local80
        Conect.Open()
        ' No WHERE and no ORDER BY, so every row is returned whatever its Excluido flag, in the
        ' order the provider yields; Genero is selected but never read.
        Comm.CommandText = "SELECT CodigoFuncionario, Nome, Genero, CodigoCategoriaFuncionario, CodigoFuncaoFuncionario FROM tb02Funcionarios"
        Comm.CommandType = CommandType.Text
        Comm.Connection = Conect
        ' Starts as Nothing so the Finally block can tell whether ExecuteReader got as far as
        ' opening a reader.
        Dim Funcionarios_DT As OleDb.OleDbDataReader = Nothing
        Try
        Funcionarios_DT = Comm.ExecuteReader
        Dim Viatura = New Deslocacao(String_de_conexao_local80)
        Dim Todos_Funcionarios_Resumo As New List(Of FuncionarioResumo2)
        Dim I As Integer = 0
        Dim Hora_Extra = New HoraExtra(String_de_conexao_local80)
        Do While Funcionarios_DT.Read
            Dim Funcinarios1 As New FuncionarioResumo2(String_de_conexao_local80)
            I = I + 1
            ' Numbered as plain text with no padding: 1, 2, … 10.
            Funcinarios1.Nº = CStr(I)
            Funcinarios1.ID = Funcionarios_DT.GetString(0)
            Funcinarios1.NOME_COMPLETO = Funcionarios_DT.GetString(1)
            ' Category and function are stored as the codes read from columns 3 and 4, not looked
            ' up as names.
            Funcinarios1.CATEGORIA = Funcionarios_DT.GetString(3)
            Funcinarios1.FUNÇÃO = Funcionarios_DT.GetString(4)
            ' CONTAR_FALTAS takes year before month, while the overtime and trip counters below
            ' take month before year; the last argument (2, 1, 0) selects which count fills each
            ' property.
            Funcinarios1.Faltas_Just = Funcionario.CONTAR_FALTAS_DESTE_FUNCIONARIO_NESTE_MES(Funcinarios1.ID, Ano50, Mes50, 2)
            Funcinarios1.Faltas_N_Just = Funcionario.CONTAR_FALTAS_DESTE_FUNCIONARIO_NESTE_MES(Funcinarios1.ID, Ano50, Mes50, 1)
            Funcinarios1.Total_Faltas = Funcionario.CONTAR_FALTAS_DESTE_FUNCIONARIO_NESTE_MES(Funcinarios1.ID, Ano50, Mes50, 0)
            Funcinarios1.H_Extras = Hora_Extra.CONTA_HORAS_EXTRAS_DE_UM_MES(Funcinarios1.ID, Mes50, Ano50)
            Funcinarios1.Deslocacoes = Viatura.CONTA_DESLOCACOES_DE_UM_MES(Funcinarios1.ID, Mes50, Ano50)
            Todos_Funcionarios_Resumo.Add(Funcinarios1)
        Loop
        Return Todos_Funcionarios_Resumo
        Finally
            If Funcionarios_DT IsNot Nothing Then Funcionarios_DT.Close()
            Conect.Close()
        End Try

    End Function

End Class
