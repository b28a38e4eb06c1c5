''' <summary>
''' Each instance holds one overtime record from tb02HorasExtras and also does the data access for
''' that table, opening a fresh OleDb connection for every call from the connection string given to
''' the constructor. BUSCAR_UMA_HORA_EXTRA loads one row into a new instance.
''' LISTAR_HORAS_EXTRAS_DE_UM_FUNCIONARIO finds a worker's codes and loads each one through
''' BUSCAR_UMA_HORA_EXTRA. The add, update and delete methods write the table and report the outcome
''' in a message box. CONTA_HORAS_EXTRAS_DE_UM_MES sums a month's quantities, which
''' BUSCAR_SUBSSIDIO_DE_HORAS_EXTRAS_DESTE_FUNCIONARIO_NESTE_MES turns into a money amount.
''' </summary>
Public Class HoraExtra

    Public Property Codigo_Hora_Extra As String
    Public Property Data_Trabalho As Date
    Public Property Data_Registo As Date
    Public Property Quantidade As Integer
    Public Property Comentario As String
    Public Property Codigo_Funcionario As String
    ''' <summary>
    ''' Filled from the UsuarioMesmo column, not from Username, when a row is loaded.
    ''' </summary>
    Public Property Username2 As String
    ''' <summary>
    ''' Handed on to every instance created here, so loaded records can run their own queries
    ''' against the same database.
    ''' </summary>
    Private Property String_de_conexao_local As String

    Public Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Matches on both the worker code and the overtime code and maps only the first row read into
    ''' a new instance; the reader and connection are closed in Finally whether the mapping succeeds
    ''' or throws.
    ''' </summary>
    Public Function BUSCAR_UMA_HORA_EXTRA(CodigoFuncionario50 As String, Hora_Extra50 As String) As HoraExtra
        Dim ConexaoBD As New System.Data.OleDb.OleDbConnection
        Dim Comandobd As New System.Data.OleDb.OleDbCommand
        ConexaoBD.ConnectionString = String_de_conexao_local
        ConexaoBD.Open()
        Dim Condicao As String = "CodigoFuncionario = ? " _
        & " AND CodigoHoraExtra = ?"
        Dim Campos_1 As String = "CodigoFuncionario, CodigoHoraExtra, DataTrabalho, DataRegisto,"
        Dim Campos_2 As String = "Comentario, Username, Quantidade, UsuarioMesmo"
        Dim Campos As String = Campos_1 & Campos_2
        Dim Var As String = "SELECT " & Campos & " FROM tb02HorasExtras WHERE " & Condicao & ""
        Comandobd.CommandText = Var
        Comandobd.CommandType = CommandType.Text
        Comandobd.Connection = ConexaoBD
        ' OleDb binds ? placeholders by position, not by name, so these Add calls must stay in the
        ' same order as the conditions in the WHERE text.
        Comandobd.Parameters.AddWithValue("?", CodigoFuncionario50)
        Comandobd.Parameters.AddWithValue("?", Hora_Extra50)
        Dim leitor As System.Data.OleDb.OleDbDataReader
        leitor = Comandobd.ExecuteReader
        Try
            leitor.Read()
            Dim c As New HoraExtra(String_de_conexao_local)
            ' Item indexes follow the column order written in Campos_1 and Campos_2, so reordering
            ' those strings shifts every assignment below; a NULL value makes the implicit
            ' conversion throw.
            c.Codigo_Funcionario = leitor.Item(0)
            c.Codigo_Hora_Extra = leitor.Item(1)
            c.Data_Trabalho = leitor.Item(2)
            c.Data_Registo = leitor.Item(3)
            c.Comentario = leitor.Item(4)
            Dim Nome As String = leitor.Item(5)
            c.Quantidade = leitor(6)
            c.Username2 = leitor.Item(7)
            Return c
        Finally
            leitor.Close()
            ConexaoBD.Close()
        End Try
    End Function
    Public Sub ADICIONAR_HORA_EXTRA(CodigoFuncionario50 As String, Data_Trabalho50 As Date,
 Data_Registo50 As Date, Comentario50 As String, Username50 As String,
 UsuarioMesmo50 As String, Quantidade50 As Integer)
        'preparar a insercao de dados'
        Dim Numero As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local, "tb02HorasExtras", "Numeracao")
        ' The code is the prefix followed by the unpadded number, so Numero 12 gives Hex012 and
        ' Numero 123 gives Hex0123; the same Numero is also stored in Numeracao.
        Dim Codigo As String = "Hex0" & Numero
        Dim Conexaobd As New System.Data.OleDb.OleDbConnection
        Dim Comando As New System.Data.OleDb.OleDbCommand
        Conexaobd.ConnectionString = String_de_conexao_local
        Conexaobd.Open()
        Dim _Campos As String = "Numeracao, CodigoFuncionario, CodigoHoraExtra," _
     & " DataTrabalho, DataRegisto, Comentario, Username, Quantidade, UsuarioMesmo"

        Dim Novalinha As String
        Dim extracao_datas = Data_Trabalho50
        Dim extracao_data_registo = Data_Registo50

        ' There are nine placeholders, one per column in _Campos, and the parameters below are
        ' added in that same column order because OleDb matches them by position.
        Novalinha = "?, ?, ?, ?, ?, ?, ?, ?, ?"
        Dim _Valores As String = "" & Novalinha & ""
        Dim Comando1 As String = "INSERT INTO tb02HorasExtras (" & _Campos & ") VALUES (" & _Valores & ")"
        Comando.CommandText = Comando1
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexaobd
        Comando.Parameters.AddWithValue("?", Numero)
        Comando.Parameters.AddWithValue("?", CodigoFuncionario50)
        Comando.Parameters.AddWithValue("?", Codigo)
        ' The two dates are bound with an explicit OleDbType.Date instead of AddWithValue.
        Comando.Parameters.Add("?", System.Data.OleDb.OleDbType.Date).Value = extracao_datas
        Comando.Parameters.Add("?", System.Data.OleDb.OleDbType.Date).Value = extracao_data_registo
        Comando.Parameters.AddWithValue("?", Comentario50)
        Comando.Parameters.AddWithValue("?", Username50)
        Comando.Parameters.AddWithValue("?", Quantidade50)
        Comando.Parameters.AddWithValue("?", UsuarioMesmo50)
        Dim leitor As System.Data.OleDb.OleDbDataReader
        leitor = Comando.ExecuteReader()
        ' The message is shown as soon as ExecuteReader returns, without checking how many rows
        ' were written.
        MessageBox.Show("adicionado com sucesso!")
        Conexaobd.Close()
    End Sub
    Public Sub ACTUALIZAR(ByVal Codigo_Hora_Extra50 As String, ByVal Quantidade50 As Integer)
        Dim ConexaoBD As New System.Data.OleDb.OleDbConnection
        Dim Comandobd As New System.Data.OleDb.OleDbCommand
        ConexaoBD.ConnectionString = String_de_conexao_local
        ConexaoBD.Open()
        ' Only CodigoHoraExtra selects the row; Quantidade is added first because it fills the
        ' first placeholder.
        Dim Comindo As String = "UPDATE tb02HorasExtras SET Quantidade = ? WHERE CodigoHoraExtra = ?"
        Comandobd.CommandText = Comindo
        Comandobd.CommandType = CommandType.Text
        Comandobd.Connection = ConexaoBD
        Comandobd.Parameters.AddWithValue("?", Quantidade50)
        Comandobd.Parameters.AddWithValue("?", Codigo_Hora_Extra50)
        Dim leitor As System.Data.OleDb.OleDbDataReader
        leitor = Comandobd.ExecuteReader
        Dim Contagem As Integer
        Contagem = leitor.RecordsAffected
        ' Exactly 1 affected record counts as success; 0 (unknown code) or several matching rows
        ' both show the failure message.
        If Contagem = 1 Then MessageBox.Show("ACTUALIZADO!") Else MessageBox.Show("Falha ao tentar Actualizar!")
        ConexaoBD.Close()
    End Sub
    Public Sub ELIMINAR_HORA_EXTRA_POR_CODIGO(ByVal CodigoFuncionario50 As String,
   ByVal Codigo_Hora_Extra50 As String)
        Dim ConexaoBD As New System.Data.OleDb.OleDbConnection
        Dim Comandobd As New System.Data.OleDb.OleDbCommand
        ConexaoBD.ConnectionString = String_de_conexao_local
        ConexaoBD.Open()
        Dim Condicao As String = "CodigoFuncionario = ?" _
        & " AND CodigoHoraExtra = ?"
        ' Both codes must match, so an overtime code that belongs to another worker deletes
        ' nothing and ends in the failure message.
        Dim Comando As String = "DELETE FROM tb02HorasExtras WHERE " & Condicao & ""
        Comandobd.CommandText = Comando
        Comandobd.CommandType = CommandType.Text
        Comandobd.Connection = ConexaoBD
        Comandobd.Parameters.AddWithValue("?", CodigoFuncionario50)
        Comandobd.Parameters.AddWithValue("?", Codigo_Hora_Extra50)
        Dim leitor As System.Data.OleDb.OleDbDataReader
        leitor = Comandobd.ExecuteReader
        Dim N_Registos_Excluidos As Integer
        N_Registos_Excluidos = leitor.RecordsAffected
        If N_Registos_Excluidos = 1 Then MessageBox.Show("Subssídio excluído!") Else MessageBox.Show("Falha ao excluir!")
        ConexaoBD.Close()
    End Sub
    Public Function BUSCAR_SUBSSIDIO_DE_HORAS_EXTRAS_DESTE_FUNCIONARIO_NESTE_MES _
 (ByVal Codigo_Funcionario50 As String, ByVal MesNumerico50 As Integer, ByVal Ano50 As Integer) As Double
        Dim F As New Funcionario(String_de_conexao_local)
        Dim C As New CategoriaFuncionario(String_de_conexao_local)
        Dim n As Integer
        ' n is the month's summed Quantidade, not a count of rows.
        n = CONTA_HORAS_EXTRAS_DE_UM_MES(Codigo_Funcionario50, MesNumerico50, Ano50)
        Dim salario_sem_subplementos_da_hora As Double
        salario_sem_subplementos_da_hora = F.BUSCAR_SALARIO_HORA_DE_UM_FUNCIONARIO(Codigo_Funcionario50)
        'A taxa de hora extra'
        Dim Taxa_da_hora As Double
        Taxa_da_hora = C.BUSCAR_taxa_da_HORA_EXTRA_DETE_CARA(Codigo_Funcionario50)
        'O valor de CADA HORA EXTRA
        Dim Valor_Cada_Hora_Extra As Double
        ' Taxa_da_hora is treated as a percentage: a rate of 50 adds half the hourly salary.
        Valor_Cada_Hora_Extra = salario_sem_subplementos_da_hora * (Taxa_da_hora / 100)
        'O valor total'
        Dim Total As Double
        ' Each hour pays the base hourly salary plus the extra, times n. For example, 10 + 5 = 15
        ' per hour, and n = 4 gives 60; n = 0 gives 0.
        Total = (salario_sem_subplementos_da_hora + Valor_Cada_Hora_Extra) * n
        Return Total
    End Function
    Public Function CONTA_HORAS_EXTRAS_DE_UM_MES(ByVal Codigo_Funcionario50 As String,
 ByVal MesNumerico50 As Integer, Ano50 As Integer) As Integer
        Dim Conexaobd As New System.Data.OleDb.OleDbConnection
        Dim Comando As New System.Data.OleDb.OleDbCommand
        'seleccionar o item'
        Conexaobd.ConnectionString = String_de_conexao_local
        Conexaobd.Open()
        Dim Condicao As String = "CodigoFuncionario = ?"
        'a condicao do mes'
        Dim Mes_condicao As String = " AND month(DataTrabalho) = " & MesNumerico50 & " and year(DataTrabalho) = " & Ano50 & ""
        Dim Condicao2 As String = Condicao & Mes_condicao
        Dim Comando2 As String = "SELECT Quantidade FROM tb02HorasExtras WHERE " & Condicao2 & ""
        Comando.CommandText = Comando2
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexaobd
        Comando.Parameters.AddWithValue("?", Codigo_Funcionario50)
        Dim Leitor As System.Data.OleDb.OleDbDataReader
        Leitor = Comando.ExecuteReader()
        'percorrer os resultados'
        Dim i As Integer = 0
        ' Adds Quantidade across every matching row; no rows leaves 0, and GetInt32 expects the
        ' column to hold a 32-bit integer.
        While Leitor.Read()
            i = i + Leitor.GetInt32(0)
        End While
        Conexaobd.Close()
        Return i
    End Function
    Public Function LISTAR_HORAS_EXTRAS_DE_UM_FUNCIONARIO(ByVal CodigoFuncionario50 As String) _
 As List(Of HoraExtra)
        Dim He As New HoraExtra(String_de_conexao_local)
        Dim Conexaobd As New System.Data.OleDb.OleDbConnection
        Dim Comando As New System.Data.OleDb.OleDbCommand
        'seleccionar o item'
        Conexaobd.ConnectionString = String_de_conexao_local
        Conexaobd.Open()
        Dim Condicao As String = "CodigoFuncionario = ?"
        ' Only the codes are selected here; the full rows come from one further query per code, so
        ' n records cost n + 1 queries.
        Dim Comando2 As String = "SELECT CodigoHoraExtra FROM tb02HorasExtras WHERE " & Condicao & ""
        Comando.CommandText = Comando2
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexaobd
        Comando.Parameters.AddWithValue("?", CodigoFuncionario50)
        Dim Leitor As System.Data.OleDb.OleDbDataReader
        Leitor = Comando.ExecuteReader()
        'percorrer os resultados'
        Dim i As Integer = 0
        Dim HorasExtras_Deste_Funcionario As New List(Of HoraExtra)
        While Leitor.Read()
            i = i + 1
            Dim Hora_Extra_Em_Curso As New HoraExtra(String_de_conexao_local)
            Dim Codigo_Hora_Extra As String = Leitor.GetString(0)
            ' He only serves as the loader; each call opens a second connection of its own while
            ' this reader is still open.
            Hora_Extra_Em_Curso = He.BUSCAR_UMA_HORA_EXTRA(CodigoFuncionario50, Codigo_Hora_Extra)
            HorasExtras_Deste_Funcionario.Add(Hora_Extra_Em_Curso)

        End While
        Conexaobd.Close()
        Return HorasExtras_Deste_Funcionario
    End Function
End Class
