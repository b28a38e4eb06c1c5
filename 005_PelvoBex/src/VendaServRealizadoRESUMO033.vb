' Loads one service sale, or its proforma twin, from an OLE DB source and exposes invoice totals
' plus one detail object per line. The constructor does all the work: it picks the table names,
' runs one joined SELECT filtered by the sale code, and derives per-line values while accumulating
' running sums. After the reader closes, it turns those sums into the header totals. Each value
' passes through DEFINIR_PRECISAO_DECIMAL with 4 before it is stored.
Imports System.Data.OleDb
Imports Lanrobex.ConversaoPARAELIMINAR


Public Class VendaServRealizadoRESUMO033
    Public Property TotalCurstoDasExistencias As Double
    Public Property TotalSemDescontos As Double
    Public Property ValorDebitoOuCredito As Double
    Public Property TotalTributavel As Double
    Public Property TotalNaoTributavel As Double
    Public Property TotalDoIva As Double
    Public Property TotalComDescontoComercialSemIva As Double
    Public Property TotalDescontoComercial As Double
    Public Property TotalComDescontoComercialComIva As Double
    Public Property TotalDescontoFinanceiro As Double
    Public Property DataRegisto As Date
    Public Property TotalComDescontoFinanceiro As Double
    Public Property ValorAdiantado As Double
    Public Property TotalFinalaPagarAOA As Double
    Public Property TotalFinalaPagarUSD As Double
    ''' <summary>
    ''' Holds one entry per detail row returned by the join, in reader order; an empty list when the
    ''' sale code matches no rows.
    ''' </summary>
    Public Property Lista_de_Itens As List(Of VendaDeServicodMecanicosDetalheResumo33)
    ''' <summary>
    ''' Declared without a type, so it is Object and receives the raw AcordosXML column value as
    ''' read.
    ''' </summary>
    Public Property AcordosXML
    Private Property String_de_conexao_local80 As String
    ''' <summary>
    ''' CambioDaMoeda50 is used only when CodigoDaMoeda50 is not AOA; Eh_Proforma50 switches both
    ''' the header and the detail tables.
    ''' </summary>
    Public Sub New(String_de_conexao_local50 As String, Codigo_da_Venda50 As String, CodigoDaMoeda50 As String, CambioDaMoeda50 As Double, Eh_Proforma50 As Boolean)

        Dim sufixoTabelaProforma = "ProF"

        String_de_conexao_local80 = String_de_conexao_local50


        Dim Tabela_columnsDVS = "tb011DetalheServicosRealizados"
        ' Appending "ProF" to both table names keeps the same column layout, so one query serves
        ' regular and proforma sales.
        If Eh_Proforma50 = True Then Tabela_columnsDVS = Tabela_columnsDVS & sufixoTabelaProforma

        Dim Tabela_columnsVENDA = "tb011VendasServicos"
        If Eh_Proforma50 = True Then Tabela_columnsVENDA = Tabela_columnsVENDA & sufixoTabelaProforma


        Dim SQL As String
        Dim Condicoes As String = ""


        Dim Cmd As New OleDbCommand
        Dim n As OleDbDataReader
        Dim i As Integer
        Dim Con As New OleDbConnection
        Con.ConnectionString = String_de_conexao_local80
        Dim ListaDeItens As New List(Of VendaDeServicodMecanicosDetalheResumo33)
        Dim SomaPrecoUnitario As Double = 0
        Dim SomaTotalSemDesconto As Double = 0
        Dim SomaDescontoComercial As Double = 0
        Dim SomaTotalImposto As Double = 0
        Dim SomaTotalComDesconto As Double = 0
        Dim SomaTotalNaoTributavel As Double = 0
        Dim Desconto_Financeiro As Double = 0
        Dim Valor_Adiantado As Double = 0
        Dim DataCriacaoFatura As DateTime = Now.Date

        Dim AcordosXML As Object = ""
        Con.Open()
        Try

        '*** SELECIONAR DETALHE DA VENDA P/ MOSTRAR NA DATAGRID

        Dim Columns1 = "V.DataRegistoDiario, V.DescontoFinanceiro, V.ValorAdiantado, V.AcordosXML, P.Designacao,"        'tb011V
        Dim Columns2 = " D.CodigoItemVenda,D.CodigoServico, D.PrecoUnitario, D.Quantidade,"        'tb011DVS
        Dim Columns3 = "D.CMV, D.ImpostoDeConsumo, D.CodigoDoImposto, D.TaxaDoImpostoDeConsumo, D.DescontoComercial, Caracteristica1"

        Dim Columns = Columns1 & Columns2 & Columns3

        ' The first two conditions join header, detail and service catalogue rows; the "?" is
        ' filled by the single positional parameter added below.
        Dim Where = " WHERE V.CodigoVendaServico = D.CodigoVendaServico and D.CodigoServico = P.CodigoServico" & _
                    " AND V.CodigoVendaServico = ?" & Condicoes & ""
        Dim Tabela = " " & Tabela_columnsVENDA & " as V, tb011Servicos as P, " & Tabela_columnsDVS & " as D"


        SQL = "SELECT " & Columns & " FROM " & Tabela & "" & Where & ""

        Cmd.CommandText = SQL
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Con
        ' A Nothing sale code is sent as an empty string instead of a null parameter.
        Cmd.Parameters.AddWithValue("@CodigoVendaServico", If(Codigo_da_Venda50, ""))
        n = Cmd.ExecuteReader
        i = 0


        Do While n.Read
            Dim TestTaxapImp As String
            Dim TaxaDoImposto As Double
            Dim CustoUnitario As Double
            Dim TestChar As String
            Dim Venda001Detalhe As New VendaDeServicodMecanicosDetalheResumo33
            i = i + 1

            ' Reads are by position, so the index order must match the Columns1 to Columns3 list
            ' (15 columns, 0 to 14).
            Venda001Detalhe.DataRegisto = n.Item(0)    'tb011V
            DataCriacaoFatura = Venda001Detalhe.DataRegisto

            ' Header fields repeat on every joined row, so later rows overwrite earlier values;
            ' the last row's values are the ones kept.
            Venda001Detalhe.Desconto_Financeiro = DEFINIR_PRECISAO_DECIMAL(n.Item(1), 4)    'tb011V
            Venda001Detalhe.ValorAdiantado = DEFINIR_PRECISAO_DECIMAL(n.Item(2), 4)
            AcordosXML = n.Item(3)

            Venda001Detalhe.Nome_Prod = n.Item(4)    'tb011P
            Venda001Detalhe.Codigo_Item = n.Item(5)    'tb011DVS
            TestChar = n.Item(6)
            Venda001Detalhe.Preco_Unitario_nao_descontado_sem_IVA = DEFINIR_PRECISAO_DECIMAL(n.Item(7), 4)
            ' GetInt32 requires the Quantidade column to be a 32-bit integer type in the source.
            Venda001Detalhe.Qtd = n.GetInt32(8)
            CustoUnitario = DEFINIR_PRECISAO_DECIMAL(n.Item(9), 4)
            Venda001Detalhe.Imposto_Unitario = DEFINIR_PRECISAO_DECIMAL(n.Item(10), 4)

            TestTaxapImp = n.Item(11)
            TaxaDoImposto = DEFINIR_PRECISAO_DECIMAL(n.Item(12), 4)
            Venda001Detalhe.Desconto_comercial = DEFINIR_PRECISAO_DECIMAL(n.Item(13), 4)    'tb011DVS
            Venda001Detalhe.Cor_do_Produto = n.Item(14)

            '' VALORES CALCULADOS
            Venda001Detalhe.Imposto_total = DEFINIR_PRECISAO_DECIMAL(Venda001Detalhe.Imposto_Unitario * Venda001Detalhe.Qtd, 4)
            ' Example: price 100, discount 10, qty 2, unit tax 12.6 gives discounted price 90,
            ' undiscounted total 200, discounted total 180, price with tax 102.6, total with tax
            ' 205.2 and tax total 25.2.
            Venda001Detalhe.Preco_Unitario_descontado_sem_IVA = DEFINIR_PRECISAO_DECIMAL(Venda001Detalhe.Preco_Unitario_nao_descontado_sem_IVA - Venda001Detalhe.Desconto_comercial, 4)
            Venda001Detalhe.Total_nao_descontado_sem_imposto = DEFINIR_PRECISAO_DECIMAL(Venda001Detalhe.Preco_Unitario_nao_descontado_sem_IVA * Venda001Detalhe.Qtd, 4)
            Venda001Detalhe.Total_descontado_sem_imposto = DEFINIR_PRECISAO_DECIMAL(Venda001Detalhe.Preco_Unitario_descontado_sem_IVA * Venda001Detalhe.Qtd, 4)
            Venda001Detalhe.Preco_Unitario_Com_imposto = DEFINIR_PRECISAO_DECIMAL(Venda001Detalhe.Preco_Unitario_descontado_sem_IVA + Venda001Detalhe.Imposto_Unitario, 4)
            Venda001Detalhe.Total_com_imposto = DEFINIR_PRECISAO_DECIMAL(Venda001Detalhe.Preco_Unitario_Com_imposto * Venda001Detalhe.Qtd, 4)

            'TOTAIS DA FACTURA
            SomaPrecoUnitario += DEFINIR_PRECISAO_DECIMAL(CustoUnitario, 4)

            SomaTotalSemDesconto += DEFINIR_PRECISAO_DECIMAL(Venda001Detalhe.Preco_Unitario_nao_descontado_sem_IVA * Venda001Detalhe.Qtd, 4)
            SomaDescontoComercial += DEFINIR_PRECISAO_DECIMAL(Venda001Detalhe.Desconto_comercial * Venda001Detalhe.Qtd, 4)
            ' A row counts as taxable only when its tax rate is above zero; otherwise its
            ' discounted net total goes to the non-taxable sum.
            If TaxaDoImposto > 0 Then
                SomaTotalComDesconto += DEFINIR_PRECISAO_DECIMAL(Venda001Detalhe.Total_descontado_sem_imposto, 4)
            Else
                SomaTotalNaoTributavel += DEFINIR_PRECISAO_DECIMAL(Venda001Detalhe.Total_descontado_sem_imposto, 4)
            End If


            SomaTotalImposto += DEFINIR_PRECISAO_DECIMAL(Venda001Detalhe.Imposto_total, 4)

            Desconto_Financeiro = DEFINIR_PRECISAO_DECIMAL(Venda001Detalhe.Desconto_Financeiro, 4)
            Valor_Adiantado = DEFINIR_PRECISAO_DECIMAL(Venda001Detalhe.ValorAdiantado, 4)
            ListaDeItens.Add(Venda001Detalhe)
        Loop

        Finally
            ' n stays Nothing if ExecuteReader fails, so the check keeps the cleanup from throwing
            ' while the connection still closes.
            If n IsNot Nothing Then n.Close()
            Cmd.Dispose()
            Con.Close()
        End Try

        TotalSemDescontos = DEFINIR_PRECISAO_DECIMAL(SomaTotalSemDesconto, 4)
        TotalDescontoComercial = DEFINIR_PRECISAO_DECIMAL(SomaDescontoComercial, 4)
        TotalDescontoFinanceiro = DEFINIR_PRECISAO_DECIMAL(Desconto_Financeiro, 4)
        ValorAdiantado = DEFINIR_PRECISAO_DECIMAL(Valor_Adiantado, 4)

        Me.AcordosXML = AcordosXML
        TotalTributavel = DEFINIR_PRECISAO_DECIMAL(SomaTotalComDesconto, 4)
        TotalNaoTributavel = DEFINIR_PRECISAO_DECIMAL(SomaTotalNaoTributavel, 4)
        TotalDoIva = DEFINIR_PRECISAO_DECIMAL(SomaTotalImposto, 4)
        TotalCurstoDasExistencias = DEFINIR_PRECISAO_DECIMAL(SomaPrecoUnitario, 4)
        ' With no rows, the date stays at today's date, and every total stays zero.
        DataRegisto = DataCriacaoFatura
        ' Example: 200 minus commercial discount 20 gives 180, which also becomes
        ' ValorDebitoOuCredito; adding VAT 25.2 gives 205.2.
        TotalComDescontoComercialSemIva = DEFINIR_PRECISAO_DECIMAL(Me.TotalSemDescontos - Me.TotalDescontoComercial, 4)
        ValorDebitoOuCredito = DEFINIR_PRECISAO_DECIMAL(TotalComDescontoComercialSemIva, 4)
        TotalComDescontoComercialComIva = DEFINIR_PRECISAO_DECIMAL(Me.TotalComDescontoComercialSemIva + Me.TotalDoIva, 4)
        ' These two results are not passed through the precision call. Continuing the example, a
        ' financial discount of 5 gives 200.2, and an advance of 50 leaves 150.2.
        TotalComDescontoFinanceiro = Me.TotalComDescontoComercialComIva - Me.TotalDescontoFinanceiro
        TotalFinalaPagarAOA = Me.TotalComDescontoFinanceiro - Me.ValorAdiantado
        ' UCase makes the check case-insensitive, so "aoa" also skips the conversion.
        If UCase(CodigoDaMoeda50) = "AOA" Then
            TotalFinalaPagarUSD = Me.TotalFinalaPagarAOA
        Else
            ' The kwanza amount is divided by the exchange rate. Example: 150.2 at a rate of 2
            ' gives 75.1.
            TotalFinalaPagarUSD = Me.TotalFinalaPagarAOA / CambioDaMoeda50
        End If
        Lista_de_Itens = ListaDeItens

    End Sub

End Class
