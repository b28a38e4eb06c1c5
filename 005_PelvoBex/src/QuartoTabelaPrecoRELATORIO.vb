' Reads every room service not marked deleted, with its category's name, from the two room tables
' joined on the category code. Each row becomes a numbered line of the price list, in the query's
' order: by category name, then by price before tax. The caller's colour flag is copied onto every
' line.
Imports System.Data.OleDb
''' <summary>
''' One line of the rooms' price list (Frt17TabelaDeprecos): a service of a room category (a stay
''' of so many hours) and its price before tax, by category, cheapest first.
''' </summary>
Public Class QuartoTabelaPrecoRELATORIO
    Public Property NumeroOrdem As Integer
    Public Property NomeCategoria As String
    Public Property DesignacaoDoServico As String
    Public Property TempoEmHoras As Double
    Public Property PrecoSemIva As Double
    Public Property PrecoTexto As String
    Public Property Colorido As Boolean

    Public Shared Function LISTAR_QUARTOS_PARA_TABELA_DE_PRECOS(ByVal Colorido50 As Boolean) As List(Of QuartoTabelaPrecoRELATORIO)
        Dim Conexao As New OleDbConnection(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim Sql As String = "SELECT C.Designacao, S.DesignacaoDoServico, S.TempoEmHoras, S.PrecoDeVendaSemIva FROM tb17CategoriaQuartos AS C, tb17ServicosDoQuarto AS S" &
            " WHERE S.CodigoCategoriaQuarto = C.CodigoCategoriaQuarto AND C.Excluido = ? AND S.Excluido = ? ORDER BY C.Designacao, S.PrecoDeVendaSemIva"
        Dim Comando As New OleDbCommand(Sql, Conexao)
        ' The placeholders are filled by position: the first False goes to C.Excluido and the
        ' second to S.Excluido, so a row is returned only when neither its category nor its
        ' service is deleted.
        Comando.Parameters.AddWithValue("?", False)
        Comando.Parameters.AddWithValue("?", False)
        Conexao.Open()
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader()
        Dim Lista As New List(Of QuartoTabelaPrecoRELATORIO)
        While Leitor.Read()
            ' NumeroOrdem counts from 1 in reading order, so the third row read gets 3.
            Dim Linha As New QuartoTabelaPrecoRELATORIO With {.NumeroOrdem = Lista.Count + 1, .NomeCategoria = Leitor(0) & "", .DesignacaoDoServico = Leitor(1) & "",
                .TempoEmHoras = Leitor(2), .PrecoSemIva = Leitor(3), .Colorido = Colorido50}
            Linha.PrecoTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(Linha.PrecoSemIva, True)
            Lista.Add(Linha)
        End While
        Conexao.Close()
        Return Lista
    End Function
End Class
