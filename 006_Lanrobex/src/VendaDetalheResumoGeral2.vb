' Builds the priced summary of one sale. A three-table join returns every line of the sale with
' its product name and the sale's header values. Each row becomes a VendaDetalheResumo00 with its
' per-line prices and taxes worked out, and running sums are kept while the rows are read. After
' the connection closes, the sums are chained into the discount, tax, advance and amount-due
' totals exposed as properties. The amount due is divided by an exchange rate unless the currency
' code is AOA, and the second constructor also filters lines on D.MarcadoParaNc and takes the rate
' as text.
Imports System.Data.OleDb
Imports Torvalor.Converter

Public Class VendaDetalheResumoGeral2

    ''' <summary>
    ''' Sum of the D.CMV column over all lines read; it plays no part in the amount-due chain.
    ''' </summary>
    Public Property TotalCurstoDasExistencias As Double
    Public Property TotalSemDescontos As Double
    ''' <summary>
    ''' Set to the same value as TotalComDescontoComercialSemIva.
    ''' </summary>
    Public Property ValorDebitoOuCredito As Double
    ''' <summary>
    ''' Discounted pre-tax line totals are split between this and TotalNaoTributavel by whether the
    ''' line's TaxaDoImpostoDeConsumo is above zero; a rate of zero or less counts as non-taxable.
    ''' </summary>
    Public Property TotalTributavel As Double
    Public Property TotalNaoTributavel As Double
    Public Property TotalDoIva As Double
    Public Property TotalComDescontoComercialSemIva As Double
    Public Property TotalDescontoComercial As Double
    Public Property TotalComDescontoComercialComIva As Double
    ''' <summary>
    ''' Not summed over lines: every joined row repeats V.DescontoFinanceiro, and each row
    ''' overwrites the value, so the last row's value is kept.
    ''' </summary>
    Public Property TotalDescontoFinanceiro As Double
    ''' <summary>
    ''' Date of the last row read, or today's date when no rows come back.
    ''' </summary>
    Public Property DataRegisto As Date
    Public Property TotalComDescontoFinanceiro As Double
    Public Property ValorAdiantado As Double
    ''' <summary>
    ''' Amount due after the financial discount and the advance; this, TotalComDescontoFinanceiro
    ''' and TotalFinalaPagarUSD are not passed through DEFINIR_PRECISAO_DECIMAL.
    ''' </summary>
    Public Property TotalFinalaPagarAOA As Double
    ''' <summary>
    ''' Equals TotalFinalaPagarAOA when the currency code is AOA in any letter case; otherwise it is
    ''' TotalFinalaPagarAOA divided by the given rate, whatever currency the code names.
    ''' </summary>
    Public Property TotalFinalaPagarUSD As Double

    ''' <summary>
    ''' One entry per row returned, in D.DesignacaoDoProduto order; it is empty rather than Nothing
    ''' when the sale has no lines.
    ''' </summary>
    Public Property Lista_de_Itens As List(Of VendaDetalheResumo00)

    ''' <summary>
    ''' Declared without a type, so it is Object: it holds the raw V.AcordosXML value of the last
    ''' row, which can be DBNull, or an empty string when no rows come back.
    ''' </summary>
    Public Property AcordosXML

    ''' <summary>
    ''' Connection string kept from the constructor; no shown code reads it after construction.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Public Sub New(
                   ByVal String_de_conexao_local50 As String,
                   ByVal Codigo_da_Venda50 As String,
                   ByVal CodigoDaMoeda50 As String,
                   ByVal CambioDaMoeda50 As Double
                   )

        String_de_conexao_local80 = String_de_conexao_local50

        ' Empty here, so the query filters only by sale code; the other constructor puts a
        ' D.MarcadoParaNc condition in this slot.
        Dim Parametros_administracao_00 As String = ""

        Dim Conexao_local_00 As New OleDbConnection
        Dim Comando_de_consulta_00 As New OleDbCommand

        Conexao_local_00.ConnectionString = String_de_conexao_local80
        ' Opened before the Try, so a failure to open reaches the caller without the Finally
        ' running.
        Conexao_local_00.Open()

        Dim Aux_01 As String

        Dim Campos_00 As String
        Dim Campos_01 As String

        Dim Campos_ As String

        ' The loop reads these fields by position 0 to 12, so adding or reordering a field here
        ' shifts every index used below.
        Campos_00 = "V.DataRegistoDiario, V.DescontoFinanceiro, V.ValorAdiantado, V.AcordosXML, P.Designacao, D.CodigoItemVenda, D.CodigoProduto, D.PrecoUnitario, D.Quantidade,"
        Campos_01 = "D.CMV, D.ImpostoDeConsumo, D.TaxaDoImpostoDeConsumo, D.DescontoComercial"

        Campos_ = Campos_00 & Campos_01

        ' Comma-style join: these conditions link each detail line to its sale header and its
        ' product, so every row repeats the header columns.
        Aux_01 = " WHERE V.CodigoVenda = D.CodigoVenda and D.CodigoProduto = P.CodigoProduto"

        Dim Aux_04 As String = " AND V.CodigoVenda = ?" & Parametros_administracao_00 & ""

        Dim Condicao As String = Aux_01 & Aux_04

        Dim Aux_00 As String = " ORDER BY D.DesignacaoDoProduto"

        Dim Tabelas As String = "tb03VendasMercadoria as V, tb03Produtos as P, tb03DetalheVendaMercadorias as D"

        Dim Comando_principal As String = "SELECT " & Campos_ & " FROM " & Tabelas & "" & Condicao & "" & Aux_00 & ""

        Comando_de_consulta_00.CommandText = Comando_principal
        Comando_de_consulta_00.CommandType = CommandType.Text
        Comando_de_consulta_00.Connection = Conexao_local_00
        ' OleDb binds parameters by position to the ? placeholder, so the name does not decide the
        ' match; a Nothing sale code is sent as an empty string.
        Comando_de_consulta_00.Parameters.AddWithValue("@CodigoVenda", If(Codigo_da_Venda50, ""))

        Dim Dados_00 As OleDbDataReader
        Dim NumeroDeRegistos_00 As Integer

        Dim Lista_de_itens_00 As List(Of VendaDetalheResumo00)

        Dim Total_de_Existencias As Double

        Dim Total_Sem_Desconto As Double

        Dim Total_tributavel As Double
        Dim Total_nao_tributavel As Double

        Dim TotalDoIva_00 As Double

        Dim Desconto_De_Comercio As Double

        Dim DescontoFinanceiro As Double = 0

        Dim ValorAdiantado_00 As Double = 0

        Dim Data_registo As Date = Now.Date

        Dim AcordosXML As Object = ""

        ' The Finally closes the connection even when the query or a row conversion throws, and
        ' the exception still reaches the caller.
        Try

        Dim Vetor_temporario_00 As VendaDetalheResumo00

        Dim Valor_gerado As Double

        Dim TaxaImposto As Double

        Lista_de_itens_00 = New List(Of VendaDetalheResumo00)

        Dados_00 = Comando_de_consulta_00.ExecuteReader
        NumeroDeRegistos_00 = 0

        Total_de_Existencias = 0
        Total_Sem_Desconto = 0
        Desconto_De_Comercio = 0
        Total_tributavel = 0
        Total_nao_tributavel = 0
        TotalDoIva_00 = 0

        ' Example: PrecoUnitario 100, DescontoComercial 10, Quantidade 3 and ImpostoDeConsumo 12.6
        ' give Imposto_total 37.8, discounted unit price 90, Total_nao_descontado_sem_imposto 300,
        ' Total_descontado_sem_imposto 270, Preco_Unitario_Com_imposto 102.6 and Total_com_imposto
        ' 307.8.
        While (Dados_00.Read())
            Vetor_temporario_00 = New VendaDetalheResumo00
            NumeroDeRegistos_00 = NumeroDeRegistos_00 + 1
            ' The value is also copied into the Date variable Data_registo, so it must convert to
            ' Date.
            Vetor_temporario_00.DataRegisto = Dados_00(0)
            Data_registo = Vetor_temporario_00.DataRegisto
            Vetor_temporario_00.Desconto_Financeiro = DEFINIR_PRECISAO_DECIMAL(Dados_00(1), 4)
            Vetor_temporario_00.ValorAdiantado = DEFINIR_PRECISAO_DECIMAL(Dados_00(2), 4)
            ' Header columns repeat on every row, so each pass overwrites the header variables and
            ' the last row wins.
            AcordosXML = Dados_00(3)
            Vetor_temporario_00.Nome_Prod = Dados_00(4)
            Vetor_temporario_00.Codigo_Item = Dados_00(5)
            Vetor_temporario_00.CodigoProduto = Dados_00(6)
            Vetor_temporario_00.Preco_Unitario_nao_descontado_sem_IVA = DEFINIR_PRECISAO_DECIMAL(Dados_00(7), 4)
            ' GetDouble requires the column to hold a Double and throws InvalidCastException
            ' otherwise; the other constructor reads this column by name with implicit conversion
            ' instead.
            Vetor_temporario_00.Qtd = Dados_00.GetDouble(8)
            Valor_gerado = DEFINIR_PRECISAO_DECIMAL(Dados_00(9), 4)
            Vetor_temporario_00.Imposto_Unitario = DEFINIR_PRECISAO_DECIMAL(Dados_00(10), 4)
            TaxaImposto = DEFINIR_PRECISAO_DECIMAL(Dados_00(11), 4)
            Vetor_temporario_00.Desconto_comercial = DEFINIR_PRECISAO_DECIMAL(Dados_00(12), 4)
            ' Tax is the per-unit amount from D.ImpostoDeConsumo times quantity; the rate column
            ' is used only to classify the line further down.
            Vetor_temporario_00.Imposto_total = DEFINIR_PRECISAO_DECIMAL(Vetor_temporario_00.Imposto_Unitario * Vetor_temporario_00.Qtd, 4)
            ' The commercial discount is a per-unit amount subtracted from the unit price, not a
            ' percentage.
            Vetor_temporario_00.Preco_Unitario_descontado_sem_IVA = DEFINIR_PRECISAO_DECIMAL(Vetor_temporario_00.Preco_Unitario_nao_descontado_sem_IVA - Vetor_temporario_00.Desconto_comercial, 4)
            Vetor_temporario_00.Total_nao_descontado_sem_imposto = DEFINIR_PRECISAO_DECIMAL(Vetor_temporario_00.Preco_Unitario_nao_descontado_sem_IVA * Vetor_temporario_00.Qtd, 4)
            Vetor_temporario_00.Total_descontado_sem_imposto = DEFINIR_PRECISAO_DECIMAL(Vetor_temporario_00.Preco_Unitario_descontado_sem_IVA * Vetor_temporario_00.Qtd, 4)
            Vetor_temporario_00.Preco_Unitario_Com_imposto = DEFINIR_PRECISAO_DECIMAL(Vetor_temporario_00.Preco_Unitario_descontado_sem_IVA + Vetor_temporario_00.Imposto_Unitario, 4)
            Vetor_temporario_00.Total_com_imposto = DEFINIR_PRECISAO_DECIMAL(Vetor_temporario_00.Preco_Unitario_Com_imposto * Vetor_temporario_00.Qtd, 4)


            Total_de_Existencias = Total_de_Existencias + DEFINIR_PRECISAO_DECIMAL(Valor_gerado, 4)
            ' Recomputed from price and quantity instead of reusing
            ' Total_nao_descontado_sem_imposto; the example row adds 300 here, and the next line
            ' adds 10 * 3 = 30 of discount.
            Total_Sem_Desconto = Total_Sem_Desconto + DEFINIR_PRECISAO_DECIMAL(Vetor_temporario_00.Preco_Unitario_nao_descontado_sem_IVA * Vetor_temporario_00.Qtd, 4)
            Desconto_De_Comercio = Desconto_De_Comercio + DEFINIR_PRECISAO_DECIMAL(Vetor_temporario_00.Desconto_comercial * Vetor_temporario_00.Qtd, 4)

            ' For the example row with a positive tax rate, 270 goes to the taxable sum; a rate of
            ' zero or less sends it to the non-taxable sum.
            If (TaxaImposto > 0) = True Then
                Total_tributavel = Total_tributavel + DEFINIR_PRECISAO_DECIMAL(Vetor_temporario_00.Total_descontado_sem_imposto, 4)
            Else
                Total_nao_tributavel = Total_nao_tributavel + DEFINIR_PRECISAO_DECIMAL(Vetor_temporario_00.Total_descontado_sem_imposto, 4)
            End If

            TotalDoIva_00 = TotalDoIva_00 + DEFINIR_PRECISAO_DECIMAL(Vetor_temporario_00.Imposto_total, 4)
            ' Assigned, not summed: the financial discount and the advance belong to the sale, and
            ' summing them would count them once per line.
            DescontoFinanceiro = DEFINIR_PRECISAO_DECIMAL(Vetor_temporario_00.Desconto_Financeiro, 4)
            ValorAdiantado_00 = DEFINIR_PRECISAO_DECIMAL(Vetor_temporario_00.ValorAdiantado, 4)
            Lista_de_itens_00.Add(Vetor_temporario_00)
        End While
        Finally
            Conexao_local_00.Close()
        End Try

        Me.TotalSemDescontos = DEFINIR_PRECISAO_DECIMAL(Total_Sem_Desconto, 4)
        Me.TotalDescontoComercial = DEFINIR_PRECISAO_DECIMAL(Desconto_De_Comercio, 4)
        Me.TotalDescontoFinanceiro = DEFINIR_PRECISAO_DECIMAL(DescontoFinanceiro, 4)
        Me.ValorAdiantado = DEFINIR_PRECISAO_DECIMAL(ValorAdiantado_00, 4)
        Me.AcordosXML = AcordosXML
        Me.TotalTributavel = DEFINIR_PRECISAO_DECIMAL(Total_tributavel, 4)
        Me.TotalNaoTributavel = DEFINIR_PRECISAO_DECIMAL(Total_nao_tributavel, 4)
        Me.TotalDoIva = DEFINIR_PRECISAO_DECIMAL(TotalDoIva_00, 4)

        Me.TotalCurstoDasExistencias = DEFINIR_PRECISAO_DECIMAL(Total_de_Existencias, 4)

        Me.DataRegisto = Data_registo

        ' Example continued: 300 - 30 = 270, which also becomes ValorDebitoOuCredito; adding
        ' TotalDoIva 37.8 gives 307.8.
        Me.TotalComDescontoComercialSemIva = DEFINIR_PRECISAO_DECIMAL(TotalSemDescontos - TotalDescontoComercial, 4)
        Me.ValorDebitoOuCredito = DEFINIR_PRECISAO_DECIMAL(TotalComDescontoComercialSemIva, 4)
        Me.TotalComDescontoComercialComIva = DEFINIR_PRECISAO_DECIMAL(TotalComDescontoComercialSemIva + TotalDoIva, 4)

        ' With a financial discount of 7.8 and an advance of 50, this gives 300 and the next line
        ' gives 250.
        Me.TotalComDescontoFinanceiro = TotalComDescontoComercialComIva - TotalDescontoFinanceiro

        Me.TotalFinalaPagarAOA = TotalComDescontoFinanceiro - Me.ValorAdiantado

        ' UCase makes the check case-insensitive, and a Nothing code takes the division branch.
        ' With code USD and rate 125, 250 becomes 2. A rate of 0 yields Infinity, or NaN when the
        ' amount is also 0, because this is Double division.
        If UCase(CodigoDaMoeda50) = "AOA" Then
            Me.TotalFinalaPagarUSD = Me.TotalFinalaPagarAOA
        Else
            Me.TotalFinalaPagarUSD = Me.TotalFinalaPagarAOA / CambioDaMoeda50
        End If

        Me.Lista_de_Itens = Lista_de_itens_00

    End Sub

    ''' <summary>
    ''' Runs the same query and calculations as the first constructor, but it reads only lines whose
    ''' D.MarcadoParaNc matches the given flag, and the exchange rate arrives as text.
    ''' </summary>
    Public Sub New(
                   ByVal String_de_conexao_local50 As String,
                   ByVal Codigo_da_Venda50 As String,
                   ByVal Estado_do_exportacao_para_nota50 As Boolean,
                   ByVal CodigoDaMoeda50 As String,
                   ByVal CambioDaMoeda50 As String
                   )

        String_de_conexao_local80 = String_de_conexao_local50

        ' The Boolean is concatenated into the SQL text, so VB turns it into the word True or
        ' False, giving for example " AND D.MarcadoParaNc = True"; only the sale code goes through
        ' a parameter.
        Dim Parametros_administracao_00 As String = " AND D.MarcadoParaNc = " & Estado_do_exportacao_para_nota50 & ""

        Dim Conexao_local_00 As New OleDbConnection
        Dim Comando_de_consulta_00 As New OleDbCommand

        Conexao_local_00.ConnectionString = String_de_conexao_local80
        Conexao_local_00.Open()

        Dim Aux_01 As String

        Dim Campos_00 As String
        Dim Campos_01 As String

        Dim Campos_ As String

        Campos_00 = "V.DataRegistoDiario, V.DescontoFinanceiro, V.ValorAdiantado, V.AcordosXML, P.Designacao, D.CodigoItemVenda, D.CodigoProduto, D.PrecoUnitario, D.Quantidade,"
        Campos_01 = "D.CMV, D.ImpostoDeConsumo, D.TaxaDoImpostoDeConsumo, D.DescontoComercial"

        Campos_ = Campos_00 & Campos_01

        Aux_01 = " WHERE V.CodigoVenda = D.CodigoVenda and D.CodigoProduto = P.CodigoProduto"

        ' The flag condition comes after the placeholder, so the single positional parameter still
        ' fills the only ?.
        Dim Aux_04 As String = " AND V.CodigoVenda = ?" & Parametros_administracao_00 & ""

        Dim Condicao As String = Aux_01 & Aux_04

        Dim Aux_00 As String = " ORDER BY D.DesignacaoDoProduto"

        Dim Tabelas As String = "tb03VendasMercadoria as V, tb03Produtos as P, tb03DetalheVendaMercadorias as D"

        Dim Comando_principal As String = "SELECT " & Campos_ & " FROM " & Tabelas & "" & Condicao & "" & Aux_00 & ""

        Comando_de_consulta_00.CommandText = Comando_principal
        Comando_de_consulta_00.CommandType = CommandType.Text
        Comando_de_consulta_00.Connection = Conexao_local_00
        Comando_de_consulta_00.Parameters.AddWithValue("@CodigoVenda", If(Codigo_da_Venda50, ""))

        Dim Dados_00 As OleDbDataReader
        Dim NumeroDeRegistos_00 As Integer

        Dim Lista_de_itens_00 As List(Of VendaDetalheResumo00)

        Dim Total_de_Existencias As Double

        Dim Total_Sem_Desconto As Double

        Dim Total_tributavel As Double
        Dim Total_nao_tributavel As Double

        Dim TotalDoIva_00 As Double

        Dim Desconto_De_Comercio As Double

        Dim DescontoFinanceiro As Double = 0

        Dim ValorAdiantado_00 As Double = 0

        Dim Data_registo As Date = Now.Date

        Dim AcordosXML As Object = ""

        ' As in the first constructor, the Finally only closes the connection, and errors still
        ' propagate.
        Try

        Dim Vetor_temporario_00 As VendaDetalheResumo00

        Dim Valor_gerado As Double

        Dim TaxaImposto As Double

        Lista_de_itens_00 = New List(Of VendaDetalheResumo00)

        Dados_00 = Comando_de_consulta_00.ExecuteReader
        NumeroDeRegistos_00 = 0

        Total_de_Existencias = 0
        Total_Sem_Desconto = 0
        Desconto_De_Comercio = 0
        Total_tributavel = 0
        Total_nao_tributavel = 0
        TotalDoIva_00 = 0

        ' If every line of the sale fails the flag filter, no rows come back: the totals stay 0,
        ' AcordosXML stays empty and the date stays today.
        While (Dados_00.Read())
            Vetor_temporario_00 = New VendaDetalheResumo00
            NumeroDeRegistos_00 = NumeroDeRegistos_00 + 1
            Vetor_temporario_00.DataRegisto = Dados_00(0)
            Data_registo = Vetor_temporario_00.DataRegisto
            Vetor_temporario_00.Desconto_Financeiro = DEFINIR_PRECISAO_DECIMAL(Dados_00(1), 4)
            Vetor_temporario_00.ValorAdiantado = DEFINIR_PRECISAO_DECIMAL(Dados_00(2), 4)
            AcordosXML = Dados_00(3)
            Vetor_temporario_00.Nome_Prod = Dados_00(4)
            Vetor_temporario_00.Codigo_Item = Dados_00(5)
            Vetor_temporario_00.CodigoProduto = Dados_00(6)
            Vetor_temporario_00.Preco_Unitario_nao_descontado_sem_IVA = DEFINIR_PRECISAO_DECIMAL(Dados_00(7), 4)
            ' Read by column name with implicit conversion instead of GetDouble, so a numeric type
            ' other than Double is accepted; a DBNull still fails to convert.
            Vetor_temporario_00.Qtd = Dados_00("Quantidade")
            Valor_gerado = DEFINIR_PRECISAO_DECIMAL(Dados_00(9), 4)
            Vetor_temporario_00.Imposto_Unitario = DEFINIR_PRECISAO_DECIMAL(Dados_00(10), 4)
            TaxaImposto = DEFINIR_PRECISAO_DECIMAL(Dados_00(11), 4)
            Vetor_temporario_00.Desconto_comercial = DEFINIR_PRECISAO_DECIMAL(Dados_00(12), 4)
            Vetor_temporario_00.Imposto_total = DEFINIR_PRECISAO_DECIMAL(Vetor_temporario_00.Imposto_Unitario * Vetor_temporario_00.Qtd, 4)
            Vetor_temporario_00.Preco_Unitario_descontado_sem_IVA = DEFINIR_PRECISAO_DECIMAL(Vetor_temporario_00.Preco_Unitario_nao_descontado_sem_IVA - Vetor_temporario_00.Desconto_comercial, 4)
            Vetor_temporario_00.Total_nao_descontado_sem_imposto = DEFINIR_PRECISAO_DECIMAL(Vetor_temporario_00.Preco_Unitario_nao_descontado_sem_IVA * Vetor_temporario_00.Qtd, 4)
            Vetor_temporario_00.Total_descontado_sem_imposto = DEFINIR_PRECISAO_DECIMAL(Vetor_temporario_00.Preco_Unitario_descontado_sem_IVA * Vetor_temporario_00.Qtd, 4)
            Vetor_temporario_00.Preco_Unitario_Com_imposto = DEFINIR_PRECISAO_DECIMAL(Vetor_temporario_00.Preco_Unitario_descontado_sem_IVA + Vetor_temporario_00.Imposto_Unitario, 4)
            Vetor_temporario_00.Total_com_imposto = DEFINIR_PRECISAO_DECIMAL(Vetor_temporario_00.Preco_Unitario_Com_imposto * Vetor_temporario_00.Qtd, 4)


            ' Sums are built as in the first constructor, but only from lines that pass the
            ' D.MarcadoParaNc filter.
            Total_de_Existencias = Total_de_Existencias + DEFINIR_PRECISAO_DECIMAL(Valor_gerado, 4)
            Total_Sem_Desconto = Total_Sem_Desconto + DEFINIR_PRECISAO_DECIMAL(Vetor_temporario_00.Preco_Unitario_nao_descontado_sem_IVA * Vetor_temporario_00.Qtd, 4)
            Desconto_De_Comercio = Desconto_De_Comercio + DEFINIR_PRECISAO_DECIMAL(Vetor_temporario_00.Desconto_comercial * Vetor_temporario_00.Qtd, 4)

            If (TaxaImposto > 0) = True Then
                Total_tributavel = Total_tributavel + DEFINIR_PRECISAO_DECIMAL(Vetor_temporario_00.Total_descontado_sem_imposto, 4)
            Else
                Total_nao_tributavel = Total_nao_tributavel + DEFINIR_PRECISAO_DECIMAL(Vetor_temporario_00.Total_descontado_sem_imposto, 4)
            End If

            TotalDoIva_00 = TotalDoIva_00 + DEFINIR_PRECISAO_DECIMAL(Vetor_temporario_00.Imposto_total, 4)
            DescontoFinanceiro = DEFINIR_PRECISAO_DECIMAL(Vetor_temporario_00.Desconto_Financeiro, 4)
            ValorAdiantado_00 = DEFINIR_PRECISAO_DECIMAL(Vetor_temporario_00.ValorAdiantado, 4)
            Lista_de_itens_00.Add(Vetor_temporario_00)
        End While
        Finally
            Conexao_local_00.Close()
        End Try

        ' The financial discount and the advance are whole-sale values, so they are applied in
        ' full even when the filter keeps only some lines.
        Me.TotalSemDescontos = DEFINIR_PRECISAO_DECIMAL(Total_Sem_Desconto, 4)
        Me.TotalDescontoComercial = DEFINIR_PRECISAO_DECIMAL(Desconto_De_Comercio, 4)
        Me.TotalDescontoFinanceiro = DEFINIR_PRECISAO_DECIMAL(DescontoFinanceiro, 4)
        Me.ValorAdiantado = DEFINIR_PRECISAO_DECIMAL(ValorAdiantado_00, 4)
        Me.AcordosXML = AcordosXML
        Me.TotalTributavel = DEFINIR_PRECISAO_DECIMAL(Total_tributavel, 4)
        Me.TotalNaoTributavel = DEFINIR_PRECISAO_DECIMAL(Total_nao_tributavel, 4)
        Me.TotalDoIva = DEFINIR_PRECISAO_DECIMAL(TotalDoIva_00, 4)

        Me.TotalCurstoDasExistencias = DEFINIR_PRECISAO_DECIMAL(Total_de_Existencias, 4)

        Me.DataRegisto = Data_registo

        Me.TotalComDescontoComercialSemIva = DEFINIR_PRECISAO_DECIMAL(TotalSemDescontos - TotalDescontoComercial, 4)
        Me.ValorDebitoOuCredito = DEFINIR_PRECISAO_DECIMAL(TotalComDescontoComercialSemIva, 4)
        Me.TotalComDescontoComercialComIva = DEFINIR_PRECISAO_DECIMAL(TotalComDescontoComercialSemIva + TotalDoIva, 4)

        Me.TotalComDescontoFinanceiro = TotalComDescontoComercialComIva - TotalDescontoFinanceiro

        Me.TotalFinalaPagarAOA = TotalComDescontoFinanceiro - Me.ValorAdiantado

        ' CDbl runs only in the non-AOA branch, so the rate text is parsed only when needed, using
        ' the current culture; text that is not a number throws InvalidCastException there.
        If UCase(CodigoDaMoeda50) = "AOA" Then
            Me.TotalFinalaPagarUSD = Me.TotalFinalaPagarAOA
        Else
            Me.TotalFinalaPagarUSD = Me.TotalFinalaPagarAOA / CDbl(CambioDaMoeda50)
        End If

        ' The list holds only the filtered lines, matching the totals computed above.
        Me.Lista_de_Itens = Lista_de_itens_00

    End Sub

End Class
