' Loads a credit-note form against one earlier sale or service invoice, whose code sits in
' rodapeVendaOrigem. On load it first fetches the residual discount and value figures, then the
' client, cash and series data, then fills two grids from the same source code: tabelaFactura with
' the invoice lines and tabelaProdutos with the lines now on the note, choosing the sale or
' service classes by the activity text. The footer text boxes act as the state shared between
' these methods: numbers are written into them as text and read back through Visual Basic's
' implicit conversion, so the order in which they are filled matters. Comparing the invoice's item
' count with the note's row count labels the note Total or Parcial and decides how the financial
' discount field behaves. Two helpers mark all items at once through a data-layer call with a True
' or False flag and, on success, rerun the full load.
Imports Lanrobex
Imports Torvalor.PermissaoDotNet
Imports Torvalor
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Partial Public Class FrmNotaCredito10
    Inherits System.Windows.Forms.Form

    ''FORM CARREGADO POR DEFEITO, MISTURA VENDA E NC 
    ''BOTOES PARA ALTERNAR ENTRE VENDA E NC
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Starts the note's financial discount at zero; the detail load changes it only when some
        ' discount is still available, so with none left this "0" is what stays.
        rodapeDescontoFinanceiroDaNota.Text = "0"
        grupoMotivo.Text = "Por que razão está emitindo esta nota de créditos?"

        ' Upper-cased once so "venda" or "Venda" in the footer still selects the sale path; any
        ' other text is treated as a service invoice.
        Dim Actividade_VENDA_ou_PS As String = UCase(rodapeActividade.Text)

        If (Actividade_VENDA_ou_PS = "VENDA") Then
            legendaActividade.Text = "Factura de Venda de Mercadoria"
        Else
            legendaActividade.Text = "Factura de Prest. Serviço"
        End If

        ' The order of these three calls matters: the residual lookup fills
        ' rodapeDescontoFinanceiroDisponivel, which the detail load reads back as a number, and
        ' the detail load must run last because it sets the discount field's final enabled state.
        BUSCAR_VALOR_RESIDUAL_DA_VENDA_OU_DA_PS(Actividade_VENDA_ou_PS)
        PREPARAR_AMBIENTE_AO_CARREGAR()
        CARREGAMENTO_DE_TODOS_DETALHES(Actividade_VENDA_ou_PS)
    End Sub
    ''' <summary>
    ''' Refills both grids and the footer totals for the current source code, then classifies the
    ''' note and sets its financial discount. The invoice loader runs before the note loader and
    ''' both write the same footer total fields, so the note's figures are the ones left showing.
    ''' Runs on load and again after each bulk marking.
    ''' </summary>
    Private Sub CARREGAMENTO_DE_TODOS_DETALHES(ByVal Actividade_VENDA_ou_PS50 As String)


        ' Implicit String-to-Double conversion of the footer text; an empty or non-numeric value
        ' raises an InvalidCastException, so the residual lookup must have filled this field
        ' before this method runs.
        Dim Desconto_Financiero_Disponivel As Double = rodapeDescontoFinanceiroDisponivel.Text
        ' Compared as given, without UCase, so callers must pass the upper-case "VENDA" to reach
        ' the sale loaders; any other text picks the service loaders.
        If (Actividade_VENDA_ou_PS50 = "VENDA") Then
            CARREGAR_DETALHES_DA_FACTURA_DE_VENDA(rodapeVendaOrigem.Text)
            CARREGAR_TODOS_DETALHES_DA_NOTA_DE_VENDA(rodapeVendaOrigem.Text)
        Else
            CARREGAR_DETALHES_DA_FACTURA_DE_PS(rodapeVendaOrigem.Text)
            CARREGAR_TODOS_DETALHES_DA_NOTA_DE_PS(rodapeVendaOrigem.Text)
        End If

        ' Both counts come from the loaders just called: the original count from the data layer's
        ' item count for the sale, the note count from the note grid's row count.
        Dim Total_De_Itens_Da_Venda As Integer = rodapeTotalItensVendaOriginal.Text
        Dim Total_De_Itens_Da_Nota As Integer = rodapeTotalDeItensdaNota.Text

        Dim Tipo_De_Nota_Quant As String = ""

        ' Worked example: a sale of 5 items with 5 rows on the note gives "Total"; with 3 rows it
        ' gives "Parcial".
        If (Total_De_Itens_Da_Venda = Total_De_Itens_Da_Nota) Then
            Tipo_De_Nota_Quant = "Total"

        Else
            Tipo_De_Nota_Quant = "Parcial"

        End If

        rodapeTipoDeNotaQuant.Text = Tipo_De_Nota_Quant

        ' A residual of zero or less locks the field and leaves the note's discount at whatever it
        ' already held, "0" on first load.
        If (Desconto_Financiero_Disponivel > 0) Then 'PODE EXPORTAR DESCONTO

            ' Measured on the invoice grid, not the note grid, right after the invoice loader
            ' refilled it.
            Dim Esta_vazia_esta_nota_de_credito As Boolean = tabelaFactura.Rows.Count = 0
            ' Partial note: the field is enabled and cleared so a discount can be typed, and the
            ' note's discount restarts at "0".
            If (Tipo_De_Nota_Quant = "Parcial") Then
                'ver quanto desconto disponivel ainda existe
                textoDescontoFinanceiro.Enabled = True
                textoDescontoFinanceiro.Text = ""
                rodapeDescontoFinanceiroDaNota.Text = "0"


                ' With no rows in the invoice grid the whole residual goes to the note even though
                ' the type is Parcial; for example a residual of 150 puts "150" in
                ' rodapeDescontoFinanceiroDaNota.
                If (Esta_vazia_esta_nota_de_credito = True) Then
                    rodapeDescontoFinanceiroDaNota.Text = rodapeDescontoFinanceiroDisponivel.Text
                End If

            Else 'TOTAL DE NOTA DE CREDITO
                ' Total note: the whole residual goes with it and the field is locked, overriding
                ' the enabled state set by the residual lookup.
                textoDescontoFinanceiro.Enabled = False
                rodapeDescontoFinanceiroDaNota.Text = rodapeDescontoFinanceiroDisponivel.Text


            End If

        Else
            textoDescontoFinanceiro.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Fills the client name, invoice number and client code from the source document, the CAE and
    ''' cash codes from NAVEGANDO, and the document type and series used for the new note.
    ''' </summary>
    Private Sub PREPARAR_AMBIENTE_AO_CARREGAR()
        Dim Actividade_VENDA_ou_PS As String = rodapeActividade.Text
        rodapeCaeAGT.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Codigo_CAE
        rodapeCodigoCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa
        ' Built with the activity text as read, not upper-cased; it is used only on the sale
        ' branch below.
        Dim Venda_Compartilhada As New VendaCompartilhada(dalbenia.String_de_Conexao, Actividade_VENDA_ou_PS)
        If (UCase(rodapeActividade.Text) = "VENDA") Then

            Dim Pedido_de_Venda As New Venda(dalbenia.String_de_Conexao)
            Pedido_de_Venda = Venda_Compartilhada.BUSCAR_UMA_VENDA_OU_UMA_PS(rodapeVendaOrigem.Text)
            legendaNomeCliente.Text = Pedido_de_Venda.Nome_Cliente
            legendaNumeroFactura.Text = Pedido_de_Venda.NumeroDaFacturaAGT
            rodapeCodigoCliente.Text = Pedido_de_Venda.Codigo_Cliente
        Else
            ' The service branch fetches through ddPS with the same source code and copies the
            ' same three fields as the sale branch.
            Dim Pedido_PS As New VendaServicoMecanico013REAL23(dalbenia.String_de_Conexao, EhProforma80)
            Pedido_PS = ddPS.BUSCAR_UMA_VENDA_DE_SERVICO23(rodapeVendaOrigem.Text)

            legendaNomeCliente.Text = Pedido_PS.Nome_Cliente
            legendaNumeroFactura.Text = Pedido_PS.NumeroDaFacturaAGT
            rodapeCodigoCliente.Text = Pedido_PS.Codigo_Cliente
        End If
        ' Visibility of rodape1 to rodape10 follows the SIGE_Estamos_em_teste flag; hiding them
        ' changes only display, not their properties.
        rodape1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape2.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape3.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape4.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape5.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape6.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape7.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape8.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape9.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape10.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        ' The type code and the series lookup both use "NC", so the two values have to change
        ' together.
        rodapeCodigoTipoDocumento.Text = "NC"
        rodapeCodigoSerie.Text = Seriedor.BUSCAR_SERIE_LOCAL_DESTE_DOCUMENTO(dalbenia.String_de_Conexao, "NC")

    End Sub

    ''' <summary>
    ''' Loads the lines now on the credit note (data object built with True) into tabelaProdutos and
    ''' overwrites the footer totals with the note's figures, including the taxable value and stock
    ''' cost that the invoice loader leaves alone.
    ''' </summary>
    Private Sub CARREGAR_TODOS_DETALHES_DA_NOTA_DE_VENDA(ByVal Codigo_Venda50 As String)

        Dim Total_De_Itens_Neste_Pedido_De_Venda As Integer
        Dim Objecto_Venda As New VendaDetalheResumoGeral2(dalbenia.String_de_Conexao, Codigo_Venda50, True, "AOA", 1)
        Dim Lista_Detalhe_Venda As New List(Of VendaDetalheResumo00)
        Dim Total_com_Desconto_Comercial_Sem_IVA As Double = 0

        ' Footer fields receive the raw numbers, converted to text implicitly; only the caption
        ' legendaTotalDaNota gets the display format.
        rodapeTotalGeralBrutoNC.Text = Objecto_Venda.TotalSemDescontos
        rodapeTotalGeralDescontoComercialNC.Text = Objecto_Venda.TotalDescontoComercial
        rodapeTotalGeralComDescComercial.Text = Objecto_Venda.TotalComDescontoComercialSemIva
        rodapeTotalGeralDebitoOuCreditoNC.Text = Objecto_Venda.ValorDebitoOuCredito
        rodapeValorTributavel.Text = Objecto_Venda.TotalTributavel
        rodapeTotalGeralIvaNC.Text = Objecto_Venda.TotalDoIva
        rodapeTotalGeralComIva.Text = Objecto_Venda.TotalComDescontoComercialComIva
        rodapeCMV.Text = Objecto_Venda.TotalCurstoDasExistencias

        rodapeTotalGeralaPagar.Text = Objecto_Venda.TotalFinalaPagarAOA
        legendaTotalDaNota.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_Venda.TotalFinalaPagarAOA, True, "AOA", 4)
        Lista_Detalhe_Venda = Objecto_Venda.Lista_de_Itens
        ' The counter starts at 0 and is incremented before each Rows.Add, so the first grid row
        ' is numbered 1.
        Total_De_Itens_Neste_Pedido_De_Venda = 0
        ' Cleared first so a reload after bulk marking replaces the previous rows instead of
        ' appending to them.
        tabelaProdutos.Rows.Clear()

        For Each Detalhe_de_Venda As VendaDetalheResumo00 In Lista_Detalhe_Venda
            Total_De_Itens_Neste_Pedido_De_Venda = Total_De_Itens_Neste_Pedido_De_Venda + 1
            Dim Ver_Lotes As String = "Ver lotes"

            Dim Preco_Unitario_Sem_IVA_Sem_Desconto_Formatada As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Detalhe_de_Venda.Preco_Unitario_nao_descontado_sem_IVA, False, "AOA", 4)
            Dim Desconto_Comercial_Formatada As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Detalhe_de_Venda.Desconto_comercial, False, "AOA", 4)
            Dim Preco_Unitario_Sem_IVA_Com_Desconto_Formatada As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Detalhe_de_Venda.Preco_Unitario_descontado_sem_IVA, False, "AOA", 4)
            Dim Imposto_Unitario_Formatada As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Detalhe_de_Venda.Imposto_Unitario, False, "AOA", 4)
            Dim Preco_Unitario_Com_IVA_Formatada As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Detalhe_de_Venda.Preco_Unitario_Com_imposto, False, "AOA", 4)
            Dim Total_de_Preco_Com_IVA_Formatada As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Detalhe_de_Venda.Total_com_imposto, False, "AOA", 4)

            ' These eleven values must match the grid's column order: row number from 1, name,
            ' the unit amounts, quantity, line total, item code, and the "Ver lotes" text of the
            ' lots button.
            tabelaProdutos.Rows.Add(Total_De_Itens_Neste_Pedido_De_Venda,
                                    Detalhe_de_Venda.Nome_Prod,
                                    Preco_Unitario_Sem_IVA_Sem_Desconto_Formatada,
                                    Desconto_Comercial_Formatada,
                                    Preco_Unitario_Sem_IVA_Com_Desconto_Formatada,
                                    Imposto_Unitario_Formatada,
                                    Preco_Unitario_Com_IVA_Formatada,
                                    Detalhe_de_Venda.Qtd,
                                    Total_de_Preco_Com_IVA_Formatada,
                                    Detalhe_de_Venda.Codigo_Item, Ver_Lotes)


        Next

        tabelaProdutos.ClearSelection()
        ' This row count, not the data list's count, is what the detail load compares with the
        ' sale's item count.
        rodapeTotalDeItensdaNota.Text = tabelaProdutos.Rows.Count()

        SELECCIONAR_FORMA_DE_PAGAMENTO_EM_NUMERAIO()
    End Sub

    ''' <summary>
    ''' Same steps as the sale note loader, reading the service classes VendaPSDetalheResumoGeral2
    ''' and VendaPSDetalheResumo00; the row values must stay in the same column order as in that
    ''' loader.
    ''' </summary>
    Private Sub CARREGAR_TODOS_DETALHES_DA_NOTA_DE_PS(ByVal Codigo_Venda50 As String)

        Dim Total_De_Itens_Neste_Pedido_De_Venda As Integer
        Dim Objecto_Venda As New VendaPSDetalheResumoGeral2(dalbenia.String_de_Conexao, Codigo_Venda50, True, "AOA", 1)
        Dim Lista_Detalhe_Venda As New List(Of VendaPSDetalheResumo00)
        Dim Total_com_Desconto_Comercial_Sem_IVA As Double = 0

        rodapeTotalGeralBrutoNC.Text = Objecto_Venda.TotalSemDescontos
        rodapeTotalGeralDescontoComercialNC.Text = Objecto_Venda.TotalDescontoComercial
        rodapeTotalGeralComDescComercial.Text = Objecto_Venda.TotalComDescontoComercialSemIva
        rodapeTotalGeralDebitoOuCreditoNC.Text = Objecto_Venda.ValorDebitoOuCredito
        rodapeValorTributavel.Text = Objecto_Venda.TotalTributavel
        rodapeTotalGeralIvaNC.Text = Objecto_Venda.TotalDoIva
        rodapeTotalGeralComIva.Text = Objecto_Venda.TotalComDescontoComercialComIva
        rodapeCMV.Text = Objecto_Venda.TotalCurstoDasExistencias

        rodapeTotalGeralaPagar.Text = Objecto_Venda.TotalFinalaPagarAOA
        legendaTotalDaNota.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_Venda.TotalFinalaPagarAOA, True, "AOA", 4)
        Lista_Detalhe_Venda = Objecto_Venda.Lista_de_Itens
        Total_De_Itens_Neste_Pedido_De_Venda = 0
        tabelaProdutos.Rows.Clear()

        For Each Detalhe_de_Venda As VendaPSDetalheResumo00 In Lista_Detalhe_Venda
            Total_De_Itens_Neste_Pedido_De_Venda = Total_De_Itens_Neste_Pedido_De_Venda + 1
            Dim Ver_Lotes As String = "Ver lotes"

            Dim Preco_Unitario_Sem_IVA_Sem_Desconto_Formatada As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Detalhe_de_Venda.Preco_Unitario_nao_descontado_sem_IVA, False, "AOA", 4)
            Dim Desconto_Comercial_Formatada As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Detalhe_de_Venda.Desconto_comercial, False, "AOA", 4)
            Dim Preco_Unitario_Sem_IVA_Com_Desconto_Formatada As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Detalhe_de_Venda.Preco_Unitario_descontado_sem_IVA, False, "AOA", 4)
            Dim Imposto_Unitario_Formatada As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Detalhe_de_Venda.Imposto_Unitario, False, "AOA", 4)
            Dim Preco_Unitario_Com_IVA_Formatada As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Detalhe_de_Venda.Preco_Unitario_Com_imposto, False, "AOA", 4)
            Dim Total_de_Preco_Com_IVA_Formatada As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Detalhe_de_Venda.Total_com_imposto, False, "AOA", 4)

            ' Same eleven-value row layout as the sale note, ending with the item code and the
            ' "Ver lotes" text.
            tabelaProdutos.Rows.Add(Total_De_Itens_Neste_Pedido_De_Venda,
                                    Detalhe_de_Venda.Nome_Prod,
                                    Preco_Unitario_Sem_IVA_Sem_Desconto_Formatada,
                                    Desconto_Comercial_Formatada,
                                    Preco_Unitario_Sem_IVA_Com_Desconto_Formatada,
                                    Imposto_Unitario_Formatada,
                                    Preco_Unitario_Com_IVA_Formatada,
                                    Detalhe_de_Venda.Qtd,
                                    Total_de_Preco_Com_IVA_Formatada,
                                    Detalhe_de_Venda.Codigo_Item, Ver_Lotes)


        Next

        tabelaProdutos.ClearSelection()
        rodapeTotalDeItensdaNota.Text = tabelaProdutos.Rows.Count()

        SELECCIONAR_FORMA_DE_PAGAMENTO_EM_NUMERAIO()
    End Sub

    ''' <summary>
    ''' Loads the original sale's lines (data object built with False) into tabelaFactura and writes
    ''' its totals into the shared footer fields, which the note loader overwrites when it runs
    ''' next. It also records the sale's item count for the Total/Parcial test.
    ''' </summary>
    Private Sub CARREGAR_DETALHES_DA_FACTURA_DE_VENDA(ByVal Codigo_Venda50 As String)
        Dim Total_De_Itens_Neste_Pedido_De_Venda As Integer
        Dim Objecto_Venda As New VendaDetalheResumoGeral2(dalbenia.String_de_Conexao, Codigo_Venda50, False, "AOA", 1)
        Dim Lista_Detalhe_Venda As New List(Of VendaDetalheResumo00)
        Dim Total_com_Desconto_Comercial_Sem_IVA As Double = 0
        rodapeTotalGeralBrutoNC.Text = Objecto_Venda.TotalSemDescontos
        rodapeTotalGeralDescontoComercialNC.Text = Objecto_Venda.TotalDescontoComercial
        rodapeTotalGeralComDescComercial.Text = Objecto_Venda.TotalComDescontoComercialSemIva
        rodapeTotalGeralDebitoOuCreditoNC.Text = Objecto_Venda.ValorDebitoOuCredito

        rodapeTotalGeralIvaNC.Text = Objecto_Venda.TotalDoIva
        rodapeTotalGeralComIva.Text = Objecto_Venda.TotalComDescontoComercialComIva
        rodapeTotalGeralaPagar.Text = Objecto_Venda.TotalFinalaPagarAOA
        legendaTotalDaFctura.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_Venda.TotalFinalaPagarAOA, True, "AOA", 4)
        Lista_Detalhe_Venda = Objecto_Venda.Lista_de_Itens
        Total_De_Itens_Neste_Pedido_De_Venda = 0
        ' Cleared before refilling so repeated loads don't stack rows.
        tabelaFactura.Rows.Clear()

        For Each Detalhe_de_Venda As VendaDetalheResumo00 In Lista_Detalhe_Venda
            Total_De_Itens_Neste_Pedido_De_Venda = Total_De_Itens_Neste_Pedido_De_Venda + 1

            Dim Preco_Unitario_Sem_IVA_Sem_Desconto_Formatada As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Detalhe_de_Venda.Preco_Unitario_nao_descontado_sem_IVA, False, "AOA", 4)
            Dim Desconto_Comercial_Formatada As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Detalhe_de_Venda.Desconto_comercial, False, "AOA", 4)
            Dim Preco_Unitario_Sem_IVA_Com_Desconto_Formatada As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Detalhe_de_Venda.Preco_Unitario_descontado_sem_IVA, False, "AOA", 4)
            Dim Imposto_Unitario_Formatada As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Detalhe_de_Venda.Imposto_Unitario, False, "AOA", 4)
            Dim Preco_Unitario_Com_IVA_Formatada As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Detalhe_de_Venda.Preco_Unitario_Com_imposto, False, "AOA", 4)
            Dim Total_de_Preco_Com_IVA_Formatada As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Detalhe_de_Venda.Total_com_imposto, False, "AOA", 4)
            Dim Ver_Lotes As String = "Ver lotes"

            ' Ten values per row here, ending with the item code; their order must match
            ' tabelaFactura's columns.
            tabelaFactura.Rows.Add(Total_De_Itens_Neste_Pedido_De_Venda,
               Detalhe_de_Venda.Nome_Prod,
               Preco_Unitario_Sem_IVA_Sem_Desconto_Formatada,
               Desconto_Comercial_Formatada,
               Preco_Unitario_Sem_IVA_Com_Desconto_Formatada,
               Imposto_Unitario_Formatada,
               Preco_Unitario_Com_IVA_Formatada,
               Detalhe_de_Venda.Qtd,
               Total_de_Preco_Com_IVA_Formatada,
               Detalhe_de_Venda.Codigo_Item)

        Next

        tabelaFactura.ClearSelection()

        ' The original item count comes from a separate query on ffVD, not from the rows just
        ' added to the grid.
        Dim totalDeItensNestePedido As Integer = ffVD.QUANTOS_ITENS_TEM_ESTA_VENDA(Codigo_Venda50)

        rodapeTotalItensVendaOriginal.Text = totalDeItensNestePedido

    End Sub

    ''' <summary>
    ''' Service counterpart of the invoice loader; its rows carry two extra values, an image from
    ''' ImageList2 and the "Ver lotes" text, so tabelaFactura needs that many columns or Rows.Add
    ''' throws.
    ''' </summary>
    Private Sub CARREGAR_DETALHES_DA_FACTURA_DE_PS(ByVal Codigo_Venda50 As String)

        Dim Total_De_Itens_Neste_Pedido_De_Venda As Integer
        Dim Objecto_Venda As New VendaPSDetalheResumoGeral2(dalbenia.String_de_Conexao, Codigo_Venda50, False, "AOA", 1)
        Dim Lista_Detalhe_Venda As New List(Of VendaPSDetalheResumo00)
        Dim Total_com_Desconto_Comercial_Sem_IVA As Double = 0
        rodapeTotalGeralBrutoNC.Text = Objecto_Venda.TotalSemDescontos
        rodapeTotalGeralDescontoComercialNC.Text = Objecto_Venda.TotalDescontoComercial
        rodapeTotalGeralComDescComercial.Text = Objecto_Venda.TotalComDescontoComercialSemIva
        rodapeTotalGeralDebitoOuCreditoNC.Text = Objecto_Venda.ValorDebitoOuCredito

        rodapeTotalGeralIvaNC.Text = Objecto_Venda.TotalDoIva
        rodapeTotalGeralComIva.Text = Objecto_Venda.TotalComDescontoComercialComIva
        rodapeTotalGeralaPagar.Text = Objecto_Venda.TotalFinalaPagarAOA
        legendaTotalDaFctura.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_Venda.TotalFinalaPagarAOA, True, "AOA", 4)
        Lista_Detalhe_Venda = Objecto_Venda.Lista_de_Itens
        Total_De_Itens_Neste_Pedido_De_Venda = 0
        tabelaFactura.Rows.Clear()

        For Each Detalhe_de_Venda As VendaPSDetalheResumo00 In Lista_Detalhe_Venda
            Total_De_Itens_Neste_Pedido_De_Venda = Total_De_Itens_Neste_Pedido_De_Venda + 1

            Dim Preco_Unitario_Sem_IVA_Sem_Desconto_Formatada As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Detalhe_de_Venda.Preco_Unitario_nao_descontado_sem_IVA, False, "AOA", 4)
            Dim Desconto_Comercial_Formatada As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Detalhe_de_Venda.Desconto_comercial, False, "AOA", 4)
            Dim Preco_Unitario_Sem_IVA_Com_Desconto_Formatada As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Detalhe_de_Venda.Preco_Unitario_descontado_sem_IVA, False, "AOA", 4)
            Dim Imposto_Unitario_Formatada As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Detalhe_de_Venda.Imposto_Unitario, False, "AOA", 4)
            Dim Preco_Unitario_Com_IVA_Formatada As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Detalhe_de_Venda.Preco_Unitario_Com_imposto, False, "AOA", 4)
            Dim Total_de_Preco_Com_IVA_Formatada As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(Detalhe_de_Venda.Total_com_imposto, False, "AOA", 4)
            Dim Ver_Lotes As String = "Ver lotes"

            tabelaFactura.Rows.Add(Total_De_Itens_Neste_Pedido_De_Venda,
               Detalhe_de_Venda.Nome_Prod,
               Preco_Unitario_Sem_IVA_Sem_Desconto_Formatada,
               Desconto_Comercial_Formatada,
               Preco_Unitario_Sem_IVA_Com_Desconto_Formatada,
               Imposto_Unitario_Formatada,
               Preco_Unitario_Com_IVA_Formatada,
               Detalhe_de_Venda.Qtd,
               Total_de_Preco_Com_IVA_Formatada,
               Detalhe_de_Venda.Codigo_Item, ImageList2.Images(0), Ver_Lotes)

        Next

        tabelaFactura.ClearSelection()

        ' For a service invoice the item count is read through ffPS instead of ffVD.
        Dim totalDeItensNestePedido As Integer = ffPS.QUANTOS_ITENS_TEM_ESTA_VENDA(Codigo_Venda50)

        rodapeTotalItensVendaOriginal.Text = totalDeItensNestePedido

    End Sub

    ''' <summary>
    ''' Reads, for the source document and activity, the total, returned and remaining amounts of
    ''' financial discount, commercial discount, sale value and VAT, and writes all twelve into
    ''' footer fields that later steps read back.
    ''' </summary>
    Private Sub BUSCAR_VALOR_RESIDUAL_DA_VENDA_OU_DA_PS(ByVal IdActividade50 As String)

        Dim Objecto_Desconto_Financeiro As New NotaCreditoEstatistica(rodapeVendaOrigem.Text, IdActividade50)
        rodapeDescontoFinanceiroTotal.Text = Objecto_Desconto_Financeiro.Desconto_Financeito_Total
        rodapeDescontoFinanceiroDevolvido.Text = Objecto_Desconto_Financeiro.Desconto_Financeito_Devolvido
        rodapeDescontoFinanceiroDisponivel.Text = Objecto_Desconto_Financeiro.Desconto_Financeito_Residual

        rodapeDescontoComercialTotal.Text = Objecto_Desconto_Financeiro.Desconto_Comercial_Total
        rodapeDescontoComercialDevolvido.Text = Objecto_Desconto_Financeiro.Desconto_Comercial_Devolvido
        rodapeDescontoComercialDisponivel.Text = Objecto_Desconto_Financeiro.Desconto_Comercial_Residual

        rodapeValorVendaTotal.Text = Objecto_Desconto_Financeiro.Valor_da_venda_Total
        rodapeValorVendaDevolvido.Text = Objecto_Desconto_Financeiro.Valor_da_venda_Devolvido
        rodapeValorVendaDisponivel.Text = Objecto_Desconto_Financeiro.Valor_da_venda_Disponivel

        rodapeValorIVATotal.Text = Objecto_Desconto_Financeiro.Valor_da_iva_Total
        rodapeValorIVADevolvido.Text = Objecto_Desconto_Financeiro.Valor_da_iva_Devolvido
        rodapeValorIVADisponivel.Text = Objecto_Desconto_Financeiro.Valor_da_iva_Disponivel

        ' Provisional enabled state: a positive residual financial discount unlocks the field,
        ' zero or less locks it; the detail load may change it again.
        If (Objecto_Desconto_Financeiro.Desconto_Financeito_Residual > 0) Then

            textoDescontoFinanceiro.Enabled = True
        Else
            textoDescontoFinanceiro.Enabled = False
        End If


    End Sub

    ''' <summary>
    ''' Marks every item in one call with the flag False, through the shared details object for
    ''' sales and ffPS for services; only when that call reports success is the form reloaded.
    ''' </summary>
    Private Sub DA_NOTA_PARA_VENDA_TUDO(ByVal Actividade_VENDA_ou_VD50 As String)
        Dim Venda_Ou_Servico_Compartilhado As New VendasDetalhesCompartilhada(dalbenia.String_de_Conexao, Actividade_VENDA_ou_VD50)
        Dim Esta_Preparado_Para_Exportacao As Boolean = False
        If (Actividade_VENDA_ou_VD50 = "VENDA") Then
            Esta_Preparado_Para_Exportacao = Venda_Ou_Servico_Compartilhado.ASSINALAR_TUDO_PARA_EXPORTAR_NA_NOTA(rodapeVendaOrigem.Text, False)
        Else
            Esta_Preparado_Para_Exportacao = ffPS.ASSINALAR_TUDO_PARA_EXPORTAR_NA_NOTA(rodapeVendaOrigem.Text, False)
        End If


        ' On success the detail load rebuilds both grids, the totals, the Total/Parcial type and
        ' the discount field; on failure the screen is left as it was and a generic error box is
        ' shown.
        If (Esta_Preparado_Para_Exportacao = True) Then
            CARREGAMENTO_DE_TODOS_DETALHES(Actividade_VENDA_ou_VD50)
        Else
            Dim caixa As MessageBoxButtons = MessageBoxButtons.OK
            Dim titulo As String = "Notificação"
            Dim icone As MessageBoxIcon = MessageBoxIcon.Error
            MessageBox.Show("Falha!", titulo, caixa, icone)
        End If
    End Sub
    ''' <summary>
    ''' Mirror of DA_NOTA_PARA_VENDA_TUDO that passes True to the same marking calls; the reload and
    ''' the error box are the same.
    ''' </summary>
    Private Sub DA_VENDA_PARA_NOTA_TUDO(ByVal Actividade_VENDA_ou_VD50 As String)

        Dim Venda_Ou_Servico_Compartilhado As New VendasDetalhesCompartilhada(dalbenia.String_de_Conexao, Actividade_VENDA_ou_VD50)
        Dim Esta_Preparado_Para_Exportacao As Boolean = False

        If (Actividade_VENDA_ou_VD50 = "VENDA") Then
            Esta_Preparado_Para_Exportacao = Venda_Ou_Servico_Compartilhado.ASSINALAR_TUDO_PARA_EXPORTAR_NA_NOTA(rodapeVendaOrigem.Text, True)
        Else
            Esta_Preparado_Para_Exportacao = ffPS.ASSINALAR_TUDO_PARA_EXPORTAR_NA_NOTA(rodapeVendaOrigem.Text, True)
        End If


        ' This reload does not rerun BUSCAR_VALOR_RESIDUAL_DA_VENDA_OU_DA_PS, so the discount
        ' logic still uses the residual figures read when the form opened.
        If (Esta_Preparado_Para_Exportacao = True) Then
            CARREGAMENTO_DE_TODOS_DETALHES(Actividade_VENDA_ou_VD50)
        Else
            Dim caixa As MessageBoxButtons = MessageBoxButtons.OK
            Dim titulo As String = "Notificação"
            Dim icone As MessageBoxIcon = MessageBoxIcon.Error
            MessageBox.Show("Falha!", titulo, caixa, icone)
        End If
    End Sub

End Class
