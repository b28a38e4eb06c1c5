''' <summary>
''' Creates a placeholder employee row in tb02Funcionarios and returns its code. It takes the next
''' Numeracao from Torvalor.Buscas and formats it to a 3-character code. It then inserts through OLE
''' DB positional "?" parameters, so the Add calls must follow the column list exactly. Function and
''' category are stored as literal '0', and birth, identity-document and entry dates all get today's
''' date. The Finally block closes the connection even when the insert throws, and in that case no
''' code is returned.
''' </summary>
Public Class AssistentedeFuncionario
    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Function ADD_INICIALIZADO() As String
        Dim Campos, Codigo, Comando As String
        Dim C As OleDb.OleDbConnection
        Dim CMD As OleDb.OleDbCommand
        Dim Data_de_hoje As Date
        Dim R As OleDb.OleDbDataReader
        Dim Numeracao As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb02Funcionarios", "Numeracao")
        Codigo = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Numeracao, 3)
        C = New OleDb.OleDbConnection
        CMD = New OleDb.OleDbCommand
        C.ConnectionString = String_de_conexao_local80
        C.Open()
        Try
        Data_de_hoje = Now.Date.Date
        Campos = "Numeracao, CodigoFuncionario, CodigoFuncaoFuncionario, CodigoCategoriaFuncionario, DataNascimento, DataBi, DataIngresso"
        Dim Valores As String
        Valores = "?, ?, '0', '0', ?, ?, ?"
        Comando = "INSERT INTO tb02Funcionarios (" & Campos & ") VALUES (" & Valores & ")"
        CMD.CommandText = Comando
        CMD.CommandType = CommandType.Text
        CMD.Connection = C
        CMD.Parameters.AddWithValue("?", Numeracao)
        CMD.Parameters.AddWithValue("?", Codigo)
        CMD.Parameters.Add("?", OleDb.OleDbType.Date).Value = Data_de_hoje
        CMD.Parameters.Add("?", OleDb.OleDbType.Date).Value = Data_de_hoje
        CMD.Parameters.Add("?", OleDb.OleDbType.Date).Value = Data_de_hoje
        R = CMD.ExecuteReader
        R.Close()
        MessageBox.Show("FUNCIONARIO INICIALIZADO")
        Finally
        C.Close()
        End Try
        Return Codigo
    End Function

End Class
