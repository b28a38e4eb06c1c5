' One query reads every entry of the movements dated on the given day and turns each row into a
' journal line. Lines are numbered 1, 2, 3 in the order the reader returns them, which follows the
' movements' and then the entries' numbering.
Imports System.Data.OleDb
''' <summary>
''' One line of the day's journal (F04DiarioDeTodasContaR): an entry of a movement of that day, the
''' account it debits or credits, in the order the movements were made.
''' </summary>
Public Class LivroDiarioRELATORIO
    Public Property NumeroOrdem As Integer
    Public Property DataDoMovimento As String
    Public Property CodigoMovimento As String
    Public Property Historico As String
    Public Property CodigoConta As String
    Public Property Debito As Double
    Public Property Credito As Double

    Public Shared Function LISTAR_OPERACOES_DO_DIA(ByVal Dia50 As Date) As List(Of LivroDiarioRELATORIO)
        Dim Conexao As New OleDbConnection(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The range runs from midnight of the day up to but not including the next midnight, so
        ' times within the day count: for 5 March, from 5 March 00:00 until before 6 March 00:00.
        ' A movement without entries gives no line.
        Dim Sql As String = "SELECT M.DataRegistoDiario, M.CodigoMovimento, M.Historico, L.CodigoConta, L.Debito, L.Credito FROM tb05Movimentos AS M, tb05Lancamentos AS L" &
            " WHERE L.CodigoMovimento = M.CodigoMovimento AND M.DataRegistoDiario >= ? AND M.DataRegistoDiario < ? ORDER BY M.Numeracao, L.Numeracao"
        Dim Comando As New OleDbCommand(Sql, Conexao)
        ' OleDb parameters are positional; these two must stay in the order of the question marks.
        Comando.Parameters.Add("?", OleDbType.Date).Value = Dia50.Date
        Comando.Parameters.Add("?", OleDbType.Date).Value = Dia50.Date.AddDays(1)
        Conexao.Open()
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader()
        Dim Lista As New List(Of LivroDiarioRELATORIO)
        While Leitor.Read()
            ' Count is read before Add, so the first line is 1. Appending "" turns null text into
            ' an empty string, and null amounts become 0.
            Lista.Add(New LivroDiarioRELATORIO With {.NumeroOrdem = Lista.Count + 1, .DataDoMovimento = CDate(Leitor(0)).ToShortDateString(), .CodigoMovimento = Leitor(1) & "",
                .Historico = Leitor(2) & "", .CodigoConta = Leitor(3) & "", .Debito = If(IsDBNull(Leitor(4)), 0, Leitor(4)), .Credito = If(IsDBNull(Leitor(5)), 0, Leitor(5))})
        End While
        Conexao.Close()
        Return Lista
    End Function
End Class
