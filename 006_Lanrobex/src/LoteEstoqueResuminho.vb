' Reads sale-line and lot records from an OLE DB database. It returns per-product lists of lot
' lines already sold, the total quantity sold from one lot, and either the cost of goods sold or
' the full price, tax and discount figures of one sale line. Each instance keeps only the
' connection string given to its constructor. Every method opens its own connection, runs one
' parameterised query and closes the connection before returning. Lot-detail rows become new
' LoteEstoqueResuminho instances, while sale-line figures come back as text or packed into a
' LoteEstoqueResuminho2.
Imports System.Data.OleDb

Public Class LoteEstoqueResuminho
    Public Property CodigoItemVenda As String
    Public Property CodigoLote As String
    Public Property QuantidadeVendida As Integer
    Public Property PrecoDeCompra As Double
    Public Property CodigoProduto As String
    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Returns one item per distinct row of the lot-detail table for the product, so rows identical
    ''' in all five columns collapse into one. An empty list means no lot line of that product was
    ''' found.
    ''' </summary>
    Public Function LISTAR_LOTES_JA_VENDIDOS_DESTE_PRODUTO(ByVal Codigo_Produto50 As String) As List(Of LoteEstoqueResuminho)
        Dim CNN As New OleDbConnection
        Dim CMD As New OleDbCommand
        CNN.ConnectionString = String_de_conexao_local80
        CNN.Open()

        Dim CAMPOS1 As String = "CodigoItemVenda, CodigoLote,"
        Dim CAMPOS2 As String = "Quantidade, PrecoCompra, CodigoProduto"
        Dim NOME_TABELA_CLInte = "tb03DetalheLoteadoDoItemDeVenda"
        Dim campos = CAMPOS1 & CAMPOS2
        Dim wehre = "CodigoProduto = ?"
        Dim sql = "SELECT DISTINCT " & campos & " FROM " & NOME_TABELA_CLInte & " WHERE " & wehre
        CMD.CommandText = sql
        CMD.CommandType = CommandType.Text
        CMD.Connection = CNN
        ' OLE DB binds ? placeholders by position rather than by name, and a Nothing code is sent
        ' as an empty string.
        CMD.Parameters.AddWithValue("CodigoProduto", If(Codigo_Produto50, ""))
        Dim leitor As OleDbDataReader = CMD.ExecuteReader
        Dim lista As New List(Of LoteEstoqueResuminho)
        Dim i = 0
        While leitor.Read
            Dim antonio As New LoteEstoqueResuminho(String_de_conexao_local80)
            ' Each column is converted implicitly to the property's type, so a DBNull value in any
            ' column throws an exception here.
            antonio.CodigoItemVenda = leitor.Item(0)
            antonio.CodigoLote = leitor.Item(1)
            antonio.QuantidadeVendida = leitor.Item(2)
            antonio.PrecoDeCompra = leitor.Item(3)
            antonio.CodigoProduto = leitor.Item(4)
            lista.Add(antonio)
            i = i + 1

        End While
        CNN.Close()
        Return lista

    End Function

    ''' <summary>
    ''' Sums Quantidade over every lot-detail row of the lot and returns the total as text; for
    ''' example, rows of 3 and 5 give 8. The Finally block closes the connection even when the query
    ''' fails.
    ''' </summary>
    Public Function QUANTOS_PRODUTOS_DESTE_LOTE_FORAM_VENDIDOS(ByVal CodigoLote50 As String) As String
        Dim CNN As New OleDbConnection
        Dim CMD As New OleDbCommand
        Dim st As String = String_de_conexao_local80
        CNN.ConnectionString = st
        CNN.Open()
        Try
        Dim NOME_TABELA_CLInte = "tb03DetalheLoteadoDoItemDeVenda"
        Dim wehre = "CodigoLote = ?"
        Dim sql = "SELECT SUM(Quantidade) FROM " & NOME_TABELA_CLInte & " WHERE " & wehre
        CMD.CommandText = sql
        CMD.CommandType = CommandType.Text
        CMD.Connection = CNN
        CMD.Parameters.AddWithValue("CodigoLote", If(CodigoLote50, ""))
        Dim leitor As OleDbDataReader = CMD.ExecuteReader
        ' If no rows match, SUM returns NULL, which is read as zero.
        leitor.Read()
        Dim cmv As Double
        If Not IsDBNull(leitor.Item(0)) Then cmv = leitor.Item(0)
        Dim cmvreturn = cmv
        Return cmvreturn
        Finally
            CNN.Close()
        End Try

    End Function

    ''' <summary>
    ''' Returns the CMV column of the first sale-line row matching both product and item, as text. A
    ''' matching row is required, because Item(0) is read without checking what Read returned.
    ''' </summary>
    Public Function BUSCAR_CMV_TOTAL_DESTE_PRODUTO(ByVal CodigoProduto50 As String, ByVal CodigoItem50 As String) As String
        Dim CNN As New OleDbConnection
        Dim CMD As New OleDbCommand
        Dim st As String = String_de_conexao_local80
        CNN.ConnectionString = st
        CNN.Open()
        Try
        Dim NOME_TABELA_CLInte = "tb03DetalheVendaMercadorias"
        Dim wehre = "CodigoProduto = ? AND CodigoItemVenda = ?"
        Dim sql = "SELECT CMV FROM " & NOME_TABELA_CLInte & " WHERE " & wehre
        CMD.CommandText = sql
        CMD.CommandType = CommandType.Text
        CMD.Connection = CNN
        ' The two parameters must be added in the same order as the ? placeholders in the WHERE
        ' clause.
        CMD.Parameters.AddWithValue("CodigoProduto", If(CodigoProduto50, ""))
        CMD.Parameters.AddWithValue("CodigoItemVenda", If(CodigoItem50, ""))
        Dim leitor As OleDbDataReader = CMD.ExecuteReader
        leitor.Read()
        Dim cmv As String
        cmv = leitor.Item(0)
        Dim cmvreturn = cmv
        Return cmvreturn
        Finally
            CNN.Close()
        End Try
    End Function


    ''' <summary>
    ''' Overload that uses the connection string passed as its first argument instead of the stored
    ''' one, and returns the sale line's figures as a LoteEstoqueResuminho2.
    ''' </summary>
    Public Function BUSCAR_CMV_TOTAL_DESTE_PRODUTO(ByVal ST50 As String, ByVal CodigoProduto50 As String, ByVal CodigoItem50 As String) As LoteEstoqueResuminho2
        Dim CNN As New OleDbConnection
        Dim CMD As New OleDbCommand
        Dim st As String = ST50
        CNN.ConnectionString = st
        CNN.Open()
        Try

        Dim CAMPOS1 As String = "PrecoUnitario, Quantidade, CMV, ImpostoDeConsumo, TaxaDoImpostoDeConsumo,"
        Dim CAMPOS2 As String = "ValorDesconto, NomeUnidadeProduto, DescontoComercial, TaxaDoDesconto, UsadoNaNc"
        Dim campos = CAMPOS1 & CAMPOS2
        Dim NOME_TABELA_CLInte = "tb03DetalheVendaMercadorias"
        Dim wehre = "CodigoProduto = ? AND CodigoItemVenda = ?"
        Dim sql = "SELECT " & campos & " FROM " & NOME_TABELA_CLInte & " WHERE " & wehre
        CMD.CommandText = sql
        CMD.CommandType = CommandType.Text
        CMD.Connection = CNN
        CMD.Parameters.AddWithValue("CodigoProduto", If(CodigoProduto50, ""))
        CMD.Parameters.AddWithValue("CodigoItemVenda", If(CodigoItem50, ""))
        Dim preco, quantidae, cmv, imposto, desconto, taxaDesconto As Double
        Dim UnidadeNome As String
        Dim taxaImposto As Double
        Dim leitor As OleDbDataReader = CMD.ExecuteReader
        Dim taxaIva As Double
        ' Starts as True so that, when no row matches, the zeroed branch below is taken.
        Dim isUtilizadoNoNc As Boolean = True
        If leitor.Read() Then
        preco = leitor.Item(0)
        quantidae = leitor.Item(1)
        cmv = leitor.Item(2)
        imposto = leitor.Item(3)
        taxaImposto = leitor.Item(4)
        desconto = leitor.Item(5)
        UnidadeNome = leitor.Item(6)
        taxaDesconto = leitor.Item(7)
        taxaIva = leitor.Item(8)
        isUtilizadoNoNc = leitor.Item(9)
        End If
        Dim lote As New LoteEstoqueResuminho2

        ' Only lines with UsadoNaNc false get real figures. Unit purchase price is total CMV
        ' divided by quantity, and the tax, discount and sale totals are unit values times
        ' quantity; for example, CMV 300, quantity 4 and price 50 give 75 per unit and a sale
        ' total of 200. Because PrecodeDeCompraTotal is an Integer, the unit figure is computed
        ' from the rounded total.
        If isUtilizadoNoNc = False Then
            lote.PrecodeDeCompraTotal = cmv
            lote.PrecoDecompraUnitario = lote.PrecodeDeCompraTotal / quantidae
            lote.Quantidade = quantidae
            lote.ImpostoUnitario = imposto
            lote.ImpostoTotal = lote.ImpostoUnitario * lote.Quantidade
            lote.DescontoUnitario = desconto
            lote.DescontoTotal = lote.DescontoUnitario * lote.Quantidade
            lote.NomeUnidade = UnidadeNome
            lote.TaxaDesconto = taxaIva
            lote.TaxaIva = taxaImposto
            lote.PrecoDeVendaUnitario = preco
            lote.PrecoDeVendaTotal = lote.PrecoDeVendaUnitario * quantidae
        Else
            lote.PrecodeDeCompraTotal = 0
            lote.PrecoDecompraUnitario = 0
            lote.Quantidade = 0
            lote.ImpostoUnitario = 0
            lote.ImpostoTotal = 0
            lote.DescontoUnitario = 0
            lote.DescontoTotal = 0
            lote.NomeUnidade = 0
            lote.TaxaDesconto = 0
            lote.TaxaIva = 0
            lote.PrecoDeVendaUnitario = 0
        End If


        Return lote
        Finally
            CNN.Close()
        End Try

    End Function

End Class
