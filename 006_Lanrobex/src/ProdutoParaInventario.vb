''' <summary>
''' Serves both as an inventory record for one product (code, designation, stock, purchase price,
''' expiry date) and as the loader that fills such records from tb03Produtos. The connection string
''' passed to the constructor is the only shared state, and every instance built while loading
''' receives the same string, so a returned product can run the same queries. Each method opens its
''' own connection, runs one SELECT and closes it. The list queries skip rows flagged Excluido and
''' sort by Designacao.
''' </summary>
Public Class ProdutoParaInventario

    Public Property CodigoProduto As String
    Public Property Designacao As String
    Public Property Estoque As Integer
    Public Property PrecoCompra As Double
    ''' <summary>
    ''' Filled from the reader through a String conversion. A null expiry date in the table leaves it
    ''' as Nothing.
    ''' </summary>
    Public Property DataExpiracao As String
    Private Property String_de_conexao_local80 As String
    Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' Returns the CodigoProduto of each product not marked Excluido, in Designacao order;
    ''' GetString throws on a NULL code.
    ''' </summary>
    Public Function LISTA_DE_CODIGOS_DE_TODOS_FUNCIONARIOS() As List(Of String)
        Dim Cnn As New OleDb.OleDbConnection
        Dim Cmd As New OleDb.OleDbCommand
        Cnn.ConnectionString = String_de_conexao_local80
        Cnn.Open()
        Dim Sql As String
        Dim Condicao As String = " where Excluido = False ORDER BY Designacao"
        Sql = "SELECT CodigoProduto FROM tb03Produtos" & Condicao & ""
        Cmd.CommandText = Sql
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Cnn
        Dim reader = Cmd.ExecuteReader()
        Dim Lista As New List(Of String)
        While reader.Read
            Lista.Add(reader.GetString(0))
        End While
        Cnn.Close()
        Return Lista
    End Function
    ''' <summary>
    ''' Loads one product by code into a new instance; this is the only loader that fills Estoque.
    ''' </summary>
    Public Function BUSCAR_UM_PRODUTO(CodigoProduto50 As String) As ProdutoParaInventario
        Dim Cnn As New OleDb.OleDbConnection
        Dim Cmd As New OleDb.OleDbCommand
        Cnn.ConnectionString = String_de_conexao_local80
        Cnn.Open()

        Dim Condicao As String = " where CodigoProduto = ? ORDER BY Designacao"

        Dim Campos As String = "CodigoProduto, Designacao, PrecoFixoDeCompra, EstoqueActual, DataExpiracao"

        Dim Sql As String


        Sql = "SELECT " & Campos & " FROM tb03Produtos" & Condicao & ""


        Cmd.CommandText = Sql
        Cmd.Parameters.AddWithValue("?", If(CodigoProduto50, ""))
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Cnn

        Dim reader = Cmd.ExecuteReader()

        Dim Lista As New List(Of ProdutoParaInventario)
        ' The Read result is ignored, so an unknown code makes reader(0) below throw instead of
        ' returning Nothing.
        reader.Read()
        Dim ProdutoParaInventario As New ProdutoParaInventario(String_de_conexao_local80)
        ProdutoParaInventario.CodigoProduto = reader(0)
        ProdutoParaInventario.Designacao = reader(1)
        ' Campos puts PrecoFixoDeCompra at index 2 and EstoqueActual at 3; these indexes must
        ' follow that order.
        ProdutoParaInventario.PrecoCompra = reader(2)
        ProdutoParaInventario.Estoque = reader(3)
        ProdutoParaInventario.DataExpiracao = If(IsDBNull(reader(4)), Nothing, CStr(reader(4)))
        Cnn.Close()
        Return ProdutoParaInventario


    End Function

    ''' <summary>
    ''' Lists all non-excluded products. Estoque is not selected, so every item keeps Estoque = 0,
    ''' and DataExpiracao moves to index 3.
    ''' </summary>
    Public Function LISTAR_PRODUTOS() As List(Of ProdutoParaInventario)
        Dim Cnn As New OleDb.OleDbConnection
        Dim Cmd As New OleDb.OleDbCommand
        Cnn.ConnectionString = String_de_conexao_local80
        Cnn.Open()
        Dim Sql As String
        Dim Condicao As String = " where Excluido = False ORDER BY Designacao"

        Dim Campos As String = "CodigoProduto, Designacao, PrecoFixoDeCompra, DataExpiracao"

        Sql = "SELECT " & Campos & " FROM tb03Produtos" & Condicao & ""


        Cmd.CommandText = Sql
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Cnn

        Dim reader = Cmd.ExecuteReader()

        Dim Lista As New List(Of ProdutoParaInventario)
        Dim fi As ProdutoParaInventario
        Try
            While reader.Read
                fi = New ProdutoParaInventario(String_de_conexao_local80)
                fi.CodigoProduto = reader(0)
                fi.Designacao = reader(1)
                fi.PrecoCompra = reader(2)
                fi.DataExpiracao = If(IsDBNull(reader(3)), Nothing, CStr(reader(3)))
                Lista.Add(fi)
            End While
        Finally
            reader.Close()
            Cnn.Close()
        End Try
        Return Lista
    End Function
    ''' <summary>
    ''' Counts non-excluded products; COUNT returns one row, so reader(0) exists even when the count
    ''' is 0.
    ''' </summary>
    Public Function QUANTOS_PRODUTOS_EXISTEM_NO_SISTEMA() As Integer
        Dim Cnn As New OleDb.OleDbConnection
        Dim Cmd As New OleDb.OleDbCommand
        Cnn.ConnectionString = String_de_conexao_local80
        Cnn.Open()
        Dim Sql As String
        Dim Condicao As String = " where Excluido = False"
        Sql = "SELECT COUNT(CodigoProduto) FROM tb03Produtos" & Condicao & ""
        Cmd.CommandText = Sql
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Cnn
        Dim reader = Cmd.ExecuteReader()
        Dim Lista As New List(Of ProdutoParaInventario)
        reader.Read()
        Dim FFG As Integer = reader(0)
        Cnn.Close()
        Return FFG
    End Function


    ''' <summary>
    ''' Returns the Designacao of each non-excluded product, sorted, as plain strings.
    ''' </summary>
    Public Function LISTA_DE_NOMES_DE_TODOS_FUNCIONARIOS() As List(Of String)
        Dim Cnn As New OleDb.OleDbConnection
        Dim Cmd As New OleDb.OleDbCommand
        Cnn.ConnectionString = String_de_conexao_local80
        Cnn.Open()
        Dim Sql As String
        Dim Condicao As String = " where Excluido = False"
        Sql = "SELECT Designacao FROM tb03Produtos" & Condicao & " ORDER BY Designacao"
        Cmd.CommandText = Sql
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Cnn
        Dim reader = Cmd.ExecuteReader()
        Dim Lista As New List(Of String)
        While reader.Read
            Lista.Add(reader.GetString(0))
        End While
        Cnn.Close()
        Return Lista
    End Function


End Class
