' Lists the company's bank accounts for a report by joining tb12ContasBancarias with tb12Bancos on
' bank code. It keeps only accounts flagged to appear on the invoice and not marked as excluded.
' Each returned row becomes one item numbered from 1 in read order, carrying account number, IBAN,
' bank full name and abbreviation.
Imports System.Data.OleDb
Imports Lanrobex
Public Class ContaBancariaRELATORIO
    Public Property NumeroOrdem10 As Integer
    Public Property NomeCompletoDoBanco10 As String
    Public Property ApelidoDoBanco10 As String
    Public Property NumeroDeConta10 As String
    Public Property NumeroIBAN10 As String

    Public Shared Function LISTAR_TODAS_CONTAS_DESTA_EMPRESA() As List(Of ContaBancariaRELATORIO)
        Dim Conex As New OleDbConnection
        Dim Comando As New OleDbCommand
        Dim Registos As OleDbDataReader
        Conex.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Conex.Open()
        Try
        ' Concatenating the Booleans writes their text forms, True and False, into the SQL, so the
        ' filter depends on the provider accepting those literals.
        Dim Frase_filtro01 As String = " WHERE CB.CodigoDoBanco = B.CodigoDoBanco and CB.ApareceNaFactura = " & True & " and CB.Excluido = " & False
        Dim Frase_Sql As String = "CB.NumeroDeConta, CB.Iban, B.Designacao, B.Abreviatura"
        Comando.CommandText = "SELECT " & Frase_Sql & " FROM tb12ContasBancarias as CB,tb12Bancos as B" & Frase_filtro01 & ""
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conex
        Registos = Comando.ExecuteReader
        Dim Lista As New List(Of ContaBancariaRELATORIO)
        Dim Numero As Integer = 0
        Do While Registos.Read
            Numero += 1
            Dim mItem As New ContaBancariaRELATORIO
            mItem.NumeroOrdem10 = Numero
            ' Ordinals follow the SELECT order; a NULL in any column makes GetString throw, and
            ' Finally still closes the connection.
            mItem.NumeroDeConta10 = Registos.GetString(0)
            mItem.NumeroIBAN10 = Registos.GetString(1)
            mItem.NomeCompletoDoBanco10 = Registos.GetString(2)
            mItem.ApelidoDoBanco10 = Registos.GetString(3)
            Lista.Add(mItem)
        Loop
        Return Lista
        Finally
            Conex.Close()
        End Try
    End Function
End Class
