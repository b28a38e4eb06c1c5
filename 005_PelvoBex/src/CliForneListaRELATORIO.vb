' Builds the rows of the customer or supplier list report. LISTAR_PRODUTOS chooses the table and
' its code and category columns from the entity, adds a category filter and a city filter unless
' each is "Todas", and binds every value as an OleDb parameter. It then reads the rows ordered by
' name and numbers each one in reading order.
Imports System.Data.OleDb
''' <summary>
''' One line of the list of customers or suppliers (frmCliFornRelatorio), of one category and one
''' city or of all ("Todas"), by name; excluded ones stay out.
''' </summary>
Public Class CliForneListaRELATORIO
    Public Property NumeroOrdem As String
    Public Property Codigo As String
    Public Property Nome As String
    Public Property Contribuinte As String
    Public Property Telefone As String
    Public Property Email As String
    Public Property Endereco As String
    Public Property NomeCidade As String

    Public Shared Function LISTAR_PRODUTOS(ByVal Entidade50 As String, ByVal Codigo_Categoria50 As String, ByVal Cidade50 As String) As List(Of CliForneListaRELATORIO)
        ' Only these fixed names reach the SQL text; any entity other than a supplier lists customers.
        Dim Tabela As String = "tb01Clientes"
        Dim Coluna As String = "CodigoCliente"
        Dim ColunaCategoria As String = "CodigoCategoriaCliente"
        ' UCase makes the check case-insensitive, so "fornecedor" and "Fornecedor" both select the
        ' supplier table.
        If UCase(Entidade50) = "FORNECEDOR" Then
            Tabela = "tb01Fornecedores"
            Coluna = "CodigoFornecedor"
            ColunaCategoria = "CodigoCategoriaFornecedor"
        End If
        Dim Conexao As New OleDbConnection(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim Comando As New OleDbCommand
        Dim Sql As String = "SELECT " & Coluna & ", Designacao, Contribuinte, Telefone1, Email, Endereco, NomeCidade FROM " & Tabela & " WHERE Excluido = ?"
        ' OleDb binds "?" placeholders by position, so each AddWithValue must come in the same
        ' order as its "?" in the SQL text. This first one fills Excluido.
        Comando.Parameters.AddWithValue("?", False)
        If UCase(Codigo_Categoria50) <> "TODAS" Then
            Sql = Sql & " AND " & ColunaCategoria & " = ?"
            ' A Nothing category that reaches this line is bound as an empty string.
            Comando.Parameters.AddWithValue("?", If(Codigo_Categoria50, ""))
        End If
        If UCase(Cidade50) <> "TODAS" Then
            Sql = Sql & " AND NomeCidade = ?"
            Comando.Parameters.AddWithValue("?", If(Cidade50, ""))
        End If
        Comando.CommandText = Sql & " ORDER BY Designacao"
        Comando.Connection = Conexao
        Conexao.Open()
        Dim Leitor As OleDbDataReader = Comando.ExecuteReader()
        Dim Lista As New List(Of CliForneListaRELATORIO)
        While Leitor.Read()
            ' Lista.Count + 1 gives 1 for the first row read and 2 for the second, following the
            ' ORDER BY Designacao order. Leitor(i) & "" turns a DBNull column into "".
            Lista.Add(New CliForneListaRELATORIO With {.NumeroOrdem = Torvalor.Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(Lista.Count + 1, 3), .Codigo = Leitor(0) & "", .Nome = Leitor(1) & "",
                .Contribuinte = Leitor(2) & "", .Telefone = Leitor(3) & "", .Email = Leitor(4) & "", .Endereco = Leitor(5) & "", .NomeCidade = Leitor(6) & ""})
        End While
        Conexao.Close()
        Return Lista
    End Function
End Class
