Imports System.Data.OleDb

''' <summary>
''' Creates a table in the database of the connection string given.
''' </summary>
Public Class TabelaDoBanco

    ''' <summary>
    ''' Creates the table with its columns in order. A non-empty ColunaChaveEstrangeira50 refers to
    ''' the column of that name in TabelaReferida50. False when the table could not be made (for
    ''' example, it already exists).
    ''' </summary>
    Public Shared Function CRIAR_UMA_TABELA(ByVal String_de_Conexao50 As String, ByVal Nome50 As String, ByVal Colunas50 As List(Of ColunaBD), ByVal ColunaChaveEstrangeira50 As String, ByVal TabelaReferida50 As String) As Boolean
        Dim Definicoes As New List(Of String)
        For Each Coluna As ColunaBD In Colunas50
            Definicoes.Add(Coluna.Nome & " " & Coluna.Tipo & If(Coluna.EhChavePrimaria, " PRIMARY KEY", ""))
        Next
        If ColunaChaveEstrangeira50 <> "" And TabelaReferida50 <> "" Then
            Definicoes.Add("FOREIGN KEY (" & ColunaChaveEstrangeira50 & ") REFERENCES " & TabelaReferida50 & " (" & ColunaChaveEstrangeira50 & ")")
        End If
        ' Names and types come from the code, never from the user; a definition takes no parameters.
        Dim Conexao As New OleDbConnection(String_de_Conexao50)
        Try
            Conexao.Open()
            Dim Comando As New OleDbCommand("CREATE TABLE " & Nome50 & " (" & String.Join(", ", Definicoes) & ")", Conexao)
            Comando.ExecuteNonQuery()
            Return True
        Catch ex As Common.DbException
            Return False
        Finally
            Conexao.Close()
        End Try
    End Function
End Class
