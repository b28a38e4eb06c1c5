Imports System.Data.OleDb

Public Module Buscas

    ''' <summary>
    ''' The next number of a table's numbering column: the highest value plus one. An empty table
    ''' (MAX gives NULL) starts at 1.
    ''' </summary>
    Public Function BUSCAR_NOVA_NUMERACAO(ByVal StringDeConexao50 As String, ByVal NomeDaTabela50 As String, ByVal NomeDaColuna50 As String) As Integer
        Using Conexao As New OleDbConnection(StringDeConexao50)
            Conexao.Open()
            Dim Comando As New OleDbCommand("SELECT MAX(" & NomeDaColuna50 & ") FROM " & NomeDaTabela50, Conexao)
            Dim Leitor As OleDbDataReader = Comando.ExecuteReader()
            If Not Leitor.Read() OrElse IsDBNull(Leitor.Item(0)) Then Return 1
            Return CInt(Leitor.Item(0)) + 1
        End Using
    End Function

End Module
