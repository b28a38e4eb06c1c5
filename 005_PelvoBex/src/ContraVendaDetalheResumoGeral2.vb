' Loads one counter-sale by its code from an OleDb database, joining the sale, product and
' sale-detail tables so that each result row is one sold line with the sale's header fields
' repeated. The constructor does all the work: it builds one VendaDetalheResumo00 per row with
' derived unit and line prices, and accumulates running sums. After the connection is closed, it
' copies those sums into the properties and chains them into the final amount due. The properties
' are only filled by the constructor and hold the results.
Imports Lanrobex

Public Class ContraVendaDetalheResumoGeral2

    Property TotalCurstoDasExistencias As Double
    Property TotalSemDescontos As Double

    Property ValorDebitoOuCredito As Double

    Property TotalTributavel As Double
    Property TotalNaoTributavel As Double
    Property TotalDoIva As Double

    Property TotalComDescontoComercialSemIva As Double
    Property TotalDescontoComercial As Double

    Property TotalComDescontoComercialComIva As Double
    Property TotalDescontoFinanceiro As Double
    Property DataRegisto As Date

    Property TotalComDescontoFinanceiro As Double
    Property ValorAdiantado As Double
    Property TotalFinalaPagar As Double
    Property Lista_de_Itens As List(Of VendaDetalheResumo00)
    Property AcordosXML

    Sub New(ByVal Codigo_da_Venda50 As String)
        Dim CBD As New OleDb.OleDbConnection
        Dim CMD As New OleDb.OleDbCommand

        CBD.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        CBD.Open()

        'Formular o pedido para a Base de Dados
        Dim string_de_pesquisa As String
        Dim Tuplos As String = "V.DataRegistoDiario, V.DescontoFinanceiro, V.ValorAdiantado, V.AcordosXML, P.Designacao, D.CodigoItemContraVenda, D.CodigoProduto, D.PrecoUnitario, D.Quantidade,"
        Dim tuplos_extra As String = "D.CMV, D.ImpostoDeConsumo, D.TaxaDoImpostoDeConsumo, D.DescontoComercial"

        ' Tuplos ends with a comma, so the plain concatenation forms a single select list of
        ' thirteen columns, read by position below (0 to 12).
        Dim strTuplos As String = Tuplos + tuplos_extra
        Dim data_registo As Date
        Dim strCondicao As String
        Dim condicao_global0 As String = " WHERE V.CodigoContraVenda = D.CodigoContraVenda and D.CodigoProduto = P.CodigoProduto"
        Dim condicao0 As String = " AND V.CodigoContraVenda = ?"

        strCondicao = condicao_global0 + condicao0


        Dim CMD_Reader As OleDb.OleDbDataReader = Nothing
        Dim Tabelas As String = "tb03ContraVendasMercadoria as V, tb03Produtos as P, tb03DetalheContraVendaMercadorias as D"

        Dim contador As Integer = 0
        Dim ListaItens As New List(Of VendaDetalheResumo00)
        Dim TotalComDesconto As Double = 0
        Dim TotalName As Double = 0
        Dim TotalnoIVA As Double = 0
        Dim TotalNaoDescontado As Double = 0
        Dim TotalDescontado As Double = 0
        Dim TotalOImposto As Double = 0
        Dim Desconto_financeiro As Double = 0
        Dim ValorAdiantado_Primario As Double = 0
        ' With no matching rows the loop never runs, so DataRegisto stays today's date, AcordosXML
        ' stays "", every total is zero and the item list is empty.
        Dim Registo As Date = Now.Date
        Dim Codigo_de_ContraVenda As Object = ""
        string_de_pesquisa = "SELECT " & strTuplos & " FROM " & Tabelas & "" & strCondicao & ""

        CMD.CommandText = string_de_pesquisa
        CMD.CommandType = System.Data.CommandType.Text
        CMD.Connection = CBD
        ' OleDb binds the ? placeholder by position, not by parameter name; a Nothing code is sent
        ' as an empty string.
        CMD.Parameters.AddWithValue("@CodigoContraVenda", If(Codigo_da_Venda50, ""))
        Try
        CMD_Reader = CMD.ExecuteReader

        While CMD_Reader.Read
            Dim Item_da_venda = New VendaDetalheResumo00
            contador += 1
            Item_da_venda.DataRegisto = CMD_Reader(0)
            Registo = Item_da_venda.DataRegisto
            Item_da_venda.Desconto_Financeiro = CMD_Reader(1)
            Item_da_venda.ValorAdiantado = CMD_Reader(2)
            Codigo_de_ContraVenda = (CMD_Reader(3))
            Item_da_venda.Nome_Prod = CMD_Reader(4)
            Item_da_venda.Codigo_Item = CMD_Reader(5)
            Dim CodProduto As String = CMD_Reader(6)
            Item_da_venda.Preco_Unitario_nao_descontado_sem_IVA = CMD_Reader(7)
            ' GetInt32 reads the quantity column as a 32-bit integer, unlike the other columns,
            ' which go through implicit conversion.
            Item_da_venda.Qtd = CMD_Reader.GetInt32(8)
            Dim Custo As Double = CMD_Reader(9)

            Item_da_venda.Imposto_Unitario = CMD_Reader(10)
            Dim tax As Double = CMD_Reader(11)
            Item_da_venda.Desconto_comercial = CMD_Reader(12)

            'Calculados
            Item_da_venda.Imposto_total = Item_da_venda.Imposto_Unitario * Item_da_venda.Qtd
            ' Example: price 50, commercial discount 5, quantity 4, unit tax 7 gives unit 45,
            ' undiscounted total 200, discounted total 180, unit with tax 52 and line total 208.
            Item_da_venda.Preco_Unitario_descontado_sem_IVA = Item_da_venda.Preco_Unitario_nao_descontado_sem_IVA - Item_da_venda.Desconto_comercial
            Item_da_venda.Total_nao_descontado_sem_imposto = Item_da_venda.Preco_Unitario_nao_descontado_sem_IVA * Item_da_venda.Qtd
            Item_da_venda.Total_descontado_sem_imposto = Item_da_venda.Preco_Unitario_descontado_sem_IVA * Item_da_venda.Qtd
            Item_da_venda.Preco_Unitario_Com_imposto = Item_da_venda.Preco_Unitario_descontado_sem_IVA + Item_da_venda.Imposto_Unitario
            Item_da_venda.Total_com_imposto = Item_da_venda.Preco_Unitario_Com_imposto * Item_da_venda.Qtd


            ' Adds the CMV column of each row as it is read; this sum becomes
            ' TotalCurstoDasExistencias.
            TotalComDesconto += Custo
            TotalnoIVA += (Item_da_venda.Preco_Unitario_nao_descontado_sem_IVA * Item_da_venda.Qtd)
            TotalNaoDescontado += (Item_da_venda.Desconto_comercial * Item_da_venda.Qtd)

            ' A tax rate above zero puts the discounted line total into the taxable sum; zero or a
            ' negative rate puts it into the non-taxable sum.
            If tax > 0 Then
                TotalName += Item_da_venda.Total_descontado_sem_imposto
            Else
                TotalDescontado += Item_da_venda.Total_descontado_sem_imposto
            End If

            TotalOImposto += Item_da_venda.Imposto_total

            ' These come from the sale table, so every joined row carries the same values; the one
            ' from the last row read is kept.
            Desconto_financeiro = Item_da_venda.Desconto_Financeiro
            ValorAdiantado_Primario = Item_da_venda.ValorAdiantado

            ListaItens.Add(Item_da_venda)
        End While



        Finally
            ' Runs even when reading fails, so the reader and connection are closed; the exception
            ' still propagates and no property is assigned.
            If CMD_Reader IsNot Nothing Then CMD_Reader.Close()
            CBD.Close()
        End Try
        TotalSemDescontos = TotalnoIVA
        TotalDescontoComercial = TotalNaoDescontado
        TotalDescontoFinanceiro = Desconto_financeiro
        ValorAdiantado = ValorAdiantado_Primario
        AcordosXML = Codigo_de_ContraVenda
        TotalTributavel = TotalName
        TotalNaoTributavel = TotalDescontado
        TotalDoIva = TotalOImposto
        TotalCurstoDasExistencias = TotalComDesconto
        DataRegisto = Registo

        ' Example: 1000 undiscounted minus 100 commercial discount gives 900; adding 126 tax gives
        ' 1026; minus 26 financial discount gives 1000; minus 300 advanced leaves 700 to pay.
        TotalComDescontoComercialSemIva = TotalSemDescontos - TotalDescontoComercial
        ValorDebitoOuCredito = TotalComDescontoComercialSemIva
        TotalComDescontoComercialComIva = TotalComDescontoComercialSemIva + TotalDoIva
        TotalComDescontoFinanceiro = TotalComDescontoComercialComIva - TotalDescontoFinanceiro
        TotalFinalaPagar = TotalComDescontoFinanceiro - ValorAdiantado

        Lista_de_Itens = ListaItens
    End Sub
End Class
