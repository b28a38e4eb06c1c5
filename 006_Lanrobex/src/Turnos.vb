Imports System.Data
Imports System.Data.OleDb
Imports System.Windows.Forms
Public Class Turnos
    Public Property Turno01 As Boolean
    Public Property User_Abre_Turno_1 As String
    Public Property User_Fecha_Turno_1 As String
    Private Property String_de_conexao_local80 As String
    ''' <summary>
    ''' Loads shift one's status for the given day from tb05Diario. If there is no row for that
    ''' date, the shift stays closed and both user names stay Nothing.
    ''' </summary>
    Sub New(ByVal String_de_conexao_local50 As String, ByVal Data50 As Date)
        Me.String_de_conexao_local80 = String_de_conexao_local50
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Dim SQL_Query As String 'Esta varaivel é usada para ajuntar tudo que está acima
        'Gerindo a conexion criada acima: Como abrir a conexao, forcar a sua abertura e Definindo o comando e o tipo de comando
        Conexao.ConnectionString = Me.String_de_conexao_local80
        Conexao.Open()
        Try
        'Vou criar uma condicao laboral que serve para estabelecer o conjunto de condicoes que tem que ser verdasdeiras

        Dim CDC1 As String = " DataRegistoDiario = cdate('" & Data50 & "')"
        Dim Condicao_laboral1 As String = CDC1

        Dim Somente_estes_campos_quero_que_me_respondam1 As String = "TurnoUmAberto, UsernameTurnoUmAbertura, UsernameTurnoUmFecho"

        SQL_Query = "SELECT " & Somente_estes_campos_quero_que_me_respondam1 & " FROM tb05Diario WHERE " & Condicao_laboral1 & ""
        Comando.CommandText = SQL_Query
        Comando.CommandType = System.Data.CommandType.Text
        Comando.Connection = Conexao
        Using Leitor As OleDbDataReader = Comando.ExecuteReader()
        If Leitor.Read() Then
        Me.Turno01 = Leitor.GetBoolean(0)
        Me.User_Abre_Turno_1 = Leitor.GetString(1)
        ' The closing user may be NULL while the shift is still open, so NULL maps to an empty
        ' string. The opening user has no such check.
        Me.User_Fecha_Turno_1 = If(Leitor.IsDBNull(2), String.Empty, Leitor.GetString(2))
        End If
        End Using
        Finally
        Conexao.Close()
        End Try
    End Sub
End Class
