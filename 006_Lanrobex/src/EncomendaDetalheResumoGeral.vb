''' <summary>
''' Builds a summary of one order in its constructor. One joined query reads the order header,
''' product names and order lines, and each row becomes an EncomendaDetalheResumo00 with a
''' tax-inclusive price, a line total, a missing quantity and the current stock. While reading, the
''' constructor accumulates the sale value, the cost of goods and the consumption tax, then fills
''' the public totals once the reader is exhausted. For every row, the stock figure comes from a
''' LoteEstoque built on the same connection string.
''' </summary>
Public Class EncomendaDetalheResumoGeral

    Public Property Valor_Total_da_Venda() As Double
    Public Property Valor_Total_a_Pagar() As Double
    Public Property Total_CMV() As Double ' Custo das Mercadoria Vendidas
    Public Property Total_Imp_de_Consumo() As Double
    Public Property Total_Imp_de_selo1 As Double
    Public Property Desconto1 As Double
    Public Property Lista_de_Itens() As List(Of EncomendaDetalheResumo00)
    Private Property String_de_conexao_local80() As String

    Sub New(ByVal String_de_conexao_local50 As String, ByVal Codigo_da_Venda50 As String)

        String_de_conexao_local80 = String_de_conexao_local50

        Dim Valor_Total_da_Venda00 As Double = 0
        Dim ligacao0 As New OleDb.OleDbConnection
        Dim comando0 As New OleDb.OleDbCommand
        ligacao0.ConnectionString = String_de_conexao_local80
        ' The connection is opened before the Try, so if Open throws, the Finally is not reached
        ' and nothing is left to close.
        ligacao0.Open()
        Dim leitor As OleDb.OleDbDataReader = Nothing
        Try

        Dim SQL_SELECT As String = "V.Desconto, P.Designacao, D.CodigoItemVenda, D.CodigoProduto, D.PrecoUnitario, D.Quantidade, D.CMV, D.ImpostoDeConsumo, D.QuantidadeEfectivada"
        ' The three tables are joined in the WHERE clause, so an order line whose product has no
        ' tb03Produtos row is left out of the list and of every total.
        Dim SQL_WHERE00 As String = " WHERE V.CodigoEncomenda = D.CodigoEncomenda and D.CodigoProduto = P.CodigoProduto"
        Dim SQL_WHERE01 As String = " AND V.CodigoEncomenda = ?"
        Dim SQL_WHERE02 As String = SQL_WHERE00 + SQL_WHERE01
        Dim SQL_FROM As String = "tb03VendasMercadoria as V, tb03Produtos as P, tb03DetalheVendaMercadorias as D"
        Dim SQL_String As String = "SELECT " + SQL_SELECT + " FROM " + SQL_FROM + "" + SQL_WHERE02 + ""
        comando0.CommandText = SQL_String
        comando0.CommandType = CommandType.Text
        comando0.Connection = ligacao0
        ' OleDb parameters are positional, so this value fills the single "?". A Nothing order
        ' code is sent as an empty string, and an order with no lines yields an empty list with
        ' all totals at zero.
        comando0.Parameters.AddWithValue("?", If(Codigo_da_Venda50, ""))

        leitor = comando0.ExecuteReader
        Dim Lista00 As List(Of EncomendaDetalheResumo00)
        Dim Total_CMV00 As Double = 0
        Dim CMV00 As Double
        Dim Item_contador As Integer = 0
        Dim Desconto00 As Double = 0
        Dim Total_imposto00 As Double = 0
        Dim PrecoUnitario00 As Double
        Dim Nome_Prod00 As String
        Dim Codigo_Prod00 As String
        Dim Codigo_Item_Venda00 As String
        Dim Quantitade00 As Integer
        Dim Quantitade_efectivada00 As Double
        Dim Total_imposto_dos_itens00 As Double
        Dim Item00 As EncomendaDetalheResumo00
        Dim Estoque_existente00 As LoteEstoque
        Dim TAx00 As Double

        Lista00 = New List(Of EncomendaDetalheResumo00)
        Do While leitor.Read = True

            Item_contador += 1
            ' Discount is a header column repeated on every joined row, so the value kept is the
            ' one from the last row read.
            Desconto00 = leitor.GetDouble(0)
            Nome_Prod00 = leitor.GetString(1)
            Codigo_Item_Venda00 = leitor.GetString(2)
            Codigo_Prod00 = leitor.GetString(3)
            PrecoUnitario00 = leitor.GetDouble(4)
            Quantitade00 = leitor.GetInt32(5)

            CMV00 = leitor.GetDouble(6)
            Total_imposto_dos_itens00 = leitor.GetDouble(7)
            ' This is read through the untyped indexer and CDbl rather than a typed getter, so the
            ' column may hold any numeric type. CInt below rounds it to a whole unit.
            Quantitade_efectivada00 = CDbl(leitor(8))

            Item00 = New EncomendaDetalheResumo00
            Item00.Codigo_Item = Codigo_Item_Venda00
            Item00.Nome_Prod = Nome_Prod00
            Item00.Id_Prod = Codigo_Prod00
            ' Consumption tax is stored per unit, so it is added to the unit price: a price of 100
            ' with tax 14 gives 114, and 3 units give a Total of 342.
            Item00.Preco_Unitario_Com_imposto = PrecoUnitario00 + Total_imposto_dos_itens00
            Item00.Qtd_neces = Quantitade00
            Item00.Total = Item00.Preco_Unitario_Com_imposto * Item00.Qtd_neces


            Item00.Qtd_EFect = CInt(Quantitade_efectivada00)

            ' For example, 5 needed and 2 effected leaves 3 missing; a stock of 3 then marks the
            ' product available below, while a stock of 2 does not.
            Item00.Qtd_Faltante = (Item00.Qtd_neces - Item00.Qtd_EFect)

            Estoque_existente00 = New LoteEstoque(String_de_conexao_local80)
            ' A new LoteEstoque is created for every row and queried while this reader is still
            ' open.
            Item00.Estoque_Existente = Estoque_existente00.BUSCAR_QUANTIDADE_EXISTENTE_NO_ESTOQUE_DESTE_PRODUTO_AGORA(Codigo_Prod00)
            If (Item00.Qtd_neces = Item00.Qtd_EFect) Then
                Item00.Estado_de_completo1 = True
            Else
                Item00.Estado_de_completo1 = False
            End If

            If (Item00.Estoque_Existente >= Item00.Qtd_Faltante) Then
                Item00.Estado_de_Produto_Disponivel = True
            Else
                Item00.Estado_de_Produto_Disponivel = False
            End If


            Valor_Total_da_Venda00 += Item00.Total
            ' CMV is summed as stored per line, whereas the tax below is multiplied by the needed
            ' quantity, so tax 14 on 3 units adds 42.
            Total_CMV00 += CMV00
            Total_imposto00 += Total_imposto_dos_itens00 * Quantitade00

            Lista00.Add(Item00)
        Loop

        Desconto1 = Desconto00
        Total_CMV = Total_CMV00
        Valor_Total_da_Venda = Valor_Total_da_Venda00
        ' The discount is subtracted once from the sum of the line totals, not per line.
        Valor_Total_a_Pagar = Valor_Total_da_Venda00 - Desconto00
        Total_Imp_de_Consumo = Total_imposto00
        Total_Imp_de_selo1 = Valor_Total_a_Pagar * (TAx00 / 100)
        Lista_de_Itens = Lista00
        Finally
            ' The reader is closed before the connection, both on normal exit and when an
            ' exception is raised after Open.
            If leitor IsNot Nothing Then leitor.Close()
            ligacao0.Close()
        End Try
    End Sub

End Class
