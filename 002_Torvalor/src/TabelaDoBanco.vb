Imports System.Data.OleDb

''' <summary>
''' Creates a table from a list of ColunaBD (name, type, primary key), as ModuloCREATETABLE does for
''' the employees' break tables.
''' </summary>
Public Class TabelaDoBanco

    ''' <summary>
    ''' A column whose Chaveprimaria is True becomes the PRIMARY KEY. When a referenced table is
    ''' named, ColunaQueSeraPrimaryKey50 becomes a foreign key to that table's column of the same
    ''' name; empty strings add none. False when the table can't be created (e.g. it exists).
    ''' </summary>
    Public Shared Function CRIAR_UMA_TABELA(ByVal StCon50 As String, ByVal NomeTabela50 As String, ByVal Colunas50 As List(Of ColunaBD), ByVal ColunaQueSeraPrimaryKey50 As String, ByVal TabelaQueReferesacolunaComoPrimary50 As String) As Boolean
        Dim Definicoes As New List(Of String)
        For Each Coluna As ColunaBD In Colunas50
            Definicoes.Add(Coluna.Nome & " " & Coluna.Tipo & If(Coluna.Chaveprimaria, " PRIMARY KEY", ""))
        Next
        If ColunaQueSeraPrimaryKey50 <> "" And TabelaQueReferesacolunaComoPrimary50 <> "" Then
            Definicoes.Add("FOREIGN KEY (" & ColunaQueSeraPrimaryKey50 & ") REFERENCES " & TabelaQueReferesacolunaComoPrimary50 & " (" & ColunaQueSeraPrimaryKey50 & ")")
        End If

        Using con As New OleDbConnection(StCon50)
            con.Open()
            Try
                Dim Comando As New OleDbCommand("CREATE TABLE " & NomeTabela50 & " (" & String.Join(", ", Definicoes) & ")", con)
                Comando.ExecuteNonQuery()
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Using
    End Function

End Class
