' Loads one sale's detail lines from an OLE DB database and works out the sale's totals inside the
' constructor, so nothing is read or recalculated after the instance is built. Both constructors
' run the same three-table join (sale header V, service P, detail line D) and turn each row into a
' VendaPSDetalheResumo00 with per-line prices and tax. While reading, they add up gross, discount,
' tax, taxable and non-taxable sums. Once the connection is closed, those sums become a chain of
' totals ending in the amount due, which is divided by the exchange rate unless the currency is
' AOA. The second constructor keys on V.CodigoVendaServico and also filters lines by
' D.MarcadoParaNc.
Imports Torvalor

Public Class VendaPSDetalheResumoGeral2
    ''' <summary>
    ''' Despite its name, holds the sum of the D.CMV column over every line read; the constructors
    ''' add it up in a local named Total_quantidade_existente.
    ''' </summary>
    Public Property TotalCurstoDasExistencias As Double
    Public Property TotalSemDescontos As Double
    ''' <summary>
    ''' Both constructors set this equal to TotalComDescontoComercialSemIva.
    ''' </summary>
    Public Property ValorDebitoOuCredito As Double
    ''' <summary>
    ''' Sum of discounted line totals without tax for lines whose D.TaxaDoImpostoDeConsumo is above
    ''' zero; lines with a zero or negative rate go to TotalNaoTributavel instead.
    ''' </summary>
    Public Property TotalTributavel As Double
    Public Property TotalNaoTributavel As Double
    Public Property TotalDoIva As Double
    Public Property TotalComDescontoComercialSemIva As Double 'Qdo nao exporta para nota final
    Public Property TotalDescontoComercial As Double
    Public Property TotalComDescontoComercialComIva As Double 'Qdo nao exporta para nota final
    Public Property TotalDescontoFinanceiro As Double
    Public Property DataRegisto As DateTime
    Public Property TotalComDescontoFinanceiro As Double
    ''' <summary>
    ''' ValorAdiantado and TotalDescontoFinanceiro are header values taken from the last row read,
    ''' not summed over lines; both stay 0 when no row is returned.
    ''' </summary>
    Public Property ValorAdiantado As Double
    Public Property TotalFinalaPagarAOA As Double
    ''' <summary>
    ''' Amount due in the sale's currency: equal to TotalFinalaPagarAOA when the code is AOA,
    ''' otherwise TotalFinalaPagarAOA divided by the exchange rate.
    ''' </summary>
    Public Property TotalFinalaPagarUSD As Double
    ''' <summary>
    ''' One entry per returned row, in reader order; an empty list when the sale has no matching
    ''' lines.
    ''' </summary>
    Public Property Lista_de_Itens As List(Of VendaPSDetalheResumo00)
    ''' <summary>
    ''' Raw V.AcordosXML value of the last row, which can be DBNull.Value for a null column; an
    ''' empty string when no row is returned.
    ''' </summary>
    Public Property AcordosXML As Object
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' VENDA EM CURSO
    ''' </summary>    
    Sub New(ByVal String_de_conexao_local50 As String, ByVal Codigo_da_Venda50 As String, ByVal CodigoDaMoeda50 As String, ByVal CambioDaMoeda50 As Double)
        '*** INICIO - ABRIR CONEXAO - INICIO* *
        String_de_conexao_local80 = String_de_conexao_local50
        ' Reads the lines of the sale whose V.CodigoVenda equals Codigo_da_Venda50;
        ' CambioDaMoeda50 is only used when CodigoDaMoeda50 is not AOA.
        Dim lista_para_gaurdar As New List(Of VendaPSDetalheResumo00)
        Dim Conecxao_local As New OleDb.OleDbConnection
        Dim Comando_local As New OleDb.OleDbCommand
        Conecxao_local.ConnectionString = String_de_conexao_local80
        ' Open runs before the Try, so if it throws, the Finally that closes the connection is
        ' never reached.
        Conecxao_local.Open()
        Dim Campos_Nao_definidos As String
        '*** FIM - ABRIR CONEXAO - FIM* *

        '***  INICIO - PEDIDO - INICIO * *
        Dim Campos_da_tabela_da_Venda1 As String = "V.DataRegistoDiario, V.DescontoFinanceiro, V.ValorAdiantado, V.AcordosXML,"
        Dim Campos_da_tabela_produto As String = "P.Designacao, D.CodigoItemVenda, D.CodigoServico, D.PrecoUnitario, D.Quantidade,"
        Dim Campos_da_tabela_da_Detalhe_Das_Linhas As String = "D.CMV, D.ImpostoDeConsumo, D.TaxaDoImpostoDeConsumo, D.DescontoComercial"
        ' The reader is read by ordinal: 0 to 3 are header fields, 4 to 8 product and line fields,
        ' and 9 to 12 are CMV, unit tax, tax rate and commercial discount. Adding or reordering a
        ' field here shifts every index in the loop.
        Campos_Nao_definidos = Campos_da_tabela_da_Venda1 + Campos_da_tabela_produto + Campos_da_tabela_da_Detalhe_Das_Linhas

        ' The join lives in the WHERE clause, so a detail line whose D.CodigoServico has no row in
        ' P is left out of the list and out of every total.
        Dim Forma_de_Juncao_interna_tabelas As String = " WHERE V.CodigoVendaServico = D.CodigoVendaServico and D.CodigoServico = P.CodigoServico"


        Dim campos_comparados_na_Chave_Venda_estado As String = ""
        ' The only filter is the sale code; with campos_comparados empty, lines are not filtered
        ' by D.MarcadoParaNc here.
        Dim Filtros_adicionado As String = " AND V.CodigoVenda = ?" + campos_comparados_na_Chave_Venda_estado + ""

        Dim Juncao_Completa As String = Forma_de_Juncao_interna_tabelas + Filtros_adicionado
        Dim Tabelas_da_juncao As String = "tb011VendasServicos as V, tb011Servicos as P, tb011DetalheServicosRealizados as D"
        Dim Sintaxe_Sql_Pedido As String = "SELECT " + Campos_Nao_definidos + " FROM " + Tabelas_da_juncao + "" + Juncao_Completa + ""
        Comando_local.CommandText = Sintaxe_Sql_Pedido
        Comando_local.CommandType = CommandType.Text
        Comando_local.Connection = Conecxao_local
        ' OLE DB parameters bind by position, so the "?" name is ignored; a Nothing code is sent
        ' as an empty string.
        Comando_local.Parameters.AddWithValue("?", If(Codigo_da_Venda50, ""))
        '***  FIM - PEDIDO - FIM * *

        '***  CONTAR EXISTENCIAS * *
        Dim Contar_existencias As Integer = 0
        Dim Total_quantidade_existente As Double = 0
        Dim TotalFinalaPagarAOA170 As Double = 0
        Dim TotalComDescontoComercialSemIva170 As Double = 0
        Dim versao_nova_de_desconto_comercial_aplicado_1 As Double = 0
        Dim Versao_nova_de_no_desconto_comercial_1 As Double = 0
        Dim TotalDoIva170 As Double = 0
        Dim TotalDescontoFinanceiro170 As Double = 0
        Dim ValorAdiantado170 As Double = 0
        ' These defaults survive when the query returns no rows: today's date, zero financial
        ' discount and advance, an empty AcordosXML, and all totals 0, which makes
        ' TotalFinalaPagarAOA 0.
        Dim DataRegisto170 = Now.Date
        Dim acordos_XML_temp As Object = ""
        Try
        Dim lendo_comando_local As OleDb.OleDbDataReader = Comando_local.ExecuteReader()
        Do While lendo_comando_local.Read = True
            Dim Objecto_local As New VendaPSDetalheResumo00
            Contar_existencias = Contar_existencias + 1
            ' CDate and GetInt32 throw on a DBNull column, and GetInt32 also needs D.Quantidade
            ' stored as a 32-bit integer, so quantities are whole numbers.
            Objecto_local.DataRegisto = CDate(lendo_comando_local(0))
            DataRegisto170 = Objecto_local.DataRegisto

            Objecto_local.Desconto_Financeiro = Converter.DEFINIR_PRECISAO_DECIMAL(lendo_comando_local(1), 4)
            Objecto_local.ValorAdiantado = Converter.DEFINIR_PRECISAO_DECIMAL(lendo_comando_local(2), 4)
            ' The header columns 0 to 3 are overwritten on every row, so the last row read decides
            ' DataRegisto, the financial discount, the advance and AcordosXML.
            acordos_XML_temp = lendo_comando_local(3)

            Objecto_local.Nome_Prod = lendo_comando_local(4)
            Objecto_local.Codigo_Item = lendo_comando_local(5)
            Objecto_local.CodigoProduto = lendo_comando_local(6)

            Objecto_local.Preco_Unitario_nao_descontado_sem_IVA = Converter.DEFINIR_PRECISAO_DECIMAL(lendo_comando_local(7), 4)
            Objecto_local.Qtd = lendo_comando_local.GetInt32(8)
            ' Column 9 is D.CMV; it only feeds TotalCurstoDasExistencias.
            Dim Quantidade_existente As Double = Converter.DEFINIR_PRECISAO_DECIMAL(lendo_comando_local(9), 4)
            Objecto_local.Imposto_Unitario = Converter.DEFINIR_PRECISAO_DECIMAL(lendo_comando_local(10), 4)

            ' Column 11 is D.TaxaDoImpostoDeConsumo; it is used only to choose the taxable or
            ' non-taxable accumulator below.
            Dim Compreto_estatico_xx As Double = Converter.DEFINIR_PRECISAO_DECIMAL(lendo_comando_local(11), 4)

            Objecto_local.Desconto_comercial = Converter.DEFINIR_PRECISAO_DECIMAL(lendo_comando_local(12), 4)

            Objecto_local.Imposto_total = Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_local.Imposto_Unitario * Objecto_local.Qtd, 4)

            ' The commercial discount is a per-unit amount subtracted from the unit price, not a
            ' percentage.
            Objecto_local.Preco_Unitario_descontado_sem_IVA = Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_local.Preco_Unitario_nao_descontado_sem_IVA - Objecto_local.Desconto_comercial, 4)

            Objecto_local.Total_nao_descontado_sem_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_local.Preco_Unitario_nao_descontado_sem_IVA * Objecto_local.Qtd, 4)
            Objecto_local.Total_descontado_sem_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_local.Preco_Unitario_descontado_sem_IVA * Objecto_local.Qtd, 4)

            ' Example: price 100, discount 10, unit tax 12.6 and quantity 2 give a discounted unit
            ' price of 90, a gross total of 200, a discounted total of 180, a unit price with tax
            ' of 102.6, a total with tax of 205.2 and Imposto_total 25.2.
            Objecto_local.Preco_Unitario_Com_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_local.Preco_Unitario_descontado_sem_IVA + Objecto_local.Imposto_Unitario, 4)
            Objecto_local.Total_com_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_local.Preco_Unitario_Com_imposto * Objecto_local.Qtd, 4)


            Total_quantidade_existente = Total_quantidade_existente + Converter.DEFINIR_PRECISAO_DECIMAL(Quantidade_existente, 4)
            ' Despite their names, the first accumulator collects gross line totals (price ×
            ' quantity) and the second collects commercial discount × quantity; they become
            ' TotalSemDescontos and TotalDescontoComercial.
            versao_nova_de_desconto_comercial_aplicado_1 = versao_nova_de_desconto_comercial_aplicado_1 + Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_local.Preco_Unitario_nao_descontado_sem_IVA * Objecto_local.Qtd, 4)
            Versao_nova_de_no_desconto_comercial_1 = Versao_nova_de_no_desconto_comercial_1 + Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_local.Desconto_comercial * Objecto_local.Qtd, 4)

            ' A rate above zero counts the line as taxable. Here
            ' TotalComDescontoComercialSemIva170 is only the taxable accumulator and
            ' TotalFinalaPagarAOA170 the non-taxable one; they are copied to TotalTributavel and
            ' TotalNaoTributavel.
            If Compreto_estatico_xx > 0 Then
                TotalComDescontoComercialSemIva170 = TotalComDescontoComercialSemIva170 + Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_local.Total_descontado_sem_imposto, 4)

            Else
                TotalFinalaPagarAOA170 = TotalFinalaPagarAOA170 + Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_local.Total_descontado_sem_imposto, 4)
            End If

            TotalDoIva170 = TotalDoIva170 + Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_local.Imposto_total, 4)
            TotalDescontoFinanceiro170 = Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_local.Desconto_Financeiro, 4)
            ValorAdiantado170 = Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_local.ValorAdiantado, 4)
            lista_para_gaurdar.Add(Objecto_local)
        Loop
        Finally
        ' The connection is closed whether reading succeeds or throws; the property assignments
        ' below run only if the loop finishes.
        Conecxao_local.Close()
        End Try

        TotalSemDescontos = Converter.DEFINIR_PRECISAO_DECIMAL(versao_nova_de_desconto_comercial_aplicado_1, 4)
        TotalDescontoComercial = Converter.DEFINIR_PRECISAO_DECIMAL(Versao_nova_de_no_desconto_comercial_1, 4)
        TotalDescontoFinanceiro = Converter.DEFINIR_PRECISAO_DECIMAL(TotalDescontoFinanceiro170, 4)
        ValorAdiantado = Converter.DEFINIR_PRECISAO_DECIMAL(ValorAdiantado170, 4)

        AcordosXML = acordos_XML_temp

        '***  FIM LOCAL LER PEDIDO - APLICAR PRECISAO * *
        TotalTributavel = Converter.DEFINIR_PRECISAO_DECIMAL(TotalComDescontoComercialSemIva170, 4)
        TotalNaoTributavel = Converter.DEFINIR_PRECISAO_DECIMAL(TotalFinalaPagarAOA170, 4)
        TotalDoIva = Converter.DEFINIR_PRECISAO_DECIMAL(TotalDoIva170, 4)
        TotalCurstoDasExistencias = Converter.DEFINIR_PRECISAO_DECIMAL(Total_quantidade_existente, 4)
        DataRegisto = DataRegisto170


        ' Continuing the example with one line, financial discount 5 and advance 50: 200 − 20 =
        ' 180, plus tax 25.2 is 205.2, minus 5 is 200.2, minus 50 gives TotalFinalaPagarAOA 150.2.
        ' The financial discount is subtracted as an amount.
        TotalComDescontoComercialSemIva = Converter.DEFINIR_PRECISAO_DECIMAL(TotalSemDescontos - TotalDescontoComercial, 4)
        ValorDebitoOuCredito = Converter.DEFINIR_PRECISAO_DECIMAL(TotalComDescontoComercialSemIva, 4)
        Me.TotalComDescontoComercialComIva = Converter.DEFINIR_PRECISAO_DECIMAL(TotalComDescontoComercialSemIva + TotalDoIva, 4)
        ' These two differences are not passed through Converter.DEFINIR_PRECISAO_DECIMAL, so they
        ' keep the plain Double subtraction result.
        Me.TotalComDescontoFinanceiro = (Me.TotalComDescontoComercialComIva - Me.TotalDescontoFinanceiro)
        Me.TotalFinalaPagarAOA = (Me.TotalComDescontoFinanceiro - Me.ValorAdiantado)

        ' UCase(Nothing) returns an empty string, so a missing currency code takes the division
        ' branch. Example: 150.2 at rate 2 gives 75.1. Because this is Double division, a rate of
        ' 0 yields infinity or NaN instead of an exception.
        If UCase(CodigoDaMoeda50) = "AOA" Then
            Me.TotalFinalaPagarUSD = Me.TotalFinalaPagarAOA
        Else
            Me.TotalFinalaPagarUSD = Me.TotalFinalaPagarAOA / CambioDaMoeda50
        End If

        Lista_de_Itens = lista_para_gaurdar
    End Sub

    ''' <summary>
    ''' ESTE METODO fAZ UMA CONSULTA NA DETALHE DAS VENDAS E NELE DECIDE SE VAI OU NAO APARECER A LINHA
    ''' PARA SER CORRIGIDO
    ''' </summary>    
    Sub New(ByVal String_de_conexao_local50 As String, ByVal Codigo_da_Venda50 As String, ByVal Estado_do_exportacao_para_nota50 As Boolean, ByVal CodigoDaMoeda50 As String, ByVal CambioDaMoeda50 As String)
        '*** INICIO - ABRIR CONEXAO - INICIO* *
        String_de_conexao_local80 = String_de_conexao_local50
        ' Reads the lines whose V.CodigoVendaServico equals the code and whose D.MarcadoParaNc
        ' matches the flag; the per-line and total calculations are the same as in the first
        ' constructor.
        Dim lista_para_gaurdar As New List(Of VendaPSDetalheResumo00)
        Dim Conecxao_local As New OleDb.OleDbConnection
        Dim Comando_local As New OleDb.OleDbCommand
        ' The Boolean is concatenated as the text True or False into the SQL, not bound as a
        ' parameter, so the single ? still maps to the sale code.
        Dim campos_comparados_na_Chave_Venda_estado = " AND D.MarcadoParaNc = " & Estado_do_exportacao_para_nota50 & ""
        Conecxao_local.ConnectionString = String_de_conexao_local80
        Conecxao_local.Open()
        Dim Campos_Nao_definidos As String
        '*** FIM - ABRIR CONEXAO - FIM* *

        '***  INICIO - PEDIDO - INICIO * *
        Dim Campos_da_tabela_da_Venda1 As String = "V.DataRegistoDiario, V.DescontoFinanceiro, V.ValorAdiantado, V.AcordosXML,"
        Dim Campos_da_tabela_produto As String = "P.Designacao, D.CodigoItemVenda, D.CodigoServico, D.PrecoUnitario, D.Quantidade,"
        Dim Campos_da_tabela_da_Detalhe_Das_Linhas As String = "D.CMV, D.ImpostoDeConsumo, D.TaxaDoImpostoDeConsumo, D.DescontoComercial"
        Campos_Nao_definidos = Campos_da_tabela_da_Venda1 + Campos_da_tabela_produto + Campos_da_tabela_da_Detalhe_Das_Linhas

        Dim Forma_de_Juncao_interna_tabelas As String = " WHERE V.CodigoVendaServico = D.CodigoVendaServico and D.CodigoServico = P.CodigoServico"

        ' This constructor keys on V.CodigoVendaServico, the join column, where the first uses
        ' V.CodigoVenda.
        Dim Filtros_adicionado As String = " AND V.CodigoVendaServico = ?" + campos_comparados_na_Chave_Venda_estado + ""

        Dim Juncao_Completa As String = Forma_de_Juncao_interna_tabelas + Filtros_adicionado
        Dim Tabelas_da_juncao As String = "tb011VendasServicos as V, tb011Servicos as P, tb011DetalheServicosRealizados as D"
        Dim Sintaxe_Sql_Pedido As String = "SELECT " + Campos_Nao_definidos + " FROM " + Tabelas_da_juncao + "" + Juncao_Completa + ""
        Comando_local.CommandText = Sintaxe_Sql_Pedido
        Comando_local.CommandType = CommandType.Text
        Comando_local.Connection = Conecxao_local
        Comando_local.Parameters.AddWithValue("?", If(Codigo_da_Venda50, ""))
        '***  FIM - PEDIDO - FIM * *

        '***  CONTAR EXISTENCIAS * *
        Dim Contar_existencias As Integer = 0
        Dim Total_quantidade_existente As Double = 0
        Dim TotalSemDescontos70 As Double = 0
        Dim TotalTributavel70 As Double = 0
        Dim TotalNaoTributavel70 As Double = 0
        Dim TotalDoIva70 As Double = 0
        Dim TotalDescontoComercial70 As Double = 0
        Dim TotalDescontoFinanceiro70 As Double = 0
        Dim DataRegisto70 = Now.Date
        Dim acordos_XML_temp As Object = ""

        Dim ValorAdiantado70 As Double = 0
        Try
        Dim lendo_comando_local As OleDb.OleDbDataReader = Comando_local.ExecuteReader()
        Do While lendo_comando_local.Read = True
            Dim Objecto_local As New VendaPSDetalheResumo00
            Contar_existencias = Contar_existencias + 1
            Objecto_local.DataRegisto = CDate(lendo_comando_local(0))
            DataRegisto70 = Objecto_local.DataRegisto

            Objecto_local.Desconto_Financeiro = Converter.DEFINIR_PRECISAO_DECIMAL(lendo_comando_local(1), 4)
            Objecto_local.ValorAdiantado = Converter.DEFINIR_PRECISAO_DECIMAL(lendo_comando_local(2), 4)
            acordos_XML_temp = lendo_comando_local(3)

            Objecto_local.Nome_Prod = lendo_comando_local(4)
            Objecto_local.Codigo_Item = lendo_comando_local(5)
            Objecto_local.CodigoProduto = lendo_comando_local(6)

            Objecto_local.Preco_Unitario_nao_descontado_sem_IVA = Converter.DEFINIR_PRECISAO_DECIMAL(lendo_comando_local(7), 4)
            ' Same ordinal layout and DBNull and Int32 requirements as the first constructor's
            ' loop.
            Objecto_local.Qtd = lendo_comando_local.GetInt32(8)
            Dim Quantidade_existente As Double = Converter.DEFINIR_PRECISAO_DECIMAL(lendo_comando_local(9), 4)
            Objecto_local.Imposto_Unitario = Converter.DEFINIR_PRECISAO_DECIMAL(lendo_comando_local(10), 4)

            Dim Compreto_estatico_xx As Double = Converter.DEFINIR_PRECISAO_DECIMAL(lendo_comando_local(11), 4)

            Objecto_local.Desconto_comercial = Converter.DEFINIR_PRECISAO_DECIMAL(lendo_comando_local(12), 4)

            Objecto_local.Imposto_total = Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_local.Imposto_Unitario * Objecto_local.Qtd, 4)

            Objecto_local.Preco_Unitario_descontado_sem_IVA = Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_local.Preco_Unitario_nao_descontado_sem_IVA - Objecto_local.Desconto_comercial, 4)

            Objecto_local.Total_nao_descontado_sem_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_local.Preco_Unitario_nao_descontado_sem_IVA * Objecto_local.Qtd, 4)
            Objecto_local.Total_descontado_sem_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_local.Preco_Unitario_descontado_sem_IVA * Objecto_local.Qtd, 4)

            Objecto_local.Preco_Unitario_Com_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_local.Preco_Unitario_descontado_sem_IVA + Objecto_local.Imposto_Unitario, 4)
            Objecto_local.Total_com_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_local.Preco_Unitario_Com_imposto * Objecto_local.Qtd, 4)


            Total_quantidade_existente = Total_quantidade_existente + Converter.DEFINIR_PRECISAO_DECIMAL(Quantidade_existente, 4)
            TotalSemDescontos70 = TotalSemDescontos70 + Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_local.Preco_Unitario_nao_descontado_sem_IVA * Objecto_local.Qtd, 4)
            TotalDescontoComercial70 = TotalDescontoComercial70 + Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_local.Desconto_comercial * Objecto_local.Qtd, 4)

            ' A rate above zero adds the discounted line total to TotalTributavel70, otherwise to
            ' TotalNaoTributavel70.
            If Compreto_estatico_xx > 0 Then
                TotalTributavel70 = TotalTributavel70 + Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_local.Total_descontado_sem_imposto, 4)

            Else
                TotalNaoTributavel70 = TotalNaoTributavel70 + Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_local.Total_descontado_sem_imposto, 4)
            End If

            TotalDoIva70 = TotalDoIva70 + Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_local.Imposto_total, 4)
            ' Overwritten on every row, so the last row's header values are kept.
            TotalDescontoFinanceiro70 = Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_local.Desconto_Financeiro, 4)
            ValorAdiantado70 = Converter.DEFINIR_PRECISAO_DECIMAL(Objecto_local.ValorAdiantado, 4)
            lista_para_gaurdar.Add(Objecto_local)
        Loop
        Finally
        ' Closes the connection even when reading throws; the totals below are then never
        ' assigned.
        Conecxao_local.Close()
        End Try

        TotalSemDescontos = Converter.DEFINIR_PRECISAO_DECIMAL(TotalSemDescontos70, 4)
        TotalDescontoComercial = Converter.DEFINIR_PRECISAO_DECIMAL(TotalDescontoComercial70, 4)
        TotalDescontoFinanceiro = Converter.DEFINIR_PRECISAO_DECIMAL(TotalDescontoFinanceiro70, 4)
        ValorAdiantado = Converter.DEFINIR_PRECISAO_DECIMAL(ValorAdiantado70, 4)
        AcordosXML = acordos_XML_temp



        TotalTributavel = Converter.DEFINIR_PRECISAO_DECIMAL(TotalTributavel70, 4)
        TotalNaoTributavel = Converter.DEFINIR_PRECISAO_DECIMAL(TotalNaoTributavel70, 4)
        TotalDoIva = Converter.DEFINIR_PRECISAO_DECIMAL(TotalDoIva70, 4)
        TotalCurstoDasExistencias = Converter.DEFINIR_PRECISAO_DECIMAL(Total_quantidade_existente, 4)



        DataRegisto = DataRegisto70


        TotalComDescontoComercialSemIva = Converter.DEFINIR_PRECISAO_DECIMAL(TotalSemDescontos - TotalDescontoComercial, 4)


        ValorDebitoOuCredito = Converter.DEFINIR_PRECISAO_DECIMAL(TotalComDescontoComercialSemIva, 4)
        ' Same chain as the first constructor: discounted total plus tax, minus financial
        ' discount, minus advance.
        TotalComDescontoComercialComIva = Converter.DEFINIR_PRECISAO_DECIMAL(TotalComDescontoComercialSemIva + TotalDoIva, 4)
        Me.TotalComDescontoFinanceiro = (Me.TotalComDescontoComercialComIva - Me.TotalDescontoFinanceiro)
        Me.TotalFinalaPagarAOA = (Me.TotalComDescontoFinanceiro - Me.ValorAdiantado)

        If UCase(CodigoDaMoeda50) = "AOA" Then
            Me.TotalFinalaPagarUSD = Me.TotalFinalaPagarAOA
        Else
            ' Here the rate arrives as text and CDbl parses it using the current culture;
            ' non-numeric text throws InvalidCastException. When the code is AOA, the rate is
            ' never parsed.
            Me.TotalFinalaPagarUSD = Me.TotalFinalaPagarAOA / CDbl(CambioDaMoeda50)
        End If
        Lista_de_Itens = lista_para_gaurdar
    End Sub
End Class
