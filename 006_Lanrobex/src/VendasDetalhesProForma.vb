Imports System.Data.OleDb

''' <summary>
''' An instance is both one pro-forma item (the properties) and the access point to
''' tb03DetalheVendaMercadoriasProForma for the connection string it was built with.
''' </summary>
Public Class VendasDetalhesProForma
    Public Property CodigoVenda As String
    Public Property CodigoProduto As String
    Public Property PU As Double
    Public Property Quantidade As Integer
    Private Property String_de_conexao_local80 As String

    Sub New(String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Sub ADICIONAR(CodigoVenda50 As String, CodigoProduto50 As String, PU50 As Double, Quantidade50 As Integer)
        'determinando as variaveis
        Dim texto_sql As String
        Dim texto_insert As String
        Dim Coneccao As New OleDbConnection
        Dim comando As New OleDbCommand

        'preparando a coneccao
        Coneccao.ConnectionString = String_de_conexao_local80
        Coneccao.Open()
        Try

        'preparando o texto_insert que adiciona a mercadoria ao cesto
        texto_insert = "CodigoVenda, NomeDoProduto, PrecoUnitario, Quantidade, ImpostoDeConsumo"
        ' ImpostoDeConsumo is always written as 0 by this method.
        Dim Impoto As Double = 0
        Dim Values As String = "?, ?, ?, ?, ?"

        'preparando o texto_SQL
        Dim Leitor As OleDbDataReader
        ' The "?" markers are positional: OleDb binds parameters by the order they are added, not
        ' by name. The AddWithValue calls must follow the column order of texto_insert.
        texto_sql = "INSERT INTO tb03DetalheVendaMercadoriasProForma (" & texto_insert & ") VALUES (" & Values & ")"

        'preparando o comando
        comando.CommandText = texto_sql
        comando.CommandType = CommandType.Text
        comando.Connection = Coneccao
        ' Nothing is sent as an empty string, so the row is still inserted with an empty key.
        comando.Parameters.AddWithValue("?", If(CodigoVenda50, ""))
        ' The product code goes into the NomeDoProduto column. The other methods match and read
        ' items by that same column.
        comando.Parameters.AddWithValue("?", If(CodigoProduto50, ""))
        comando.Parameters.AddWithValue("?", PU50)
        comando.Parameters.AddWithValue("?", Quantidade50)
        comando.Parameters.AddWithValue("?", Impoto)

        'inserindo o item
        Leitor = comando.ExecuteReader

        Finally
        'fechando a conexao
        Coneccao.Close()
        End Try
    End Sub

    Public Sub EXCLUIR_ITEM(Codigo_Venda50 As String, Nome_do_Produto50 As String)
        Dim coneccao As New OleDbConnection
        Dim comando As New OleDbCommand

        'preparando a conexao
        coneccao.ConnectionString = String_de_conexao_local80
        coneccao.Open()

        'prepara a string que traz a condicao do DELETE
        comando.CommandText = "DELETE FROM tb03DetalheVendaMercadoriasProForma WHERE CodigoVenda = ? and NomeDoProduto = ?"
        comando.Parameters.AddWithValue("?", If(Codigo_Venda50, ""))
        comando.Parameters.AddWithValue("?", If(Nome_do_Produto50, ""))

        'preparando o Command
        comando.CommandType = CommandType.Text
        comando.Connection = coneccao

        'preparando um reader para fazer a consulta
        Dim Leitor As OleDbDataReader
        Try
        Leitor = comando.ExecuteReader

        'indica o numero de linhas que foram afectadas pelo comando DELETE
        Dim N As Integer
        ' The row match uses sale code plus product name. If the same name was inserted twice for
        ' a sale, all those rows are removed and N is greater than 1.
        N = Leitor.RecordsAffected

        'informa o resultado da exclusao
        If N >= 1 Then
            MessageBox.Show(N & " item foi excluído do cexto!")
        Else
            MessageBox.Show("Não foi possível excluir o item do cexto!")
        End If

        Finally
        'fechando a conexao
        coneccao.Close()
        End Try
    End Sub

    ''' <summary>
    ''' QTD50 is added to the stored quantity, so a negative value lowers it. Only exactly one
    ''' matched row counts as success. When several rows match, all of them are still raised, but
    ''' the failure message is shown.
    ''' </summary>
    Public Sub INCREMENTAR_QUANTIDADE(Id_Venda50 As String, Nome_do_Prod50 As String, QTD50 As Integer)
        'determinando as variaveis
        Dim texto_sql As String
        Dim texto_update As String
        Dim coneccao As New OleDbConnection
        Dim comando As New OleDbCommand

        'preparando a coneccao
        coneccao.ConnectionString = String_de_conexao_local80
        coneccao.Open()

        'preparando o texto_update que altera a quantidade do produto
        texto_update = "Quantidade = Quantidade + " & QTD50 & ""

        'preparando a condicao
        Dim condicao As String = "CodigoVenda = ? and NomeDoProduto = ?"

        'preparando o texto_SQL
        Dim Leitor As OleDbDataReader
        texto_sql = "UPDATE tb03DetalheVendaMercadoriasProForma SET " & texto_update & " WHERE " & condicao & ""

        'preparando o comando
        comando.CommandText = texto_sql
        comando.CommandType = CommandType.Text
        comando.Connection = coneccao
        comando.Parameters.AddWithValue("?", If(Id_Venda50, ""))
        comando.Parameters.AddWithValue("?", If(Nome_do_Prod50, ""))

        'actualizando a quantidade
        Try
        Leitor = comando.ExecuteReader

        'indica o numero de linhas que foram afectadas pelo comando UPDATE
        Dim N As Integer
        N = Leitor.RecordsAffected

        'informa se a actualizacao falhou
        If N = 1 Then
            'deu tudo certo
        Else
            MessageBox.Show("Falha ao tentar Indrementar!")
        End If

        Finally
        'fechando a conexao
        coneccao.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Returns an empty list when the sale has no items. Each item gets the same connection string,
    ''' so it can call these methods itself.
    ''' </summary>
    Public Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(CodigoVenda50 As String) As List(Of VendasDetalhesProForma)
        'determinando as variaveis
        Dim texto_sql As String
        Dim texto_select As String
        Dim coneccao As New OleDbConnection
        Dim comando As New OleDbCommand

        'preparando a conexao
        coneccao.ConnectionString = String_de_conexao_local80
        coneccao.Open()

        'preparar a string que fara o SELECT
        texto_select = "NomeDoProduto, CodigoVenda, PrecoUnitario, Quantidade"

        'preparando o texto SQL que faz o select e traz os produtos
        texto_sql = "SELECT " & texto_select & " FROM tb03DetalheVendaMercadoriasProForma WHERE CodigoVenda = ?"

        'preparando o Command
        comando.CommandText = texto_sql
        comando.CommandType = CommandType.Text
        comando.Connection = coneccao
        comando.Parameters.AddWithValue("?", If(CodigoVenda50, ""))

        'preparando um reader para fazer a consulta
        Dim Leitor As OleDbDataReader
        Try
        Leitor = comando.ExecuteReader

        'enchendo a lista com os produtos
        Dim lista As New List(Of VendasDetalhesProForma)
        Dim VendD As VendasDetalhesProForma
        Dim volume As Integer = 0
        While Leitor.Read
            volume = volume + 1
            'LEITOR LE AS PROPRIEDADES DA TABELA USANDO O INDICE do ARG SELECT e nao o nome das propriedades dentro do objecto
            VendD = New VendasDetalhesProForma(String_de_conexao_local80) 'instanciando um NOVO objecto
            ' Column 0 is NomeDoProduto. It lands in CodigoProduto, matching what ADICIONAR stored
            ' there.
            VendD.CodigoProduto = Leitor.GetString(0)
            VendD.CodigoVenda = Leitor.GetString(1) 'PQ ESTA NO PROFORMA, COM UM ID proprio
            VendD.PU = Leitor.GetDouble(2)
            ' GetInt32 needs Quantidade stored as a 32-bit integer column. Another type makes the
            ' read throw.
            VendD.Quantidade = Leitor.GetInt32(3)
            lista.Add(VendD)
        End While

        'retornando
        Return lista
        Finally
        'fechando a conexao
        coneccao.Close()
        End Try
    End Function

    ''' <summary>
    ''' True when at least one item with this product name already exists in the sale.
    ''' </summary>
    Public Function JA_EXISTE_ESTE_PRODUTO_NO_SEXTO(CodigoVenda50 As String, Nome_Produto50 As String) As Boolean
        'determinando as variaveis
        Dim texto_sql As String
        Dim texto_select As String
        Dim coneccao As New OleDbConnection
        Dim comando As New OleDbCommand

        'preparando a conexao
        coneccao.ConnectionString = String_de_conexao_local80
        coneccao.Open()

        'preparar a string que fara o SELECT
        texto_select = "PrecoUnitario, Quantidade"

        'preparando o texto SQL que conta os produtos
        texto_sql = "SELECT Count(NomeDoProduto) FROM tb03DetalheVendaMercadoriasProForma WHERE CodigoVenda = ? and NomeDoProduto = ?"

        'preparando o Command
        comando.CommandText = texto_sql
        comando.CommandType = CommandType.Text
        comando.Connection = coneccao
        comando.Parameters.AddWithValue("?", If(CodigoVenda50, ""))
        comando.Parameters.AddWithValue("?", If(Nome_Produto50, ""))

        Dim Leitor As OleDbDataReader
        Leitor = comando.ExecuteReader

        'lendo a contagem
        Leitor.Read()
        Dim XP As Double
        ' Count always returns exactly one row, even when nothing matches, so a single Read is
        ' enough and 0 means the product is absent.
        XP = Leitor.GetInt32(0)

        'fechando a conexao
        coneccao.Close()

        'retornando
        If XP > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Sums unit price times quantity over every item of the sale. Returns 0 when the sale has no
    ''' items.
    ''' </summary>
    Public Function BUSCAR_PRECO_TOTAL_DE_UMA_VENDA(CodigoVenda50 As String) As Double
        'determinando as variaveis
        Dim texto_sql As String
        Dim texto_select As String
        Dim coneccao As New OleDbConnection
        Dim comando As New OleDbCommand

        'preparando a conexao
        coneccao.ConnectionString = String_de_conexao_local80
        coneccao.Open()

        'preparar a string que fara o SELECT
        texto_select = "PrecoUnitario, Quantidade"

        'preparando o texto SQL que faz o select e traz os precos
        texto_sql = "SELECT " & texto_select & " FROM tb03DetalheVendaMercadoriasProForma WHERE CodigoVenda = ?"

        'preparando o Command
        comando.CommandText = texto_sql
        comando.CommandType = CommandType.Text
        comando.Connection = coneccao
        comando.Parameters.AddWithValue("?", If(CodigoVenda50, ""))

        'preparando um reader para fazer a consulta
        Dim Leitor As OleDbDataReader
        Leitor = comando.ExecuteReader

        'somando o preco total
        Dim PrecoTotal As Double
        PrecoTotal = 0
        Try
        While Leitor.Read
            Dim PU As Double
            Dim Quant As Integer
            PU = Leitor.GetDouble(0)
            Quant = Leitor.GetInt32(1)
            Dim Total As Double
            ' Example: items 150.5 × 2 and 10 × 3 give 301 + 30 = 331.
            Total = PU * Quant
            PrecoTotal = PrecoTotal + Total
        End While

        Finally
        'fechando a conexao
        coneccao.Close()
        End Try

        'retornando
        Return PrecoTotal
    End Function

End Class
