' Reads one text setting from the local database's tbConfVariaveisstring table and returns its
' Valor column, choosing the setting's name from the caller's argument.
Imports System.Data
Imports System.Data.OleDb
Public Class BuscaRapida
    Public Shared Function BUSCAR_CODIGO_OU_NOME_DO_MOMENTO_RAIZ(ByVal Nome_ou_COdigo50 As String) As String
        Dim Tipo50 As String
        Tipo50 = "NomeDoMemento"
        ' Only the exact text "Codigo" selects the code entry; any other input, including Nothing,
        ' keeps the name entry.
        If Nome_ou_COdigo50 = "Codigo" Then
            Tipo50 = "CodigigoDoMemento"
        End If
        Dim saida50 As String
        Dim aa_Conn50 As New OleDbConnection
        Dim modulo_cmd50 As New OleDbCommand
        aa_Conn50.ConnectionString = Raiz.BUSCAR_STRING_DE_CONEXAO_LOCAL()
        aa_Conn50.Open()
        ' Open sits outside the Try, so a failed open skips the Finally.
        Try
        Dim sql50 As String
        sql50 = "SELECT Valor FROM tbConfVariaveisstring WHERE Nome = '" + Tipo50 + "'"
        modulo_cmd50.CommandText = sql50
        modulo_cmd50.CommandType = CommandType.Text
        modulo_cmd50.Connection = aa_Conn50
        Dim aa_rd50 As OleDbDataReader
        aa_rd50 = modulo_cmd50.ExecuteReader
        ' Only the first matching row is read; with no row, GetString throws and the connection
        ' is still closed.
        aa_rd50.Read()
        saida50 = aa_rd50.GetString(0)
        Return saida50
        Finally
        ' This runs after the Return or any exception, so the connection is always closed.
        aa_Conn50.Close()
        End Try
    End Function
End Class
