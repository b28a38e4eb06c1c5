' Loads one proforma sale and its detail lines from an OLE DB database, keeps each line as a
' ProformaDetalheResumo00 and builds the sale's totals. Each constructor opens a connection, joins
' the sale header (V), products (P) and detail lines (D) for one CodigoVenda, reads the rows in
' order and adds up running sums. It then derives the chain: gross, commercial discount, net
' without tax, plus tax, minus financial discount, minus advance, then the amount converted with
' the exchange rate. The second constructor also filters detail lines by D.MarcadoParaNc and takes
' the exchange rate as text.
Imports Torvalor

Public Class VendaDetalheProfResumoGeral2
    '=============================================================================================================
    'Campos a serem preenchidos
    '=============================================================================================================
    Public Property TotalCurstoDasExistencias As Double
    ''' <summary>
    ''' Every public property is set only by the constructors; nothing else in the class changes
    ''' them afterwards.
    ''' </summary>
    Public Property TotalSemDescontos As Double
    ''' <summary>
    ''' Holds the same value as TotalComDescontoComercialSemIva.
    ''' </summary>
    Public Property ValorDebitoOuCredito As Double
    ''' <summary>
    ''' Net (after commercial discount, before tax) of the lines whose TaxaDoImpostoDeConsumo is
    ''' above zero; TotalNaoTributavel holds the rest, so the two add up to the net total.
    ''' </summary>
    Public Property TotalTributavel As Double

    Public Property TotalNaoTributavel As Double

    Public Property TotalDoIva As Double
    Public Property TotalComDescontoComercialSemIva As Double
    ''' <summary>
    ''' Sum over lines of DescontoComercial × Quantidade, so DescontoComercial is treated as a
    ''' per-unit amount.
    ''' </summary>
    Public Property TotalDescontoComercial As Double

    Public Property TotalComDescontoComercialComIva As Double
    ''' <summary>
    ''' Taken from the header column V.DescontoFinanceiro of the last row read, not summed.
    ''' </summary>
    Public Property TotalDescontoFinanceiro As Double


    ''' <summary>
    ''' Date of the last row read, or today's date when the sale has no rows.
    ''' </summary>
    Public Property DataRegisto As Date

    Public Property TotalComDescontoFinanceiro As Double
    Public Property ValorAdiantado As Double
    Public Property TotalFinalaPagarAOA As Double
    Public Property TotalFinalaPagarUSD As Double

    ''' <summary>
    ''' Items in the order the reader returned them; empty when nothing matches.
    ''' </summary>
    Public Property Lista_de_Itens As List(Of ProformaDetalheResumo00)


    ''' <summary>
    ''' Untyped: receives the raw reader value of V.AcordosXML (possibly DBNull), or "" when there
    ''' are no rows.
    ''' </summary>
    Public Property AcordosXML
    '=============================================================================================================


    Private Property String_de_conexao_local80 As String
    ''' <summary>
    ''' Does all the work at construction: query, per-line figures and totals. CambioDaMoeda50
    ''' divides the final amount unless the currency code is AOA.
    ''' </summary>
    Public Sub New(String_de_conexao_local50 As String,
                           Codigo_da_Venda50 As String,
                           CodigoDaMoeda50 As String, CambioDaMoeda50 As Double)
        'Part { a } The class Constructor

        String_de_conexao_local80 = String_de_conexao_local50
        ' Kept empty here, so the query restricts only by sale code; the other constructor fills
        ' it.
        Dim Filtro_Adic As String = ""

        'Abrindo a linha de dados.
        Using MinhaConexcao As New Data.OleDb.OleDbConnection
        Dim MeuComando As New Data.OleDb.OleDbCommand
        MinhaConexcao.ConnectionString = String_de_conexao_local80
        MinhaConexcao.Open()

        'Preparar a string SQL para esecutar.
        '===[1]=========
        Dim f As String = "V.DataRegistoDiario, V.DescontoFinanceiro, V.ValorAdiantado, V.AcordosXML, P.Designacao, D.CodigoItemVenda, D.CodigoProduto, D.PrecoUnitario, D.Quantidade,"
        ' This column order fixes the ordinal indexes read in the loop: 0 date, 1 financial
        ' discount, 2 advance, 3 AcordosXML, 4 product name … 12 DescontoComercial; changing the
        ' list means changing every Item(n) below.
        Dim g As String = "D.CMV, D.ImpostoDeConsumo, D.TaxaDoImpostoDeConsumo, D.DescontoComercial"
        Dim h As String = f & g
        '===[2]=========
        Dim j As String = " WHERE V.CodigoVenda = D.CodigoVenda and D.CodigoProduto = P.CodigoProduto"
        ' The ? is a positional OLE DB placeholder filled by the single parameter added below.
        Dim k As String = " AND V.CodigoVenda = ?" & Filtro_Adic & ""
        Dim n As String = j & k
        '===[3]=========
        Dim o As String = "tb03VendasMercadoriaProf as V, tb03Produtos as P, tb03DetalheVendaMercadoriasProf as D"
        '===[1]=========.
        Dim SqlFinal As String = "SELECT " & h & " FROM " & o & "" & n & ""
        '
        MeuComando.CommandText = SqlFinal
        MeuComando.CommandType = CommandType.Text
        MeuComando.Connection = MinhaConexcao
        ' OLE DB binds by position, so the parameter name does not matter; a Nothing sale code is
        ' sent as "", which finds no rows and leaves all totals at zero.
        MeuComando.Parameters.AddWithValue("CodigoVenda", If(Codigo_da_Venda50, ""))

        'Colocar o resultado na linha de dados
        Using MeuDataReader As Data.OleDb.OleDbDataReader = MeuComando.ExecuteReader()

        ' Counts rows read; the count is not used after the loop.
        Dim I00 As Integer = 0
        Dim Lista_de_Itens00 As New List(Of ProformaDetalheResumo00)

        'Variaveis para a soma dos campos
        Dim Total_Custo_Total_Artigo As Double = 0
        Dim Total_Subtotal_nao_descontado As Double = 0
        Dim Total_imposto As Double = 0
        Dim Total_descontado_Tributavel As Double = 0
        Dim Total_descontado_nao_Tributavel As Double = 0
        Dim Total_descontado_com_imposto As Double = 0
        Dim Val_desconto_financeiro As Double = 0
        Dim Val_adiantado As Double = 0


        ' Defaults kept when the reader returns no rows.
        Dim Ult_DataRegisto As Date = Now.Date
        Dim Ult_AcordosXML As Object = ""
        '===================

        'Iteração
        Do While MeuDataReader.Read()
            Dim P As New ProformaDetalheResumo00

            '===[A] Ler os items. =================
            I00 += 1
            ' The Item values are Object; they are converted implicitly on assignment, so a DBNull
            ' in a non-nullable field fails here.
            P.DataRegisto = MeuDataReader.Item(0)
            Ult_DataRegisto = P.DataRegisto
            ' Header values from V repeat on every joined row of the same sale.
            P.Desconto_Financeiro = Converter.DEFINIR_PRECISAO_DECIMAL(MeuDataReader.Item(1), 4)
            P.ValorAdiantado = Converter.DEFINIR_PRECISAO_DECIMAL(MeuDataReader.Item(2), 4)
            Ult_AcordosXML = MeuDataReader.Item(3)
            P.Nome_Prod = MeuDataReader.Item(4)
            P.Codigo_Item = MeuDataReader.Item(5)
            P.CodigoProduto = MeuDataReader.Item(6)
            P.Preco_Unitario_nao_descontado_sem_IVA = Converter.DEFINIR_PRECISAO_DECIMAL(MeuDataReader.Item(7), 4)
            ' Read by name rather than index 8; same column.
            P.Qtd = MeuDataReader.Item("Quantidade")
            ' CMV is not stored on the item; it only feeds TotalCurstoDasExistencias.
            Dim CMV As Double = Converter.DEFINIR_PRECISAO_DECIMAL(MeuDataReader.Item(9), 4)
            P.Imposto_Unitario = Converter.DEFINIR_PRECISAO_DECIMAL(MeuDataReader.Item(10), 4)
            ' The rate only decides whether the line counts as taxable; the tax amount itself
            ' comes from ImpostoDeConsumo.
            Dim Taxa_do_imposto As Double = Converter.DEFINIR_PRECISAO_DECIMAL(MeuDataReader.Item(11), 4)
            P.Desconto_comercial = Converter.DEFINIR_PRECISAO_DECIMAL(MeuDataReader.Item(12), 4)

            'detalhes de negocio
            P.Imposto_total = Converter.DEFINIR_PRECISAO_DECIMAL(P.Imposto_Unitario * P.Qtd, 4)
            P.Preco_Unitario_descontado_sem_IVA = Converter.DEFINIR_PRECISAO_DECIMAL(P.Preco_Unitario_nao_descontado_sem_IVA - P.Desconto_comercial, 4)
            P.Total_nao_descontado_sem_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(P.Preco_Unitario_nao_descontado_sem_IVA * P.Qtd, 4)
            P.Total_descontado_sem_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(P.Preco_Unitario_descontado_sem_IVA * P.Qtd, 4)
            P.Preco_Unitario_Com_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(P.Preco_Unitario_descontado_sem_IVA + P.Imposto_Unitario, 4)
            P.Total_com_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(P.Preco_Unitario_Com_imposto * P.Qtd, 4)
            '-------------------------------Contágio-----------------------------------------------------

            Total_Custo_Total_Artigo += Converter.DEFINIR_PRECISAO_DECIMAL(CMV, 4)
            Total_Subtotal_nao_descontado += Converter.DEFINIR_PRECISAO_DECIMAL(P.Preco_Unitario_nao_descontado_sem_IVA * P.Qtd, 4)
            ' Despite its name, this running sum holds the commercial discount (discount ×
            ' quantity) and becomes TotalDescontoComercial.
            Total_imposto += Converter.DEFINIR_PRECISAO_DECIMAL(P.Desconto_comercial * P.Qtd, 4)
            ' A rate of zero or below sends the line's net to the non-taxable sum.
            If Taxa_do_imposto > 0 Then
                Total_descontado_Tributavel += Converter.DEFINIR_PRECISAO_DECIMAL(P.Total_descontado_sem_imposto, 4)
            Else
                Total_descontado_nao_Tributavel += Converter.DEFINIR_PRECISAO_DECIMAL(P.Total_descontado_sem_imposto, 4)
            End If


            ' Accumulates the tax (Imposto_total), which becomes TotalDoIva.
            Total_descontado_com_imposto += Converter.DEFINIR_PRECISAO_DECIMAL(P.Imposto_total, 4)
            '-------------------------Leitura isolada de ferramentas----------------------------------
            Val_desconto_financeiro = Converter.DEFINIR_PRECISAO_DECIMAL(P.Desconto_Financeiro, 4)
            Val_adiantado = Converter.DEFINIR_PRECISAO_DECIMAL(P.ValorAdiantado, 4)
            '----------------------------------------------------------------------

            '--------------------------------------------------------------------------------------------------

            Lista_de_Itens00.Add(P)
        Loop

        ' Everything needed is already in local variables.
        MinhaConexcao.Close()
        '============================================================================


        'Part { c } Build the fields based on the variable

        TotalSemDescontos = Converter.DEFINIR_PRECISAO_DECIMAL(Total_Subtotal_nao_descontado, 4)

        ' From the example line: 3 × 10 = 30.
        TotalDescontoComercial = Converter.DEFINIR_PRECISAO_DECIMAL(Total_imposto, 4)

        TotalDescontoFinanceiro = Converter.DEFINIR_PRECISAO_DECIMAL(Val_desconto_financeiro, 4)

        ValorAdiantado = Converter.DEFINIR_PRECISAO_DECIMAL(Val_adiantado, 4)

        ' Same last-row rule as the financial discount.
        AcordosXML = Ult_AcordosXML

        TotalTributavel = Converter.DEFINIR_PRECISAO_DECIMAL(Total_descontado_Tributavel, 4)

        TotalNaoTributavel = Converter.DEFINIR_PRECISAO_DECIMAL(Total_descontado_nao_Tributavel, 4)

        TotalDoIva = Converter.DEFINIR_PRECISAO_DECIMAL(Total_descontado_com_imposto, 4)

        TotalCurstoDasExistencias = Converter.DEFINIR_PRECISAO_DECIMAL(Total_Custo_Total_Artigo, 4)

        DataRegisto = Ult_DataRegisto

        ' From the example: 300 − 30 = 270.
        TotalComDescontoComercialSemIva = Converter.DEFINIR_PRECISAO_DECIMAL(TotalSemDescontos - TotalDescontoComercial, 4)


        ValorDebitoOuCredito = Converter.DEFINIR_PRECISAO_DECIMAL(TotalComDescontoComercialSemIva, 4)


        ' 270 + 37.8 = 307.8 for the example line.
        TotalComDescontoComercialComIva = Converter.DEFINIR_PRECISAO_DECIMAL(TotalComDescontoComercialSemIva + TotalDoIva, 4)


        ' Not passed through Converter.DEFINIR_PRECISAO_DECIMAL, like the next line.
        TotalComDescontoFinanceiro = TotalComDescontoComercialComIva - TotalDescontoFinanceiro

        ' Example: 307.8 with financial discount 7.8 and advance 100 gives 300 − 100 = 200.
        TotalFinalaPagarAOA = TotalComDescontoFinanceiro - ValorAdiantado

        ' Comparison is case-insensitive through UCase; for AOA the amount is copied unchanged and
        ' the rate is ignored.
        If UCase(CodigoDaMoeda50) = "AOA" Then
            TotalFinalaPagarUSD = TotalFinalaPagarAOA
        Else
            ' Example: 200 with rate 80 gives 2.5. A rate of 0 gives Infinity, or NaN when the
            ' amount is also 0, because this is Double division.
            TotalFinalaPagarUSD = TotalFinalaPagarAOA / CambioDaMoeda50
        End If

        ' Assigned last, after the totals are complete.
        Lista_de_Itens = Lista_de_Itens00

        End Using
        End Using
    End Sub
    ''' <summary>
    ''' Same steps as the first constructor, but only detail lines whose MarcadoParaNc matches the
    ''' flag are read, and the rate arrives as a string.
    ''' </summary>
    Public Sub New(String_de_conexao_local50 As String,
                           Codigo_da_Venda50 As String, Estado_do_exportacao_para_nota50 As Boolean,
                           CodigoDaMoeda50 As String, CambioDaMoeda50 As String)
        'Part { a } The class Constructor

        String_de_conexao_local80 = String_de_conexao_local50
        ' The Boolean is joined into the SQL as the text True or False, so this line adds "AND
        ' D.MarcadoParaNc = True" or "= False" to the WHERE clause.
        Dim Filtro_Adic As String = " AND D.MarcadoParaNc = " & Estado_do_exportacao_para_nota50 & ""

        'Abrindo a linha de dados.
        Using MinhaConexcao As New Data.OleDb.OleDbConnection
        Dim MeuComando As New Data.OleDb.OleDbCommand
        MinhaConexcao.ConnectionString = String_de_conexao_local80
        MinhaConexcao.Open()

        'Preparar a string SQL para esecutar.
        '===[1]=========
        Dim f As String = "V.DataRegistoDiario, V.DescontoFinanceiro, V.ValorAdiantado, V.AcordosXML, P.Designacao, D.CodigoItemVenda, D.CodigoProduto, D.PrecoUnitario, D.Quantidade,"
        Dim g As String = "D.CMV, D.ImpostoDeConsumo, D.TaxaDoImpostoDeConsumo, D.DescontoComercial"
        Dim h As String = f & g
        '===[2]=========
        Dim j As String = " WHERE V.CodigoVenda = D.CodigoVenda and D.CodigoProduto = P.CodigoProduto"
        ' The flag filter follows the sale-code placeholder, so the single positional parameter
        ' still binds to CodigoVenda.
        Dim k As String = " AND V.CodigoVenda = ?" & Filtro_Adic & ""
        Dim n As String = j & k
        '===[3]=========
        Dim o As String = "tb03VendasMercadoriaProf as V, tb03Produtos as P, tb03DetalheVendaMercadoriasProf as D"
        '===[1]=========.
        Dim SqlFinal As String = "SELECT " & h & " FROM " & o & "" & n & ""
        '
        MeuComando.CommandText = SqlFinal
        MeuComando.CommandType = CommandType.Text
        MeuComando.Connection = MinhaConexcao
        ' Only one parameter is bound; the flag is already part of the SQL text.
        MeuComando.Parameters.AddWithValue("CodigoVenda", If(Codigo_da_Venda50, ""))

        'Colocar o resultado na linha de dados
        Using MeuDataReader As Data.OleDb.OleDbDataReader = MeuComando.ExecuteReader()

        Dim I00 As Integer = 0
        Dim Lista_de_Itens00 As New List(Of ProformaDetalheResumo00)

        'Variaveis para a soma dos campos
        Dim Total_Custo_Total_Artigo As Double = 0
        Dim Total_Subtotal_nao_descontado As Double = 0
        Dim Total_imposto As Double = 0
        Dim Total_descontado_Tributavel As Double = 0
        Dim Total_descontado_nao_Tributavel As Double = 0
        Dim Total_descontado_com_imposto As Double = 0
        Dim Val_desconto_financeiro As Double = 0
        Dim Val_adiantado As Double = 0


        Dim Ult_DataRegisto As Date = Now.Date
        Dim Ult_AcordosXML As Object = ""
        '===================

        'Iteração
        Do While MeuDataReader.Read()
            Dim P As New ProformaDetalheResumo00

            '===[A] Ler os items. =================
            I00 += 1
            P.DataRegisto = MeuDataReader.Item(0)
            Ult_DataRegisto = P.DataRegisto
            P.Desconto_Financeiro = Converter.DEFINIR_PRECISAO_DECIMAL(MeuDataReader.Item(1), 4)
            P.ValorAdiantado = Converter.DEFINIR_PRECISAO_DECIMAL(MeuDataReader.Item(2), 4)
            Ult_AcordosXML = MeuDataReader.Item(3)
            P.Nome_Prod = MeuDataReader.Item(4)
            P.Codigo_Item = MeuDataReader.Item(5)
            P.CodigoProduto = MeuDataReader.Item(6)
            P.Preco_Unitario_nao_descontado_sem_IVA = Converter.DEFINIR_PRECISAO_DECIMAL(MeuDataReader.Item(7), 4)
            ' Index 8 is again read by name; the rest of the column layout matches the first
            ' constructor.
            P.Qtd = MeuDataReader.Item("Quantidade")
            Dim CMV As Double = Converter.DEFINIR_PRECISAO_DECIMAL(MeuDataReader.Item(9), 4)
            P.Imposto_Unitario = Converter.DEFINIR_PRECISAO_DECIMAL(MeuDataReader.Item(10), 4)
            Dim Taxa_do_imposto As Double = Converter.DEFINIR_PRECISAO_DECIMAL(MeuDataReader.Item(11), 4)
            P.Desconto_comercial = Converter.DEFINIR_PRECISAO_DECIMAL(MeuDataReader.Item(12), 4)

            'detalhes de negocio
            P.Imposto_total = Converter.DEFINIR_PRECISAO_DECIMAL(P.Imposto_Unitario * P.Qtd, 4)
            P.Preco_Unitario_descontado_sem_IVA = Converter.DEFINIR_PRECISAO_DECIMAL(P.Preco_Unitario_nao_descontado_sem_IVA - P.Desconto_comercial, 4)
            P.Total_nao_descontado_sem_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(P.Preco_Unitario_nao_descontado_sem_IVA * P.Qtd, 4)
            P.Total_descontado_sem_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(P.Preco_Unitario_descontado_sem_IVA * P.Qtd, 4)
            P.Preco_Unitario_Com_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(P.Preco_Unitario_descontado_sem_IVA + P.Imposto_Unitario, 4)
            P.Total_com_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(P.Preco_Unitario_Com_imposto * P.Qtd, 4)
            '-------------------------------Contágio-----------------------------------------------------

            Total_Custo_Total_Artigo += Converter.DEFINIR_PRECISAO_DECIMAL(CMV, 4)
            Total_Subtotal_nao_descontado += Converter.DEFINIR_PRECISAO_DECIMAL(P.Preco_Unitario_nao_descontado_sem_IVA * P.Qtd, 4)
            ' As above, this sum holds the commercial discount, not tax.
            Total_imposto += Converter.DEFINIR_PRECISAO_DECIMAL(P.Desconto_comercial * P.Qtd, 4)
            If Taxa_do_imposto > 0 Then
                Total_descontado_Tributavel += Converter.DEFINIR_PRECISAO_DECIMAL(P.Total_descontado_sem_imposto, 4)
            Else
                Total_descontado_nao_Tributavel += Converter.DEFINIR_PRECISAO_DECIMAL(P.Total_descontado_sem_imposto, 4)
            End If


            Total_descontado_com_imposto += Converter.DEFINIR_PRECISAO_DECIMAL(P.Imposto_total, 4)
            '-------------------------Leitura isolada de ferramentas----------------------------------
            Val_desconto_financeiro = Converter.DEFINIR_PRECISAO_DECIMAL(P.Desconto_Financeiro, 4)
            Val_adiantado = Converter.DEFINIR_PRECISAO_DECIMAL(P.ValorAdiantado, 4)
            '----------------------------------------------------------------------

            '--------------------------------------------------------------------------------------------------

            Lista_de_Itens00.Add(P)
        Loop

        MinhaConexcao.Close()
        '============================================================================


        'Part { c } Build the fields based on the variable

        TotalSemDescontos = Converter.DEFINIR_PRECISAO_DECIMAL(Total_Subtotal_nao_descontado, 4)

        TotalDescontoComercial = Converter.DEFINIR_PRECISAO_DECIMAL(Total_imposto, 4)

        TotalDescontoFinanceiro = Converter.DEFINIR_PRECISAO_DECIMAL(Val_desconto_financeiro, 4)

        ValorAdiantado = Converter.DEFINIR_PRECISAO_DECIMAL(Val_adiantado, 4)

        AcordosXML = Ult_AcordosXML

        TotalTributavel = Converter.DEFINIR_PRECISAO_DECIMAL(Total_descontado_Tributavel, 4)

        TotalNaoTributavel = Converter.DEFINIR_PRECISAO_DECIMAL(Total_descontado_nao_Tributavel, 4)

        TotalDoIva = Converter.DEFINIR_PRECISAO_DECIMAL(Total_descontado_com_imposto, 4)

        TotalCurstoDasExistencias = Converter.DEFINIR_PRECISAO_DECIMAL(Total_Custo_Total_Artigo, 4)

        DataRegisto = Ult_DataRegisto

        TotalComDescontoComercialSemIva = Converter.DEFINIR_PRECISAO_DECIMAL(TotalSemDescontos - TotalDescontoComercial, 4)


        ValorDebitoOuCredito = Converter.DEFINIR_PRECISAO_DECIMAL(TotalComDescontoComercialSemIva, 4)


        TotalComDescontoComercialComIva = Converter.DEFINIR_PRECISAO_DECIMAL(TotalComDescontoComercialSemIva + TotalDoIva, 4)


        ' As in the first constructor, this result and the next are left unconverted.
        TotalComDescontoFinanceiro = TotalComDescontoComercialComIva - TotalDescontoFinanceiro

        TotalFinalaPagarAOA = TotalComDescontoFinanceiro - ValorAdiantado

        If UCase(CodigoDaMoeda50) = "AOA" Then
            TotalFinalaPagarUSD = TotalFinalaPagarAOA
        Else
            ' CDbl reads the text using the current culture's number format; text that is not a
            ' number raises an exception here, after the totals have been set.
            TotalFinalaPagarUSD = TotalFinalaPagarAOA / CDbl(CambioDaMoeda50)
        End If

        ' When the flag filter removes every line, the list is empty and DataRegisto falls back to
        ' today.
        Lista_de_Itens = Lista_de_Itens00

        End Using
        End Using
    End Sub
End Class
