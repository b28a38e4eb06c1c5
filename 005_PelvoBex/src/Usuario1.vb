' Looks up one login user by username in the Usuarios table, joined to tb02Funcionarios to get the
' employee's name, and returns it as a Usuario1 with username, employee code and name filled in.
' When no row matches, an empty Usuario1 is returned.
Imports Torvalor
Imports Lanrobex
Imports System.Data.OleDb
Public Class Usuario1
    Public Property USER_NAME As String
    Public Property NOME As String
    Public Property CODIGO As String

    Public Shared Function BUSCAR(ByVal Username50 As String) As Usuario1
        Using Ligacao10 As New OleDbConnection
        Dim Comando10 As New OleDbCommand
        Ligacao10.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Ligacao10.Open()
        Dim Campos10 As String
        Campos10 = "U.Username, U.CodigoFuncionario, F.Nome"
        Dim Condicao_de_busca10 As String
        Condicao_de_busca10 = "F.CodigoFuncionario = U.CodigoFuncionario" &
                                        " AND U.Username = ?"
        Dim sql10 As String
        sql10 = "SELECT " & Campos10 &
                 " FROM Usuarios as U, tb02Funcionarios as F WHERE " & Condicao_de_busca10 & ""
        Comando10.CommandText = sql10
        Comando10.CommandType = CommandType.Text
        Comando10.Connection = Ligacao10
        ' OLE DB matches parameters by the position of each ? marker, not by name; a Nothing
        ' username is sent as an empty string.
        Comando10.Parameters.AddWithValue("@Username", If(Username50, ""))
        Using dr10 As OleDbDataReader = Comando10.ExecuteReader()
        ' Only the first matching row is used. A username no employee is linked to gives an empty
        ' user.
        If Not dr10.Read() Then Return New Usuario1
        Dim obt10 As New Usuario1
        ' GetString needs all three columns to come back as text, including the employee code.
        obt10.USER_NAME = dr10.GetString(0)
        obt10.CODIGO = dr10.GetString(1)
        obt10.NOME = dr10.GetString(2)
        Return obt10
        End Using
        End Using
    End Function
End Class
