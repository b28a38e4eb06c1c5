' Lists treasury entries for the report. The requested nature is widened into four names that fill
' the IN placeholders. The dates become a half-open day range, and rows are returned in date
' order, numbered from 1.
Imports System.Data.OleDb
''' <summary>
''' One income or expense entry of the treasury (FrmEntradaSaidaJustifica) between two days, as
''' tb08Gastos keeps them: Receita or Entrada for income, any other nature for expenses (Despesa,
''' Saída), as Gastos counts them; excluded entries stay out.
''' </summary>
Public Class EntradaSaidaJustificaRELATORIO
    Public Property NumeroOrdem As Integer
    Public Property DataDoRegisto As String
    Public Property Natureza As String
    Public Property Comentario As String
    Public Property Valor As Double
    Public Property ValorCaixa As Double
    Public Property ValorBanco As Double

    Public Shared Function LISTAR(ByVal Natureza50 As String, ByVal Inicio50 As String, ByVal Fim50 As String) As List(Of EntradaSaidaJustificaRELATORIO)
        ' The array always holds four names, one for each "?" in IN. For example, "Despesa" gives
        ' Despesa, Despesa, Saída, Saida, and the repeated name does no harm in IN.
        Dim Naturezas As String() = {Natureza50, "Despesa", "Saída", "Saida"}
        ' Only Entrada or Receita selects the income names. "Receita" appears twice to keep the
        ' count at four.
        If UCase(Natureza50) = "ENTRADA" Or UCase(Natureza50) = "RECEITA" Then Naturezas = {Natureza50, "Receita", "Entrada", "Receita"}
        Dim Conexao As New OleDbConnection(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim Comando As New OleDbCommand("SELECT DataRegistoDiario, Operacao, Comentario, ValorGasto, ValorCaixa, ValorBanco FROM tb08Gastos" &
            " WHERE Operacao IN (?, ?, ?, ?) AND Excluido = ? AND DataRegistoDiario >= ? AND DataRegistoDiario < ? ORDER BY DataRegistoDiario", Conexao)
        ' The parameters are positional, so the four names are added first, then Excluido, then
        ' the two dates.
        For Each Nome As String In Naturezas
            Comando.Parameters.AddWithValue("?", Nome)
        Next
        Comando.Parameters.AddWithValue("?", False)
        ' CDate parses the text with the current culture, and .Date drops any time of day.
        Comando.Parameters.Add("?", OleDbType.Date).Value = CDate(Inicio50).Date
        ' The end bound is the day after Fim50, compared with "<". This includes entries made at
        ' any time on the last day: an end of 31/01 gives "< 01/02 00:00".
        Comando.Parameters.Add("?", OleDbType.Date).Value = CDate(Fim50).Date.AddDays(1)
        Conexao.Open()
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader()
        Dim Lista As New List(Of EntradaSaidaJustificaRELATORIO)
        While Leitor.Read()
            ' A NULL amount in any of the three value columns becomes 0.
            Lista.Add(New EntradaSaidaJustificaRELATORIO With {.NumeroOrdem = Lista.Count + 1, .DataDoRegisto = CDate(Leitor(0)).ToShortDateString(), .Natureza = Leitor(1) & "",
                .Comentario = Leitor(2) & "", .Valor = If(IsDBNull(Leitor(3)), 0, Leitor(3)), .ValorCaixa = If(IsDBNull(Leitor(4)), 0, Leitor(4)), .ValorBanco = If(IsDBNull(Leitor(5)), 0, Leitor(5))})
        End While
        Conexao.Close()
        Return Lista
    End Function
End Class
