''' <summary>
''' Adds one row to a table named by the caller, in the database reached through the shared
''' connection string, and fills only the CodigoEmpresa column with the given company code.
''' </summary>
Public Class Repositorios


    ' Repositório de variáveis de âmbito de recursos humanos

    Public Shared Sub ADICIONAR_REPOSITORIO_DE_VARIAVEIS_DE_R_H(ByVal Nome_da_Tabela80 As String, ByVal Codigo_da_Empresa50 As Integer)

        Dim db = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Dim Conectar_Com_A_Base_de_Dados As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Instrucao As String

        Conectar_Com_A_Base_de_Dados.ConnectionString = db
        Try
        Conectar_Com_A_Base_de_Dados.Open()
        ' Doubling every ] keeps the table name inside its brackets. The value is passed through
        ' the ? placeholder, which OleDb binds by position, so the parameter name below is only a
        ' label.
        Instrucao = ("INSERT INTO [" & Replace(Nome_da_Tabela80, "]", "]]") & "] (CodigoEmpresa) VALUES (?)")

        'EXECUTANDO A INSTRUÇÃO

        Comando.CommandText = Instrucao
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conectar_Com_A_Base_de_Dados
        Comando.Parameters.AddWithValue("@CodigoEmpresa", Codigo_da_Empresa50)

        Dim Leitor As OleDb.OleDbDataReader = Comando.ExecuteReader()
        Leitor.Close()

        MessageBox.Show("ADICIONADA COM SUCESSO")
        Finally
        Conectar_Com_A_Base_de_Dados.Close()
        Comando.Dispose()
        End Try

    End Sub


End Class
