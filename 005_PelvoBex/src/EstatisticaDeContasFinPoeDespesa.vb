' Totals spending per class code by running a grouped SUM query over tb08Gastos through OLE DB.
' Each result row becomes an item holding the code and its total, with the same literal text as
' the name.
Imports System.Data.OleDb

Public Class EstatisticaDeContasFinPoeDespesa
    Public NomeClasse As String
    Public CodigoClasse As String
    Public Valor As Double
    Public Shared Function LISTAR() As List(Of EstatisticaDeContasFinPoeDespesa)

        Dim Conn1 As New OleDbConnection
        Dim Comm1 As New OleDbCommand
        Conn1.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Conn1.Open()
        Dim Condicao As String
        ' Condicao is appended straight after the table name, so any filter put here must begin
        ' with a space and WHERE.
        Condicao = ""

        Dim Colunas As String
        Colunas = "CodigoClasseGasto, SUM(ValorGasto)"
        Dim Sql As String
        Sql = "SELECT " & Colunas & " FROM tb08Gastos" & Condicao & " Group BY CodigoClasseGasto"
        Comm1.CommandText = Sql
        MessageBox.Show(Sql)
        Comm1.CommandType = CommandType.Text
        Comm1.Connection = Conn1
        Dim dr As OleDbDataReader
        dr = Comm1.ExecuteReader

        Dim Lista1 As New List(Of EstatisticaDeContasFinPoeDespesa)

        Do While (dr.Read())
            Dim Item1 As New EstatisticaDeContasFinPoeDespesa

            ' Column 0 is the grouped code and column 1 its sum, matching the order in Colunas.
            Item1.CodigoClasse = dr.Item(0)
            Item1.Valor = dr.Item(1)
            Item1.NomeClasse = "xxxxxxxxxxx"

            Lista1.Add(Item1)
        Loop

        Conn1.Close()
        Return Lista1

    End Function
End Class
