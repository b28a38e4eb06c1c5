''' <summary>
''' Lists every employee in tb02Funcionarios for a given year and month and marks each one "Sim" or
''' "Não" from ProcessamentoSalarialPessoal's Boolean answer for that employee and period. Each list
''' item is a new PreFolhaDeSalario carrying only the employee code, the name and that flag, while
''' its other properties stay unset.
''' </summary>
Public Class PreFolhaDeSalario

    Public Property Nº As String
    Public Property Id_Procssamento As String
    Public Property CodigoFuncionario As String
    Public Property Nome_do_Funcionario As String
    Public Property Salario_Bruto As String
    Public Property Processado As String
    Public Property SALARIO_LIQUIDO As Double
    Public Property DESPESA_COM_PESSOAL As Double



    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Runs one processed-salary check per employee row, so the list has one entry per row, in the
    ''' order the reader returns them; an empty table gives an empty list.
    ''' </summary>
    Public Function LISTAR_FUNCIONARIOS_COM_PROCESSAMENTO_DE_SALARIOS(ByVal Ano50 As Integer, ByVal Mes50 As Integer) As List(Of PreFolhaDeSalario)

        Using conex = New OleDb.OleDbConnection
        Using cmd = New OleDb.OleDbCommand

        conex.ConnectionString = String_de_conexao_local80
        conex.Open()

        cmd.CommandText = "SELECT CodigoFuncionario, Nome FROM tb02Funcionarios"
        cmd.CommandType = CommandType.Text
        cmd.Connection = conex

        Using leitor_ = cmd.ExecuteReader

        Dim Folhas_De_Salario = New List(Of PreFolhaDeSalario)

        Dim FolhaDeSalario_Nova As PreFolhaDeSalario
        While leitor_.Read

            FolhaDeSalario_Nova = New PreFolhaDeSalario(String_de_conexao_local80)
            ' GetString expects text in both columns, so a null code or name throws here.
            FolhaDeSalario_Nova.CodigoFuncionario = leitor_.GetString(0)
            FolhaDeSalario_Nova.Nome_do_Funcionario = leitor_.GetString(1)

            Dim verificador = New ProcessamentoSalarialPessoal(String_de_conexao_local80)
            Dim foiProcessado As Boolean = verificador.O_SALARIO_DESTE_FUNCIONARIO_FOI_PORCESSADO(FolhaDeSalario_Nova.CodigoFuncionario, Ano50, Mes50)
            If foiProcessado = True Then
                FolhaDeSalario_Nova.Processado = "Sim"
            Else
                FolhaDeSalario_Nova.Processado = "Não"
            End If

            Folhas_De_Salario.Add(FolhaDeSalario_Nova)

        End While

        conex.Close()


        Return Folhas_De_Salario
        End Using
        End Using
        End Using

    End Function



End Class
