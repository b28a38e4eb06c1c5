' Adds, updates, deletes, clears and reads rows of tbAjudaLancamentoContabil through OleDb. An
' instance built with a connection string serves as the data-access object. When BUSCAR_UMA_CONTA
' or LISTAR_CONTAS fill an instance, it also holds one row, with Id carrying the Codigo column and
' Designacao looked up through Conta from Conta_. Each method opens its own connection, runs one
' parameterised statement and closes it, so no connection is shared between calls. ADICIONAR
' derives Codigo from the new Numeracao, and ACTUALIZAR, EXCLUIR and BUSCAR_UMA_CONTA then find
' rows by that Codigo.
Imports System.Data
Imports System.Data.OleDb
Public Class Ajuda80
    ''' <summary>
    ''' Holds the Codigo column, not Numeracao, so this is the value to pass back to ACTUALIZAR,
    ''' EXCLUIR and BUSCAR_UMA_CONTA.
    ''' </summary>
    Public Property Id As String
    Public Property Conta_ As String
    Public Property Designacao As String
    Public Property Operacao As String
    Public Property Debito As Double
    Public Property Credito As Double
    '
    Private Property String_de_conexao_local80 As String
    ''' <summary>
    ''' Only stores the connection string and opens nothing. Every object the read methods create
    ''' gets the same string, so each result can call these methods itself.
    ''' </summary>
    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Any exception from the numbering lookup, from Open or from the insert goes to the caller,
    ''' and the success message is then not shown. MessageBox.Show blocks until the user dismisses
    ''' it.
    ''' </summary>
    Public Sub ADICIONAR(ByVal Conta50 As String, ByVal Operacao50 As String, ByVal Debito50 As Double, ByVal Credito50 As Double)
        'Conta50, Operacao50, Debito, Credito
        Dim NovaNumeracao As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tbAjudaLancamentoContabil", "Numeracao")
        Dim CodigoContaPai As String = ""
        '
        Dim CodigoDaConta As String = CodigoContaPai & Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NovaNumeracao, 3)
        Dim Conexao As OleDbConnection = New OleDbConnection
        Dim Comando As OleDbCommand = New OleDbCommand
        Dim Leitor As OleDbDataReader
        '
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        '
        Dim Campos As String = "Numeracao, Codigo, Conta, Operacao, Debito, Credito"
        ' OleDb binds ? placeholders by position, not by name. The AddWithValue calls below must
        ' stay in the same order as Campos, and the @ names are only labels.
        Dim Valores As String = "?, ?, ?, ?, ?, ?"
        '
        Dim Consulta As String
        Consulta = "INSERT INTO tbAjudaLancamentoContabil (" & Campos & ") VALUES (" & Valores & ")"
        '
        Comando.CommandText = Consulta
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("@Numeracao", NovaNumeracao)
        ' If(x, "") turns a Nothing string into an empty string, so a missing argument is stored
        ' as '' instead of being passed as Nothing.
        Comando.Parameters.AddWithValue("@Codigo", If(CodigoDaConta, ""))
        Comando.Parameters.AddWithValue("@Conta", If(Conta50, ""))
        Comando.Parameters.AddWithValue("@Operacao", If(Operacao50, ""))
        Comando.Parameters.AddWithValue("@Debito", Debito50)
        Comando.Parameters.AddWithValue("@Credito", Credito50)
        ' The INSERT runs through ExecuteReader. The reader is never read, and RecordsAffected is
        ' not checked here.
        Leitor = Comando.ExecuteReader()
        MessageBox.Show("ADICIONADA COM SUCESSO")
        '
        Conexao.Close()
        '
    End Sub
    ''' <summary>
    ''' Rewrites Conta, Operacao, Debito and Credito of the row whose Codigo equals Id50, while
    ''' Numeracao and Codigo stay as they were. The success message appears even when no row
    ''' matched, because the affected count is not checked.
    ''' </summary>
    Public Sub ACTUALIZAR(ByVal Id50 As String, ByVal Conta50 As String, ByVal Operacao50 As String, ByVal Debito50 As Double, ByVal Credito50 As Double)
        '
        Dim Conexao As OleDbConnection = New OleDbConnection
        Dim Comando As OleDbCommand = New OleDbCommand
        Dim Consulta As String
        Dim Leitor As OleDbDataReader
        '
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        '
        Dim CampoXValor As String = "Conta = ?, Operacao = ?, Debito = ?, Credito = ?"
        '
        Consulta = "UPDATE tbAjudaLancamentoContabil SET " & CampoXValor & " WHERE Codigo = ?"
        '
        Comando.CommandText = Consulta
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("@Conta", If(Conta50, ""))
        Comando.Parameters.AddWithValue("@Operacao", If(Operacao50, ""))
        Comando.Parameters.AddWithValue("@Debito", Debito50)
        Comando.Parameters.AddWithValue("@Credito", Credito50)
        ' Codigo is added last because its ? comes after the four SET placeholders. Moving it
        ' earlier would bind Id50 to Conta.
        Comando.Parameters.AddWithValue("@Codigo", If(Id50, ""))
        Leitor = Comando.ExecuteReader()
        MessageBox.Show("ACTUALIZADO COM SUCESSO")
        '
        Conexao.Close()
        '
    End Sub
    ''' <summary>
    ''' Returns True only when exactly one row was deleted. An unknown or empty Id50 deletes 0 rows
    ''' and gives False.
    ''' </summary>
    Public Function EXCLUIR(ByVal Id50 As String) As Boolean
        '
        Dim Conexao As OleDbConnection = New OleDbConnection
        Dim Comando As OleDbCommand = New OleDbCommand
        Dim Consulta As String
        Dim Leitor As OleDbDataReader
        '
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        '
        Dim Condicao80 As String = ""
        '
        Consulta = "DELETE FROM tbAjudaLancamentoContabil WHERE Codigo = ?"
        '
        Comando.CommandText = Consulta
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("@Codigo", If(Id50, ""))
        Leitor = Comando.ExecuteReader()
        '
        Dim NumeroDeRegistoAfectadosOuActualizados As Integer = Leitor.RecordsAffected
        '
        Conexao.Close()
        '
        Return NumeroDeRegistoAfectadosOuActualizados = 1
    End Function
    ''' <summary>
    ''' Removes every row of the table. The result compares the deleted count with 1, so it is True
    ''' only when the table held exactly one row. An empty table, or several rows, gives False even
    ''' though the delete ran.
    ''' </summary>
    Public Function INICIALIZANDO_A_TABELA_APAGANDO_TUDO() As Boolean
        '
        Dim Conexao As OleDbConnection = New OleDbConnection
        Dim Comando As OleDbCommand = New OleDbCommand
        Dim Consulta As String
        Dim Leitor As OleDbDataReader
        '
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        '
        Dim Condicao80 As String = ""
        '
        Consulta = "DELETE FROM tbAjudaLancamentoContabil"
        '
        Comando.CommandText = Consulta
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Leitor = Comando.ExecuteReader()
        '
        Dim NumeroDeRegistoAfectadosOuActualizados As Integer = Leitor.RecordsAffected
        '
        Conexao.Close()
        '
        Return NumeroDeRegistoAfectadosOuActualizados = 1
        '
    End Function
    ''' <summary>
    ''' Returns Nothing when no row has Codigo equal to Id50. The Try/Finally closes the connection
    ''' on that early return, on success and on any exception.
    ''' </summary>
    Public Function BUSCAR_UMA_CONTA(ByVal Id50 As String) As Ajuda80
        '
        Dim Conexao As OleDbConnection = New OleDbConnection
        Dim Comando As OleDbCommand = New OleDbCommand
        Dim Consulta As String
        Dim Leitor As OleDbDataReader
        '
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Try
        Dim Campos80 As String = "Codigo, Conta, Operacao, Debito, Credito"
        Consulta = "SELECT " & Campos80 & " FROM tbAjudaLancamentoContabil WHERE Codigo = ?"
        '
        Dim Consulta00 As String
        Consulta00 = Consulta & ""
        Comando.CommandText = Consulta00
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("@Codigo", If(Id50, ""))
        Leitor = Comando.ExecuteReader()
        If Not Leitor.Read() Then Return Nothing
        '
        Dim Resultado As New Ajuda80(String_de_conexao_local80)
        ' Columns are read by position in Campos80 order: 0 Codigo, 1 Conta, 2 Operacao, 3 Debito,
        ' 4 Credito. GetString and GetDouble raise on DBNull or on a column of another type.
        Resultado.Id = Leitor.GetString(0)
        Resultado.Conta_ = Leitor.GetString(1)
        Resultado.Operacao = Leitor.GetString(2)
        Resultado.Debito = Leitor.GetDouble(3)
        Resultado.Credito = Leitor.GetDouble(4)
        Dim Conta As New Conta(String_de_conexao_local80)
        ' Designacao is not stored in this table. It is looked up from the account code through
        ' Conta while this connection is still open.
        Resultado.Designacao = Conta.BUSCAR_DESIGNACAO_DE_UMA_CONTA_de_qualquer_nivel_POR_CONTA(Resultado.Conta_)
        Return Resultado
        Finally
            Conexao.Close()
        End Try
        '
    End Function
    ''' <summary>
    ''' Returns every row ordered by Codigo, or an empty list when the table is empty. Each row
    ''' triggers its own Conta lookup for Designacao, so ten rows mean ten extra lookups.
    ''' </summary>
    Public Function LISTAR_CONTAS() As List(Of Ajuda80)
        Dim Conexao As OleDbConnection = New OleDbConnection
        Dim Comando As OleDbCommand = New OleDbCommand
        Dim Consulta As String
        Dim Leitor As OleDbDataReader
        '
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Campos As String = "Codigo, Conta, Operacao, Debito, Credito"
        Consulta = "SELECT " & Campos & " FROM tbAjudaLancamentoContabil ORDER BY Codigo"
        '
        Dim Consulta00 As String
        Consulta00 = Consulta & ""
        Comando.CommandText = Consulta00
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Leitor = Comando.ExecuteReader()
        Dim ListaUsuarios69 As New List(Of Ajuda80)
        '
        Do While Leitor.Read
            Dim NovoMesario As New Ajuda80(String_de_conexao_local80)
            NovoMesario.Id = Leitor.GetString(0)
            NovoMesario.Conta_ = Leitor.GetString(1)
            NovoMesario.Operacao = Leitor.GetString(2)
            NovoMesario.Debito = Leitor.GetDouble(3)
            NovoMesario.Credito = Leitor.GetDouble(4)
            Dim Conta As New Conta(String_de_conexao_local80)
            NovoMesario.Designacao = Conta.BUSCAR_DESIGNACAO_DE_UMA_CONTA_de_qualquer_nivel_POR_CONTA(NovoMesario.Conta_)
            ListaUsuarios69.Add(NovoMesario)
        Loop
        '
        Conexao.Close()
        '
        Return ListaUsuarios69
        '
    End Function
End Class
