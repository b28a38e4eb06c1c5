' Reads and writes small pieces of registration and user data in an OLE DB database reached
' through dalbenia.String_de_Conexao. Each shared function opens its own connection, runs one SQL
' command and closes it. The registration check counts rows in tb00Registos. The photo functions
' store and read back a user's image path in Tb00Utilizadores, and the update first lets the user
' pick the file through a dialog.
Imports System.Data.OleDb
Imports System.Text
Imports itextsharp.text.pdf
Imports System.IO

Public Class Rapido


    Public Shared Function ESTE_PC_AINDA_NAO_REGISTOU_NENHUM_MODULO() As Boolean
        Dim cn As OleDbConnection = New OleDbConnection
        Dim cmd As OleDbCommand = New OleDbCommand
        Dim reader As OleDbDataReader
        Dim Sql_Tabela As String
        cn.ConnectionString = dalbenia.String_de_Conexao
        cn.Open()
        Dim Texto As String = "Serial <> 'Demo'"

        ' Counts registration rows whose serial is anything other than 'Demo'.
        Sql_Tabela = "SELECT COUNT(Serial) FROM tb00Registos" & " WHERE " & Texto & ""

        cmd.CommandText = Sql_Tabela
        cmd.CommandType = CommandType.Text
        cmd.Connection = cn
        reader = cmd.ExecuteReader()
        reader.Read()
        Dim NaoRegistou As Boolean
        Dim Resultado As Integer = reader.GetInt32(0)

        ' A count of 0 or 1 yields True, and a count of 2 or more yields False.
        If Resultado > 1 Then
            NaoRegistou = False
        Else
            NaoRegistou = True
        End If

        cn.Close()
        Return NaoRegistou
    End Function



    Public Shared Function ACTUALIZAR_CAMINHO_DA_FOTO_DO_UTILIZADOR(ByVal Username50 As String) As Boolean

        Dim Resultado As Boolean = False
        Dim Caminho As String = ""
        Dim OD As OpenFileDialog
        OD = New OpenFileDialog
        OD.Title = "Selecione a foto do utilizador"
        OD.Filter = "Imagens|*.jpg;*.jpeg;*.png"
        OD.FilterIndex = 1
        OD.RestoreDirectory = True

        ' The update runs only when the dialog is confirmed and the chosen file still exists on
        ' disk. Otherwise the function returns False without touching the database.
        If OD.ShowDialog = DialogResult.OK Then
            If IO.File.Exists(OD.FileName) Then
                Caminho = OD.FileName
                Resultado = True
            Else
                Resultado = False
            End If
        Else
            Resultado = False

        End If



        If Resultado Then
            Dim cn As OleDbConnection = New OleDbConnection
            Dim cmd As OleDbCommand = New OleDbCommand
            Dim SQL As String
            Dim Texto As String
            Dim reader As OleDbDataReader
            Dim LinhasAfectadas As Integer

            cn.ConnectionString = dalbenia.String_de_Conexao
            cn.Open()



            Texto = " WHERE NomeDeUsuario = ?"

            SQL = "UPDATE Tb00Utilizadores SET CaminhoDaFoto = ?" & Texto & ""

            cmd.CommandText = SQL
            cmd.CommandType = CommandType.Text
            cmd.Connection = cn
            ' OLE DB binds ? placeholders by position, so these parameters must be added in the
            ' same order as in the SQL, and their names play no part in matching. A Nothing
            ' username is sent as an empty string.
            cmd.Parameters.AddWithValue("@CaminhoDaFoto", Caminho)
            cmd.Parameters.AddWithValue("@NomeDeUsuario", If(Username50, ""))
            reader = cmd.ExecuteReader()
            ' RecordsAffected gives the number of updated rows. Success needs exactly one, so no
            ' match or duplicate usernames both return False.
            LinhasAfectadas = reader.RecordsAffected()
            cn.Close()

            If LinhasAfectadas = 1 Then
                Return True

            Else
                Return False

            End If
        Else
            Return False

        End If

    End Function


    Public Shared Function BUSCAR_CAMINHO_DA_FOTO_DO_UTILIZADOR(ByVal Username50 As String) As String
        Dim cn As OleDbConnection = New OleDbConnection
        Dim cmd As OleDbCommand = New OleDbCommand
        Dim reader As OleDbDataReader
        Dim sql_cmd As String
        Dim CaminhoDaFoto As String
        cn.ConnectionString = dalbenia.String_de_Conexao
        cn.Open()

        sql_cmd = "SELECT CaminhoDaFoto FROM Tb00Utilizadores WHERE NomeDeUsuario = ?"


        cmd.CommandText = sql_cmd
        cmd.CommandType = CommandType.Text
        cmd.Connection = cn
        cmd.Parameters.AddWithValue("@NomeDeUsuario", If(Username50, ""))
        Try
            reader = cmd.ExecuteReader()
            ' If no user matches, Read returns False and GetString throws, as it also does for a
            ' null path. The Finally block still closes the connection.
            reader.Read()
            CaminhoDaFoto = reader.GetString(0)
            reader.Close()
        Finally
            cn.Close()
        End Try
        Return CaminhoDaFoto

    End Function


End Class
