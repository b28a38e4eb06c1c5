' Reads and changes holiday records in the tb02Ferias table through OLE DB. Each instance keeps
' the connection string given to its constructor, and every working method opens its own
' connection, runs one command and closes it, so no state is shared between calls. The update
' methods report success only when exactly one row matched the code. The date check counts records
' that cover a day and are not suspended. Parameters are bound by position to the ? marks, so
' their order in each method must follow the order of the marks in the SQL text.
Imports System.Data.OleDb
Public Class FeriasFuncionario17
    Public Property Numero As Integer
    Public Property Codigo_Feria As String
    Public Property Codigo_Funcionario As String
    Public Property Nome_Funcionario As String
    Public Property Data_Inicio As DateTime
    Public Property Data_Fim As DateTime
    Public Property Comentario As String
    Public Property Suspensas As Boolean

    ''' <summary>
    ''' Set only by the constructor and read by every method that opens a connection.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50

    End Sub

    Public Function ADICIONAR_FERIA(ByVal CodigoFuncionario50 As String, ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date, ByVal Comentario50 As String, ByVal username50 As String, ByVal UsuarioMesmo50 As String) As String




    End Function

    ''' <summary>
    ''' Overwrites both dates, the comment and the username of the row whose CodigoFeria matches. It
    ''' returns True only when RecordsAffected is exactly 1, so an unknown code (0 rows) or a code
    ''' stored twice (2 rows) both give False.
    ''' </summary>
    Public Function ACTUALIZAR(ByVal Codigo_Feria50 As String, ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date, ByVal Comentario50 As String, ByVal username50 As String) As Boolean

        Using conexaoActualizar As New OleDbConnection
        Dim ComandoActualizar As New OleDbCommand

        conexaoActualizar.ConnectionString = String_de_conexao_local80
        conexaoActualizar.Open()

        Dim Seleccao_com_Data_ As String = "DataInicio = cdate(?), DataFim = cdate(?),"
        Dim Seleccao_com_Comentario As String = "Comentario = ?, Username = ?"
        Dim Seleccao_com_Campo_Contador As String = ""
        Dim Seleccao_com_ID_Do_TActoAdmin As String = ""

        ' The last two pieces are empty, so the SET list is just the four fields. The trailing
        ' comma of the date piece joins it to the comment piece.
        Dim Campos_que_Vao_Ser_Actualizados As String = Seleccao_com_Data_ & Seleccao_com_Comentario & Seleccao_com_Campo_Contador & Seleccao_com_ID_Do_TActoAdmin

        Dim ActualizarComando As String = "UPDATE tb02Ferias SET " & Campos_que_Vao_Ser_Actualizados & " WHERE CodigoFeria = ?"

        ComandoActualizar.CommandText = ActualizarComando
        ComandoActualizar.CommandType = CommandType.Text
        ComandoActualizar.Connection = conexaoActualizar
        ' The dates are sent as text made by CStr and turned back into dates by cdate inside the
        ' query. The five values are bound in the order of the ? marks: start, end, comment,
        ' username, code.
        ComandoActualizar.Parameters.AddWithValue("@DataInicio", CStr(Data_Inicio50))
        ComandoActualizar.Parameters.AddWithValue("@DataFim", CStr(Data_Fim50))
        ' A Nothing comment or username is stored as an empty string rather than passed as a null
        ' value.
        ComandoActualizar.Parameters.AddWithValue("@Comentario", If(Comentario50, ""))
        ComandoActualizar.Parameters.AddWithValue("@Username", If(username50, ""))
        ComandoActualizar.Parameters.AddWithValue("@CodigoFeria", If(Codigo_Feria50, ""))

        Dim LeitorDeDados As OleDbDataReader

        ' The UPDATE runs through ExecuteReader, and RecordsAffected on the returned reader gives
        ' the count of changed rows.
        LeitorDeDados = ComandoActualizar.ExecuteReader
        Dim LinhasAfectadas As Integer = LeitorDeDados.RecordsAffected

        conexaoActualizar.Close()

        If LinhasAfectadas = 1 Then
            Return True
        Else
            Return False
        End If
        End Using
    End Function

    ''' <summary>
    ''' Sets the Suspensa flag of one record and returns True only if exactly one row changed.
    ''' </summary>
    Public Function ACTUALIZAR_Estado_De_suspensao(ByVal Codigo_Feria50 As String, ByVal Suspender50 As Boolean) As Boolean

        Dim conexaoActualizar As New OleDbConnection
        Dim ComandoActualizar As New OleDbCommand

        conexaoActualizar.ConnectionString = String_de_conexao_local80
        conexaoActualizar.Open()

        ' Concatenating a Boolean gives the text True or False, which the SQL reads as a boolean
        ' literal. Only the code is bound as a parameter.
        Dim ActualizarComando As String = "UPDATE tb02Ferias SET Suspensa = " & Suspender50 & " WHERE CodigoFeria = ?"

        ComandoActualizar.CommandText = ActualizarComando
        ComandoActualizar.CommandType = CommandType.Text
        ComandoActualizar.Connection = conexaoActualizar
        ComandoActualizar.Parameters.AddWithValue("@CodigoFeria", If(Codigo_Feria50, ""))

        Dim LeitorDeDados As OleDbDataReader

        LeitorDeDados = ComandoActualizar.ExecuteReader
        Dim LinhasAfectadas As Integer = LeitorDeDados.RecordsAffected

        conexaoActualizar.Close()

        If LinhasAfectadas = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Deletes by code and reports the result in a message box instead of a return value. Exactly
    ''' one deleted row shows "Excluído!", and zero or several rows show the failure message.
    ''' </summary>
    Public Sub EXCLUIR(ByVal Codigo_Feria50 As String)
        Dim conexaoExcluir As New OleDbConnection
        Dim ComandoExcluir As New OleDbCommand
        conexaoExcluir.ConnectionString = String_de_conexao_local80
        conexaoExcluir.Open()

        Dim ExcluirComando As String = "DELETE FROM tb02Ferias WHERE CodigoFeria = ?"
        ComandoExcluir.CommandText = ExcluirComando
        ComandoExcluir.CommandType = CommandType.Text
        ComandoExcluir.Connection = conexaoExcluir
        ComandoExcluir.Parameters.AddWithValue("@CodigoFeria", If(Codigo_Feria50, ""))
        Dim leitor As OleDbDataReader = ComandoExcluir.ExecuteReader()
        Dim LinhasAfectadas As Integer = leitor.RecordsAffected
        If LinhasAfectadas = 1 Then
            MessageBox.Show("Excluído!")
        Else
            MessageBox.Show("Falha ao tentar Excluir!")
        End If
        conexaoExcluir.Close()
    End Sub

    Public Function BUSCAR_UMA_FERIAS(ByVal Codigo_Funcao_Funcionario50 As String) As FeriasFuncionario17


    End Function

    Public Function LISTAR_FERIAS_DE_FUNCIONARIOS_RESUMIDOS(ByVal Codigo_Funcionario50 As String) As List(Of FeriasFuncionario17)

    End Function

    ''' <summary>
    ''' Returns True when at least one non-suspended record for the employee has DataInicio &lt;=
    ''' date &lt;= DataFim, with both ends inclusive. For example, a record from the 1st to the 10th
    ''' counts on the 10th, and a suspended record never counts.
    ''' </summary>
    Public Function ESTE_FUNCIONARIO_ESTA_DE_FERIA_HOJE(ByVal Codigo_Funcao_Funcionario50 As String, ByVal Data_Actual50 As Date) As Boolean


        Using Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim Comando_Selecao_By_Estado As String = "CDATE(DataInicio) <= CDATE(?) and CDATE(DataFim) >= CDATE(?) and Suspensa = False and CodigoFuncionario = ?"

        Dim ActualizarComando As String = "SELECT COUNT(CodigoFeria) FROM tb02Ferias WHERE " & Comando_Selecao_By_Estado & ""
        ActualizarComando = ActualizarComando & ""

        Comando.CommandText = ActualizarComando
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' The same date is bound twice because each ? consumes its own parameter.
        Comando.Parameters.AddWithValue("@DataInicio", CStr(Data_Actual50))
        Comando.Parameters.AddWithValue("@DataFim", CStr(Data_Actual50))
        Comando.Parameters.AddWithValue("@CodigoFuncionario", If(Codigo_Funcao_Funcionario50, ""))

        Dim LeitorDeDados As OleDbDataReader
        LeitorDeDados = Comando.ExecuteReader

        ' COUNT always yields one row, so a single Read is enough before reading column 0.
        LeitorDeDados.Read()
        Dim NumeroDeRegistros As Integer = LeitorDeDados.GetInt32(0)

        Conexao.Close()

        If NumeroDeRegistros < 1 Then
            Return False
        Else
            Return True
        End If
        End Using
    End Function

End Class
