' Displays the invoice report for one mechanical-service sale and lets the user edit its comments,
' parts and services, or cancel it. The footer controls (the rodape fields) hold the state the
' methods share, such as the sale code, model number, proforma flag and amounts; they are read
' back as text and converted implicitly to numbers and Booleans, so they must hold valid values.
' On load, BUSCAR_E_ESCREVER fills the totals and client data before CARREGAR_RELATORIO renders
' the embedded report chosen by the model number. Each edit path runs a modal dialog or a database
' update and then reloads the report, so the view shows the change.
Imports Lanrobex
Imports Bunifu
Imports BunifuAnimatorNS
Imports Microsoft.Reporting

Public Class FrmVerProformaPS
    Dim bbb As New VendaServicoMecanico013PROF(dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Used to look up the sale when the form loads and to delete it on cancel; it is built with
    ''' the shared connection string when the form is constructed.
    ''' </summary>
    Dim dd As New VendaServicoMecanico013PROF(dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Set in Load from rodapeVendaPadrao.Text, which must convert to a Boolean.
    ''' </summary>
    Dim EhVendaPadrao80 As Boolean = False

    Private Sub ACTUALIZAR_VALORES_DA_VENDA()

    End Sub

    Private Function REGISTAR_DOCUMENTO_NA_AGT1(ByVal Codigo_da_Venda50 As String,
                                                     ByVal Codigo_Cli80 As String,
                                                     ByVal TotalSemDesconto50 As Double,
                                                     ByVal TotalDesconto50 As Double,
                                                     ByVal TotalImposto80 As Double,
                                                     ByVal Valor_Debito80 As Double,
                                                     ByVal Valor_Credito80 As Double,
                                                     ByVal Data_Envio50 As Date,
                                                     ByVal Formas_de_Pagamento_SML_SIGENATICA50 As String,
                                                     ByVal MoedaXML50 As Object,
                                                     ByVal Order_referenceXML50 As Object,
                                                     ByVal ReferencesXML50 As Object,
                                                     ByVal EnderecoDeCarga80 As Object,
                                                     ByVal EnderecoDeDescargaCliente80 As Object) As PreAssinatura

    End Function

    Private Sub CONTINUAR_COM_A_VENDA_NOVA()
    End Sub

    ''' <summary>
    ''' Each data object below is built with the same connection string when the form instance is
    ''' created.
    ''' </summary>
    Private pp As New Produto(dalbenia.String_de_Conexao)
    Private fm As New FormasDePagamentoBD(dalbenia.String_de_Conexao)
    Private dd1 As New FormasDePagamentoBD(dalbenia.String_de_Conexao)
    Private ff1 As New VendasDetalhes(dalbenia.String_de_Conexao)
    Private kd As New KilapiDado(dalbenia.String_de_Conexao)
    Private gggg As New VendasAGT(dalbenia.String_de_Conexao)
    Private st As New LoteEstoque(dalbenia.String_de_Conexao)
    Private dv As New VendasDetalhes(dalbenia.String_de_Conexao)
    Private est As New Estoque(dalbenia.String_de_Conexao)
    Private xx1 As New Moeda(dalbenia.String_de_Conexao)
    Private ppp As New VendaServicoPRODUTIZADOPROF(dalbenia.String_de_Conexao)

    ''' <summary>
    ''' Works out the payment footer from the total with tax and the discount. An empty discount
    ''' counts as zero, but rodapeTotalComIva must hold a number.
    ''' </summary>
    Private Sub CALCULAR_VALORES()
        Dim Desconto80 As Double = 0
        Dim LegendaValTroco80 As String
        Dim LegendaCorFonte80 As Color

        If rodapeDesconto.Text <> "" Then
            Desconto80 = rodapeDesconto.Text
        End If

        ' Both are fixed at zero, so nothing counts as handed over. Example: total 1000 and
        ' discount 100 give 900 to pay, 0 handed over, change -900, credit 900 and cash 0.
        Dim ValorDinheiro80 As Double = 0
        Dim ValorBanco80 As Double = 0

        Dim ValorPagamento80 As Double = rodapeTotalComIva.Text - Desconto80
        Dim ValorEntregue80 As Double = ValorDinheiro80 + ValorBanco80
        Dim ValorTroco80 As Double = ValorEntregue80 - ValorPagamento80

        Dim ValorPrazo80 As Double = ValorPagamento80 - ValorEntregue80
        ' Clamped so overpaying never shows negative credit.
        If ValorPrazo80 < 0 Then ValorPrazo80 = 0

        rodapeValorBanco.Text = ValorBanco80
        rodapeValorKilapi.Text = ValorPrazo80
        rodapeValorEntregue.Text = ValorEntregue80
        rodapeValorTroco.Text = ValorTroco80
        rodapeDesconto.Text = Desconto80
        rodapeValorApagar.Text = ValorPagamento80
        If ValorTroco80 > 0 Then
            rodapeValorCaixa.Text = ValorDinheiro80 - ValorTroco80
        Else
            rodapeValorCaixa.Text = ValorDinheiro80
        End If

        ' With nothing paid in cash this applies only when the amount to pay is zero or less. Then
        ' the cash field is set to that amount.
        If ValorDinheiro80 >= ValorPagamento80 Then
            rodapeValorCaixa.Text = ValorPagamento80
        End If

        LegendaValTroco80 = ""
        LegendaCorFonte80 = Nothing
        legendaValidaTroco.Text = LegendaValTroco80
        legendaValidaTroco.ForeColor = LegendaCorFonte80
    End Sub

    ''' <summary>
    ''' Builds the report data for the current sale and model and loads it into the viewer.
    ''' rodapeNumeroModelo must hold an integer, or the conversion raises an exception.
    ''' </summary>
    Private Sub CARREGAR_RELATORIO()
        Dim Num_do_Modelo As Integer = rodapeNumeroModelo.Text
        Dim nome_do_relatorio As String = Num_do_Modelo
        Dim Codigo_da_venda As String = rodapeCodigoVenda.Text
        Dim via As String = "1"
        Dim contador As Integer = 1
        Dim dadosRelatorioPrincipal As New List(Of FactVenServRELATORIO013)
        Dim TituloPrimeiro As String = "DADOS DA VIATURA"
        Dim TituloSegundo As String = "AVARIA"
        Dim TituloTerceiro As String = "OUTROS DADOS"

        If UCase(rodapeTipoTesteOuReal.Text) = "TESTE" Then
            ' Returns the report rows for copy "1", with the three section titles passed in as
            ' headings.
            dadosRelatorioPrincipal = FactVenServRELATORIO013.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_da_venda, via, contador, Num_do_Modelo, TituloPrimeiro, TituloSegundo, TituloTerceiro)
        Else
            dadosRelatorioPrincipal = FactVenServRELATORIO013.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_da_venda, via, contador, Num_do_Modelo, TituloPrimeiro, TituloSegundo, TituloTerceiro)
        End If

        ' The dataset name and the embedded report path are built from the model number, and both
        ' must match the names inside the report. Model 13 gives
        ' "DataSetFacturaServicoMecanico013" and "PelvoBex.relatorioFacturaPSMecanica013.rdlc".
        Dim NomeDoDataSet1 As String = "DataSetFacturaServicoMecanico0" & Num_do_Modelo
        ' A one-digit model gets a leading zero, so model 5 gives
        ' "relatorioFacturaPSMecanica05.rdlc". A three-digit model gets the extra zero too, so
        ' model 100 gives "0100".
        Dim nameSpacePathDoRelatorio As String = "PelvoBex.relatorioFacturaPSMecanica0" & Num_do_Modelo & ".rdlc"

        ' Cleared first so a data source from an earlier load does not stay attached when the
        ' report is reloaded.
        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.ReportEmbeddedResource = nameSpacePathDoRelatorio

        Dim source1 As New Microsoft.Reporting.WinForms.ReportDataSource(NomeDoDataSet1, dadosRelatorioPrincipal)
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(source1)
        source1.Value = dadosRelatorioPrincipal
        ' Renders the report again with the new resource and data source. Without this the viewer
        ' keeps showing the previous render.
        ReportViewer1.RefreshReport()
    End Sub

    ''' <summary>
    ''' Saves the three comment zones of the current sale in one call and reports success or
    ''' failure. The report itself is reloaded by the caller afterwards, which is why the success
    ''' message says the invoice will be updated.
    ''' </summary>
    Private Sub ACTUALIZAR_DADOS()
        Dim fct013 As Boolean
        Dim CodVenda As String = rodapeCodigoVenda.Text

        fct013 = True
        Dim zona1 As String = textoComentarioZona1.Text
        Dim zona2 As String = textoComentarioZona2.Text
        Dim zona3 As String = textoComentarioZona3.Text
        Dim PodeActualizar As Boolean = VendaServicoauxiliarPROF.ACTUALIZAR_TODOS_COMENTARIOS1(CodVenda, zona1, zona2, zona3)
        If PodeActualizar Then
            Dim Mensagem As String
            Mensagem = "OS COMENTÁRIOS FORAM ACTUALIZADOS COM SUCESSO!" & vbNewLine &
                       "A factura será automáticamenta actualizada."
            MessageBox.Show(Mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim Mensagem As String
            Mensagem = "Não foi possível actualizar os comentários!" & vbNewLine &
                       "Verifique os dados e tente novamente."
            MessageBox.Show(Mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Reloads the report from the current footer values. CInt raises an exception for a
    ''' non-numeric model number before any reload happens.
    ''' </summary>
    Private Sub IR_PARA_RELATORIO_VERTICAL()
        Dim NumeroModelo As String = CInt(rodapeNumeroModelo.Text)
        Dim Codigo_da_venda As String = rodapeCodigoVenda.Text
        Dim EhProforma As String = rodapeEhProforma.ToString
        Dim Via As String = rodapeVia.Text
        Dim TesteOuReal As String = rodapeTipoTesteOuReal.Text
        Dim EspacamentoEntreLinhas As String = textoEspacamento.Value.ToString
        CARREGAR_RELATORIO()
    End Sub

    ''' <summary>
    ''' Fills the client footer from the client table and the client's outstanding debt.
    ''' </summary>
    Private Sub BUSCAR_E_TETALHAR_CLIENTE(Codigo_do_Cliente50 As String)
        Dim kilapi As New KilapiDado(dalbenia.String_de_Conexao)
        Dim tabelaCliente As String = "Cliente"
        Dim cliente As New Lanrobex.Cliente(dalbenia.String_de_Conexao, tabelaCliente)
        Dim c As New Lanrobex.Cliente(dalbenia.String_de_Conexao, tabelaCliente)

        c = cliente.BUSCAR_UM_CLIENTE_POR_CODIGO(tabelaCliente, Codigo_do_Cliente50)
        rodapeCodigoCliente.Text = c.Codigo_Cliente
        rodapeApelidoCliente.Text = c.Nome_Cliente
        Dim QuantoDeve As Double = kilapi.QUANTO_DEVE_ESTE_CLIENTE(c.Codigo_Cliente)
        ' The available credit is the limit minus the current debt and is not clamped. A limit of
        ' 50000 with 12000 owed gives 38000, and a debt above the limit gives a negative value.
        Dim creditoDisponivel As Double = c.Limite_de_credito - QuantoDeve

        rodapeMoradaDoClienteXML.Text = c.MoradaDoClienteXML
        rodapeCreditoActual.Text = QuantoDeve
        rodapeVolumeCredito.Text = c.Limite_de_credito
        rodapeCreditoClienteDisponivel.Text = creditoDisponivel
        rodapeNIFCli.Text = c.Contribuinte
        rodapeTelefoneCliente.Text = c.Telefones_Todos
        ' The same XML address is stored both as the client address and as the unloading address,
        ' and it is also converted to readable text for display.
        rodapeEnderecoDeDescargaXML.Text = c.MoradaDoClienteXML
        rodapeEnderecoLegivel.Text = EnderecoAGT.CONVERTER_DE_XML_PARA_ENDERECO_DETALHADO(c.MoradaDoClienteXML)
    End Sub

    ''' <summary>
    ''' Loads the sale and its totals into the footer, then loads the sale's client.
    ''' rodapeEhProforma and rodapeDesconto must already hold a Boolean and a number, because unlike
    ''' CALCULAR_VALORES there is no guard for empty text here.
    ''' </summary>
    Private Sub BUSCAR_E_ESCREVER()
        Dim EhProforma As Boolean = rodapeEhProforma.Text
        Dim dad As String = rodapeCodigoVenda.Text

        Dim VENDA As New VendaServicoMecanico013PROF(dalbenia.String_de_Conexao)
        VENDA = dd.BUSCAR_UMA_VENDA1(dad)
        rodapeCodigoCliente.Text = VENDA.Codigo_Cliente
        rodapeApelidoCliente.Text = VENDA.Apelido_Cliente
        Dim VendasP As New VendaServicoPRODUTIZADOPROF(dalbenia.String_de_Conexao)
        Dim Total As New ServicoTOTALIZADOR
        Total = (VendasP.TOTALIZAR_TUDO1(dad))
        rodapeTotalSemIVA.Text = Total.Total_a_pagar
        ' Tax is shown as zero, so the total with tax equals Total_a_pagar.
        rodapeIVA.Text = 0
        Dim TotalComIva As Double = Total.Total_a_pagar
        rodapeTotalComIva.Text = TotalComIva.ToString
        Dim Desconto As Double = rodapeDesconto.Text
        ' Example: a total of 1000 and a discount of 150 give 850 to pay. The credit field below
        ' still takes the undiscounted 1000.
        Dim TotalAPagar As Double = TotalComIva - Desconto
        rodapeValorApagar.Text = TotalAPagar
        rodapeValorKilapi.Text = Total.Total_a_pagar
        legendaTotalAPagar.Text = TotalAPagar.ToString("#,###.00 KZ")
        BUSCAR_E_TETALHAR_CLIENTE(VENDA.Codigo_Cliente)
    End Sub

    ''' <summary>
    ''' The caller must fill rodapeCodigoVenda, rodapeNumeroModelo, rodapeVendaPadrao,
    ''' rodapeEhProforma and rodapeDesconto before showing the form. The five test footers are
    ''' visible only when the test flag is on.
    ''' </summary>
    Private Sub FrmVerProformaPS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rodapeCAE.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Codigo_CAE
        rodape1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape2.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape3.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape4.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape5.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        EhVendaPadrao80 = rodapeVendaPadrao.Text

        Dim NumeroModelo As String = rodapeNumeroModelo.Text
        Dim Codigo_da_venda As String = rodapeCodigoVenda.Text
        rodapeCodigoCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa
        ' Runs before the report loads so the footer totals and client data are in place first.
        BUSCAR_E_ESCREVER()
        CARREGAR_RELATORIO()
    End Sub

    Private Sub itemRecarregarDados_Click(sender As Object, e As EventArgs) Handles itemRecarregarDados.Click
        IR_PARA_RELATORIO_VERTICAL()
    End Sub
    ''' <summary>
    ''' Saves the comments first, then reloads, so the report shows the saved text.
    ''' </summary>
    Private Sub botaoGravarDadosDaViatura_Click(sender As Object, e As EventArgs) Handles botaoGravarDadosDaViatura.Click
        ACTUALIZAR_DADOS()
        IR_PARA_RELATORIO_VERTICAL()
    End Sub

    ''' <summary>
    ''' Passes the sale code and proforma flag to the parts dialog through its footer fields.
    ''' ShowDialog blocks until the dialog closes, so the reload that follows includes any parts
    ''' added.
    ''' </summary>
    Private Sub ADICIONAR_MATERIAIS()
        Dim x As New frm013AddPecas
        Dim Cod_Prof As String = rodapeCodigoVenda.Text
        x.rodapeEhProforma.Text = rodapeEhProforma.Text
        x.rodapeCodigoVendaServico.Text = Cod_Prof
        x.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here.
        x.Dispose()
        IR_PARA_RELATORIO_VERTICAL()
    End Sub
    Private Sub botaoPecas_Click(sender As Object, e As EventArgs) Handles botaoPecas.Click
        ADICIONAR_MATERIAIS()
    End Sub
    Private Sub AdicionarMateriaisToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdicionarMateriaisToolStripMenuItem.Click
        ADICIONAR_MATERIAIS()
    End Sub

    ''' <summary>
    ''' Same pattern as ADICIONAR_MATERIAIS, for the services dialog. Here the sale code goes into
    ''' the dialog's invoice code field.
    ''' </summary>
    Private Sub ADICIONAR_SERVICOS()
        Dim x As New frm013AddServicoRealizado
        Dim CodPS As String = rodapeCodigoVenda.Text
        x.rodapeEhProForma.Text = rodapeEhProforma.Text
        x.rodapeCodigoFactura.Text = CodPS
        x.ShowDialog()
        x.Dispose()
        IR_PARA_RELATORIO_VERTICAL()
    End Sub
    Private Sub botaoServicos_Click(sender As Object, e As EventArgs) Handles botaoServicos.Click
        ADICIONAR_SERVICOS()
    End Sub
    Private Sub AdicionarServiçosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdicionarServiçosToolStripMenuItem.Click
        ADICIONAR_SERVICOS()
    End Sub
    Private Sub botaoConfirmar_Click(sender As Object, e As EventArgs) Handles botaoConfirmar.Click
        CARREGAR_RELATORIO()
    End Sub

    ''' <summary>
    ''' Deletes the current sale only after the user answers Yes, and closes the form only if the
    ''' deletion succeeds. Otherwise the form stays open with a warning.
    ''' </summary>
    Private Sub CANCELAR_A_VENDA()
        Dim Venda80 As String
        Dim Confirmacao As Boolean = MessageBox.Show("Tem certeza de que deseja cancelar a emissão da factura?",
                                "ANGOGESTÃO/Confirmando operação!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
        If Confirmacao = True Then
            Venda80 = rodapeCodigoVenda.Text
            Dim noVenBD As New VendaServicoMecanico013PROF(dalbenia.String_de_Conexao)
            Dim PodeExcluir As Boolean = dd.EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA(Venda80)

            ' Confirmacao is reused to hold the result of the delete.
            Confirmacao = PodeExcluir
            If Confirmacao Then
                MessageBox.Show("A venda foi cancelada!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            Else
                Dim msg As String = "Não foi possível calcelar a venda!" & vbNewLine &
                                     "Verifique os dados e tente novamente."
                MessageBox.Show(msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        End If
    End Sub
    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        CANCELAR_A_VENDA()
    End Sub
    Private Sub FrmFtPsA4b_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

End Class
