' Loads the detail lines of one order and builds a money summary for it, all inside the
' constructor. Each constructor opens an OleDb connection and reads the joined rows of
' tb03Encomendas, tb03Produtos and tb03DetalheEncomendas for the given CodigoVenda. It turns each
' row into an EncomendaDetalheResumo444 with per-line prices and totals, and keeps running sums
' while reading. After the reader and connection are closed, it derives the summary properties in
' a fixed order, each built from ones set just before it. The second constructor runs the same
' steps but also filters the lines on D.MarcadoParaNc.
Imports Torvalor

Public Class EncoDetalheResumoGeral2444


    ''' <summary>
    ''' Sum of the D.CMV column (ordinal 9) over all lines read.
    ''' </summary>
    Public Property TotalCurstoDasExistencias As Double 
    ''' <summary>
    ''' Sum over lines of undiscounted unit price times quantity, before any tax.
    ''' </summary>
    Public Property TotalSemDescontos As Double 
    ''' <summary>
    ''' Set to the same value as TotalComDescontoComercialSemIva by both constructors.
    ''' </summary>
    Public Property ValorDebitoOuCredito As Double
    ''' <summary>
    ''' Discounted pre-tax total of the lines whose TaxaDoImpostoDeConsumo is above zero;
    ''' TotalNaoTributavel holds the remaining lines, so the two together cover every line.
    ''' </summary>
    Public Property TotalTributavel As Double 
    Public Property TotalNaoTributavel As Double 
    ''' <summary>
    ''' Sum of each line's Imposto_total, which is unit tax times quantity.
    ''' </summary>
    Public Property TotalDoIva As Double   
    Public Property TotalComDescontoComercialSemIva As Double
    Public Property TotalDescontoComercial As Double  
    Public Property TotalComDescontoComercialComIva As Double   
    ''' <summary>
    ''' Taken from the order header column V.DescontoFinanceiro on the last row read, not summed
    ''' over lines.
    ''' </summary>
    Public Property TotalDescontoFinanceiro As Double
    ''' <summary>
    ''' Date of the last row read, or today's date when the query returns no rows.
    ''' </summary>
    Public Property DataRegisto As Date
    Public Property TotalComDescontoFinanceiro As Double 
    ''' <summary>
    ''' Header value V.ValorAdiantado from the last row read; it is subtracted from the final total.
    ''' </summary>
    Public Property ValorAdiantado As Double
    Public Property TotalFinalaPagarAOA As Double
    ''' <summary>
    ''' Equals TotalFinalaPagarAOA when the currency code is "AOA", otherwise that amount divided by
    ''' the given exchange rate.
    ''' </summary>
    Public Property TotalFinalaPagarUSD As Double
    ''' <summary>
    ''' One entry per row, in the order the reader returned them.
    ''' </summary>
    Public Property Lista_de_Itens As List(Of EncomendaDetalheResumo444)
    ''' <summary>
    ''' Declared without a type, so it is an Object; it holds the AcordosXML column of the last row,
    ''' or "" when no rows are read.
    ''' </summary>
    Public Property AcordosXML
    ''' <summary>
    ''' Assigned first in each constructor and used only to open the connection.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' Builds the summary for every detail line of the order; ParteFinalSQLMarcadoParaNc stays
    ''' empty, so no MarcadoParaNc filter is added.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String, ByVal Codigo_da_Venda50 As String, ByVal CodigoDaMoeda50 As String, ByVal CambioDaMoeda50 As Double )
        String_de_conexao_local80 = String_de_conexao_local50
        Dim AcordosXMLLido
        Dim ParteComum01, ParteComum02, Fruta As String
        Dim ComandoPesquisa As String
        Dim ParteFinalSQLPrecoUnitario, ParteFinalSQLMarcadoParaNc As String
        ParteFinalSQLMarcadoParaNc = ""

        Dim Conex = New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim leitor1 As OleDb.OleDbDataReader

        Dim TabelasPesquisa, ParteFinalSQL, ParteFinalSQL01 As String
        Conex.ConnectionString = String_de_conexao_local80
        Conex.Open()

        'todo o select a partir das linhas da tabela detalhe da factura
        ParteComum01 =  "V.DataRegistoDiario, V.DescontoFinanceiro, V.ValorAdiantado, V.AcordosXML, P.Designacao, D.CodigoItemVenda, D.CodigoProduto, D.PrecoUnitario, D.Quantidade,"
        ParteComum02 = "D.CMV, D.ImpostoDeConsumo, D.TaxaDoImpostoDeConsumo, D.DescontoComercial"
        ' The column order is relied on below, because the reader reads by position: 0 date, 1
        ' financial discount, 2 advance, 3 XML, 4 name, 5 item code, 6 product code, 7 unit price,
        ' 8 quantity, 9 CMV, 10 unit tax, 11 tax rate, 12 commercial discount.
        Fruta = ParteComum01 & ParteComum02

        ' Joins the three tables in the WHERE clause: the order to its detail lines, and each line
        ' to its product.
        ParteFinalSQL01 = " WHERE V.CodigoVenda = D.CodigoVenda and D.CodigoProduto = P.CodigoProduto"
        ' OleDb binds parameters by position, so the single ? takes the one parameter added below
        ' whatever its name.
        ParteFinalSQL =  " AND V.CodigoVenda = ?" & ParteFinalSQLMarcadoParaNc & ""
        ParteFinalSQLPrecoUnitario = ParteFinalSQL01 & ParteFinalSQL
        TabelasPesquisa = "tb03Encomendas as V, tb03Produtos as P, tb03DetalheEncomendas as D"
        ' Produces "SELECT V.DataRegistoDiario, ... D.DescontoComercial FROM tb03Encomendas as V,
        ' ... WHERE V.CodigoVenda = D.CodigoVenda and D.CodigoProduto = P.CodigoProduto AND
        ' V.CodigoVenda = ?".
        ComandoPesquisa = "SELECT " & Fruta & " FROM " & TabelasPesquisa & ParteFinalSQLPrecoUnitario & ""

        Comando.CommandText = ComandoPesquisa
        Comando.CommandType = CommandType.Text
        ' A Nothing order code is sent as "", so the query is still run and returns no rows for an
        ' order code that has no lines.
        Comando.Parameters.AddWithValue("@CodigoVenda", If(Codigo_da_Venda50, ""))
        Comando.Connection = Conex


        Dim contador As Integer = 0

        Dim TotalDeItens As New List(Of EncomendaDetalheResumo444)
        ' All accumulators start at zero, so an order with no lines produces zero totals and an
        ' empty item list.
        Dim TotalDosItemTotalCMV As Double = 0
        Dim TotalSemDescontos254 As Double = 0
        Dim TOTALCOMDESCONTOCOMERCIAAL As Double = 0
        Dim TotalTributavelAcumulado As Double = 0
        Dim TotalNaoTributavelAcumulado As Double = 0
        Dim TOTALIVA As Double = 0
        Dim DescontoFinanceiro As Double = 0
        Dim ValorAdiantado As Double = 0

        Dim ItemMomentaneo As EncomendaDetalheResumo444
        Dim CMVDoItem As Double
        Dim TotalDosItemTotalTaxaImpostoDeConsumo As Double
        Dim DataRegistoAtual As Date

        ' Default for DataRegisto when the loop reads nothing.
        DataRegistoAtual = Now.Date
        'Percorrer a linhas do registo de vendas conforme o codigo da venda passado
        AcordosXMLLido = "" 
        Try
        leitor1 = Comando.ExecuteReader
        While leitor1.Read()
            ItemMomentaneo = New EncomendaDetalheResumo444
            contador = contador +  1
            ItemMomentaneo.DataRegisto = leitor1( 0)
            DataRegistoAtual = ItemMomentaneo.DataRegisto
            ItemMomentaneo.Desconto_Financeiro = Converter.DEFINIR_PRECISAO_DECIMAL(leitor1(  1), 4)
            ItemMomentaneo.ValorAdiantado = Converter.DEFINIR_PRECISAO_DECIMAL(leitor1(  2), 4)
            ' Overwritten on every row; the header value is the same for each line of one order,
            ' so the last row's value is kept.
            AcordosXMLLido = leitor1(  3)
            ItemMomentaneo.Nome_Prod = leitor1( 4)
            ItemMomentaneo.Codigo_Item = leitor1(  5 )
            ItemMomentaneo.CodigoProduto = leitor1(  6 )
            ItemMomentaneo.Preco_Unitario_nao_descontado_sem_IVA = Converter.DEFINIR_PRECISAO_DECIMAL(leitor1(  7), 4)
            ' Quantity is the only column read by name rather than by ordinal 8.
            ItemMomentaneo.Qtd = leitor1( "Quantidade" )

            CMVDoItem = Converter.DEFINIR_PRECISAO_DECIMAL(leitor1(  9), 4)

            ItemMomentaneo.Imposto_Unitario = Converter.DEFINIR_PRECISAO_DECIMAL(leitor1(  10), 4)
            TotalDosItemTotalTaxaImpostoDeConsumo = Converter.DEFINIR_PRECISAO_DECIMAL(leitor1(  11), 4)

            ItemMomentaneo.Desconto_comercial = Converter.DEFINIR_PRECISAO_DECIMAL(leitor1( 12), 4)
            ' With unit price 100, commercial discount 10, unit tax 14 and Qtd 3: Imposto_total
            ' 42, discounted unit price 90, undiscounted total 300, discounted total 270, unit
            ' price with tax 104 and Total_com_imposto 312.
            ItemMomentaneo.Imposto_total = Converter.DEFINIR_PRECISAO_DECIMAL(ItemMomentaneo.Imposto_Unitario * ItemMomentaneo.Qtd, 4)
            ' Desconto_comercial is used as an amount per unit, subtracted from the unit price.
            ItemMomentaneo.Preco_Unitario_descontado_sem_IVA = Converter.DEFINIR_PRECISAO_DECIMAL(ItemMomentaneo.Preco_Unitario_nao_descontado_sem_IVA - ItemMomentaneo.Desconto_comercial, 4)
            ItemMomentaneo.Total_nao_descontado_sem_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(ItemMomentaneo.Preco_Unitario_nao_descontado_sem_IVA * ItemMomentaneo.Qtd, 4)
            ItemMomentaneo.Total_descontado_sem_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(ItemMomentaneo.Preco_Unitario_descontado_sem_IVA * ItemMomentaneo.Qtd, 4)
            ItemMomentaneo.Preco_Unitario_Com_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(ItemMomentaneo.Preco_Unitario_descontado_sem_IVA + ItemMomentaneo.Imposto_Unitario, 4)
            ItemMomentaneo.Total_com_imposto = Converter.DEFINIR_PRECISAO_DECIMAL((ItemMomentaneo.Preco_Unitario_Com_imposto * ItemMomentaneo.Qtd), 4)

            TotalDosItemTotalCMV += Converter.DEFINIR_PRECISAO_DECIMAL(CMVDoItem, 4)
            TotalSemDescontos254 += Converter.DEFINIR_PRECISAO_DECIMAL(ItemMomentaneo.Preco_Unitario_nao_descontado_sem_IVA * ItemMomentaneo.Qtd, 4)
            ' Despite the name, this sums the discount amount, Desconto_comercial times Qtd, which
            ' is 30 in the example above, not the discounted total.
            TOTALCOMDESCONTOCOMERCIAAL += Converter.DEFINIR_PRECISAO_DECIMAL(ItemMomentaneo.Desconto_comercial * ItemMomentaneo.Qtd, 4)

            'verificar se item esta tributado ou nao
            'tributavel
            If TotalDosItemTotalTaxaImpostoDeConsumo > 0 Then
                TotalTributavelAcumulado += Converter.DEFINIR_PRECISAO_DECIMAL(ItemMomentaneo.Total_descontado_sem_imposto, 4)
                'nao tributavel
            Else 
                TotalNaoTributavelAcumulado += Converter.DEFINIR_PRECISAO_DECIMAL(ItemMomentaneo.Total_descontado_sem_imposto, 4)
            End If 

            TOTALIVA += Converter.DEFINIR_PRECISAO_DECIMAL(ItemMomentaneo.Imposto_total, 4)
            ' Assigned rather than added, because the financial discount and the advance are
            ' order-level values repeated on every row.
            DescontoFinanceiro = Converter.DEFINIR_PRECISAO_DECIMAL(ItemMomentaneo.Desconto_Financeiro, 4)
            ValorAdiantado = Converter.DEFINIR_PRECISAO_DECIMAL(ItemMomentaneo.ValorAdiantado, 4)

            TotalDeItens.Add(ItemMomentaneo)

        End While
        Finally
        ' Closing in Finally releases the reader and the connection even when a row fails to read
        ' or convert.
        If leitor1 IsNot Nothing Then leitor1.Close()
        Conex.Close()
        End Try


        'Calcular os Totais dos Campos

        'definir as propriedade do resumo da encomenda
        '---------------------------------------------


        TotalSemDescontos = Converter.DEFINIR_PRECISAO_DECIMAL(TotalSemDescontos254, 4)
        ' The remaining totals are derived in sequence, each from properties set just above, so
        ' the order of these assignments must be kept.
        Me.TotalDescontoComercial = Converter.DEFINIR_PRECISAO_DECIMAL(TOTALCOMDESCONTOCOMERCIAAL, 4)
        Me.TotalDescontoFinanceiro = Converter.DEFINIR_PRECISAO_DECIMAL(DescontoFinanceiro, 4)
        Me.ValorAdiantado = Converter.DEFINIR_PRECISAO_DECIMAL(ValorAdiantado, 4)
        Me.AcordosXML = AcordosXMLLido
        Me.TotalTributavel = Converter.DEFINIR_PRECISAO_DECIMAL(TotalTributavelAcumulado, 4)
        Me.TotalNaoTributavel = Converter.DEFINIR_PRECISAO_DECIMAL(TotalNaoTributavelAcumulado, 4)
        Me.TotalDoIva = Converter.DEFINIR_PRECISAO_DECIMAL(TOTALIVA, 4 )
        Me.TotalCurstoDasExistencias = Converter.DEFINIR_PRECISAO_DECIMAL(TotalDosItemTotalCMV, 4)
        Me.DataRegisto = DataRegistoAtual
        ' Continuing the example with one line: 300 minus a discount of 30 gives 270.
        Me.TotalComDescontoComercialSemIva = Converter.DEFINIR_PRECISAO_DECIMAL(TotalSemDescontos - Me.TotalDescontoComercial, 4)
        Me.ValorDebitoOuCredito = Converter.DEFINIR_PRECISAO_DECIMAL(TotalComDescontoComercialSemIva, 4)
        ' 270 plus tax 42 gives 312, which equals the sum of the lines' Total_com_imposto.
        Me.TotalComDescontoComercialComIva = Converter.DEFINIR_PRECISAO_DECIMAL(TotalComDescontoComercialSemIva + TotalDoIva, 4)
        Me.TotalComDescontoFinanceiro = TotalComDescontoComercialComIva - TotalDescontoFinanceiro
        ' With a financial discount of 12 and an advance of 100: 312 minus 12 gives 300, then 300
        ' minus 100 gives 200 to pay.
        Me.TotalFinalaPagarAOA = TotalComDescontoFinanceiro - Me.ValorAdiantado
        ' UCase makes the check case-insensitive, so "aoa" also skips the conversion.
        If UCase(CodigoDaMoeda50) = "AOA" Then
            Me.TotalFinalaPagarUSD = Me.TotalFinalaPagarAOA
        Else
            ' With 200 to pay and a rate of 800, the converted total is 0.25.
            Me.TotalFinalaPagarUSD = Me.TotalFinalaPagarAOA / CambioDaMoeda50
        End If
        ' The list is set last, after all totals are computed from the same rows.
        Me.Lista_de_Itens = TotalDeItens

    End Sub


    'usado para detalhar para nota
    Public Sub New(ByVal String_de_conexao_local50 As String, ByVal Codigo_da_Venda50 As String, Estado_do_exportacao_para_nota50 As Boolean , ByVal CodigoDaMoeda50 As String, ByVal CambioDaMoeda50 As String  )
        ' Same load and calculation as the first constructor, but only for detail lines whose
        ' MarcadoParaNc equals the given flag.
        String_de_conexao_local80 = String_de_conexao_local50
        Dim AcordosXMLLido
        Dim ParteComum01, ParteComum02, Fruta As String
        Dim ComandoPesquisa As String
        Dim ParteFinalSQLPrecoUnitario, ParteFinalSQLMarcadoParaNc As String
        ' The Boolean is turned into text by & and written into the SQL itself, so only the order
        ' code is passed as a parameter.
        ParteFinalSQLMarcadoParaNc = " AND D.MarcadoParaNc = " & Estado_do_exportacao_para_nota50 & ""

        Dim Conex = New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim leitor1 As OleDb.OleDbDataReader

        Dim TabelasPesquisa, ParteFinalSQL, ParteFinalSQL01 As String
        Conex.ConnectionString = String_de_conexao_local80
        Conex.Open()

        'todo o select a partir das linhas da tabela detalhe da factura
        ParteComum01 =  "V.DataRegistoDiario, V.DescontoFinanceiro, V.ValorAdiantado, V.AcordosXML, P.Designacao, D.CodigoItemVenda, D.CodigoProduto, D.PrecoUnitario, D.Quantidade,"
        ParteComum02 = "D.CMV, D.ImpostoDeConsumo, D.TaxaDoImpostoDeConsumo, D.DescontoComercial"
        Fruta = ParteComum01 & ParteComum02

        ParteFinalSQL01 = " WHERE V.CodigoVenda = D.CodigoVenda and D.CodigoProduto = P.CodigoProduto"
        ' The condition is added after the order-code placeholder, giving "... AND V.CodigoVenda =
        ' ? AND D.MarcadoParaNc = " followed by the flag's text.
        ParteFinalSQL =  " AND V.CodigoVenda = ?" & ParteFinalSQLMarcadoParaNc & ""
        ParteFinalSQLPrecoUnitario = ParteFinalSQL01 & ParteFinalSQL
        TabelasPesquisa = "tb03Encomendas as V, tb03Produtos as P, tb03DetalheEncomendas as D"
        ComandoPesquisa = "SELECT " & Fruta & " FROM " & TabelasPesquisa & ParteFinalSQLPrecoUnitario & ""

        Comando.CommandText = ComandoPesquisa
        Comando.CommandType = CommandType.Text
        ' The order code remains the only bound parameter, filling the single ? by position.
        Comando.Parameters.AddWithValue("@CodigoVenda", If(Codigo_da_Venda50, ""))
        Comando.Connection = Conex


        Dim contador As Integer = 0

        Dim TotalDeItens As New List(Of EncomendaDetalheResumo444)
        Dim TotalDosItemTotalCMV As Double = 0
        Dim TotalSemDescontos254 As Double = 0
        Dim TOTALCOMDESCONTOCOMERCIAAL As Double = 0
        Dim TotalTributavelAcumulado As Double = 0
        Dim TotalNaoTributavelAcumulado As Double = 0
        Dim TOTALIVA As Double = 0
        Dim DescontoFinanceiro As Double = 0
        Dim ValorAdiantado As Double = 0

        Dim ItemMomentaneo As EncomendaDetalheResumo444
        Dim CMVDoItem As Double
        Dim TotalDosItemTotalTaxaImpostoDeConsumo As Double
        Dim DataRegistoAtual As Date

        ' Remains today's date when no line matches both the order code and the flag.
        DataRegistoAtual = Now.Date
        'Percorrer a linhas do registo de vendas conforme o codigo da venda passado
        AcordosXMLLido = "" 
        Try
        leitor1 = Comando.ExecuteReader
        While leitor1.Read()
            ItemMomentaneo = New EncomendaDetalheResumo444
            contador = contador +  1
            ItemMomentaneo.DataRegisto = leitor1( 0)
            DataRegistoAtual = ItemMomentaneo.DataRegisto
            ItemMomentaneo.Desconto_Financeiro = Converter.DEFINIR_PRECISAO_DECIMAL(leitor1(  1), 4)
            ItemMomentaneo.ValorAdiantado = Converter.DEFINIR_PRECISAO_DECIMAL(leitor1(  2), 4)
            AcordosXMLLido = leitor1(  3)
            ItemMomentaneo.Nome_Prod = leitor1( 4)
            ItemMomentaneo.Codigo_Item = leitor1(  5 )
            ItemMomentaneo.CodigoProduto = leitor1(  6 )
            ItemMomentaneo.Preco_Unitario_nao_descontado_sem_IVA = Converter.DEFINIR_PRECISAO_DECIMAL(leitor1(  7), 4)
            ' Read by column name as in the first constructor; every other column is read by
            ' position.
            ItemMomentaneo.Qtd = leitor1( "Quantidade" )

            CMVDoItem = Converter.DEFINIR_PRECISAO_DECIMAL(leitor1(  9), 4)

            ItemMomentaneo.Imposto_Unitario = Converter.DEFINIR_PRECISAO_DECIMAL(leitor1(  10), 4)
            TotalDosItemTotalTaxaImpostoDeConsumo = Converter.DEFINIR_PRECISAO_DECIMAL(leitor1(  11), 4)

            ItemMomentaneo.Desconto_comercial = Converter.DEFINIR_PRECISAO_DECIMAL(leitor1( 12), 4)
            ItemMomentaneo.Imposto_total = Converter.DEFINIR_PRECISAO_DECIMAL(ItemMomentaneo.Imposto_Unitario * ItemMomentaneo.Qtd, 4)
            ItemMomentaneo.Preco_Unitario_descontado_sem_IVA = Converter.DEFINIR_PRECISAO_DECIMAL(ItemMomentaneo.Preco_Unitario_nao_descontado_sem_IVA - ItemMomentaneo.Desconto_comercial, 4)
            ItemMomentaneo.Total_nao_descontado_sem_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(ItemMomentaneo.Preco_Unitario_nao_descontado_sem_IVA * ItemMomentaneo.Qtd, 4)
            ItemMomentaneo.Total_descontado_sem_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(ItemMomentaneo.Preco_Unitario_descontado_sem_IVA * ItemMomentaneo.Qtd, 4)
            ItemMomentaneo.Preco_Unitario_Com_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(ItemMomentaneo.Preco_Unitario_descontado_sem_IVA + ItemMomentaneo.Imposto_Unitario, 4)
            ItemMomentaneo.Total_com_imposto = Converter.DEFINIR_PRECISAO_DECIMAL((ItemMomentaneo.Preco_Unitario_Com_imposto * ItemMomentaneo.Qtd), 4)

            TotalDosItemTotalCMV += Converter.DEFINIR_PRECISAO_DECIMAL(CMVDoItem, 4)
            TotalSemDescontos254 += Converter.DEFINIR_PRECISAO_DECIMAL(ItemMomentaneo.Preco_Unitario_nao_descontado_sem_IVA * ItemMomentaneo.Qtd, 4)
            TOTALCOMDESCONTOCOMERCIAAL += Converter.DEFINIR_PRECISAO_DECIMAL(ItemMomentaneo.Desconto_comercial * ItemMomentaneo.Qtd, 4)

            'verificar se item esta tributado ou nao
            'tributavel
            If TotalDosItemTotalTaxaImpostoDeConsumo > 0 Then
                TotalTributavelAcumulado += Converter.DEFINIR_PRECISAO_DECIMAL(ItemMomentaneo.Total_descontado_sem_imposto, 4)
                'nao tributavel
            Else 
                TotalNaoTributavelAcumulado += Converter.DEFINIR_PRECISAO_DECIMAL(ItemMomentaneo.Total_descontado_sem_imposto, 4)
            End If 

            TOTALIVA += Converter.DEFINIR_PRECISAO_DECIMAL(ItemMomentaneo.Imposto_total, 4)
            ' Last row's header values are kept, as in the first constructor.
            DescontoFinanceiro = Converter.DEFINIR_PRECISAO_DECIMAL(ItemMomentaneo.Desconto_Financeiro, 4)
            ValorAdiantado = Converter.DEFINIR_PRECISAO_DECIMAL(ItemMomentaneo.ValorAdiantado, 4)

            TotalDeItens.Add(ItemMomentaneo)

        End While
        Finally
        ' The reader and the connection are closed before any totals are derived.
        If leitor1 IsNot Nothing Then leitor1.Close()
        Conex.Close()
        End Try


        'Calcular os Totais dos Campos

        'definir as propriedade do resumo da encomenda
        '---------------------------------------------


        TotalSemDescontos = Converter.DEFINIR_PRECISAO_DECIMAL(TotalSemDescontos254, 4)
        Me.TotalDescontoComercial = Converter.DEFINIR_PRECISAO_DECIMAL(TOTALCOMDESCONTOCOMERCIAAL, 4)
        Me.TotalDescontoFinanceiro = Converter.DEFINIR_PRECISAO_DECIMAL(DescontoFinanceiro, 4)
        Me.ValorAdiantado = Converter.DEFINIR_PRECISAO_DECIMAL(ValorAdiantado, 4)
        Me.AcordosXML = AcordosXMLLido
        Me.TotalTributavel = Converter.DEFINIR_PRECISAO_DECIMAL(TotalTributavelAcumulado, 4)
        Me.TotalNaoTributavel = Converter.DEFINIR_PRECISAO_DECIMAL(TotalNaoTributavelAcumulado, 4)
        Me.TotalDoIva = Converter.DEFINIR_PRECISAO_DECIMAL(TOTALIVA, 4 )
        Me.TotalCurstoDasExistencias = Converter.DEFINIR_PRECISAO_DECIMAL(TotalDosItemTotalCMV, 4)
        Me.DataRegisto = DataRegistoAtual
        ' The derived totals follow the same order and arithmetic as the first constructor,
        ' applied only to the filtered lines.
        Me.TotalComDescontoComercialSemIva = Converter.DEFINIR_PRECISAO_DECIMAL(TotalSemDescontos - Me.TotalDescontoComercial, 4)
        Me.ValorDebitoOuCredito = Converter.DEFINIR_PRECISAO_DECIMAL(TotalComDescontoComercialSemIva, 4)
        Me.TotalComDescontoComercialComIva = Converter.DEFINIR_PRECISAO_DECIMAL(TotalComDescontoComercialSemIva + TotalDoIva, 4)
        Me.TotalComDescontoFinanceiro = TotalComDescontoComercialComIva - TotalDescontoFinanceiro
        ' The advance from the header is subtracted in full, even when only some of the order's
        ' lines are selected.
        Me.TotalFinalaPagarAOA = TotalComDescontoFinanceiro - Me.ValorAdiantado
        If UCase(CodigoDaMoeda50) = "AOA" Then
            Me.TotalFinalaPagarUSD = Me.TotalFinalaPagarAOA
        Else
            ' CambioDaMoeda50 is a String here and is converted to a number for the division.
            Me.TotalFinalaPagarUSD = Me.TotalFinalaPagarAOA / CambioDaMoeda50
        End If
        ' Holds only the lines that matched the MarcadoParaNc filter.
        Me.Lista_de_Itens = TotalDeItens

    End Sub

End Class
