''' <summary>
''' Shows one invoice as a printable report in a ReportViewer, driven by values held in the form's
''' hidden footer controls (rodape...). On load the form sets panel visibility, then goes through
''' IR_PARA_RELATORIO_VERTICAL to CARREGAR_RELATORIO. CARREGAR_RELATORIO fetches four lists for the
''' invoice code: lines, VAT table, exemption reasons and payment forms. It then binds them to an
''' embedded .rdlc layout chosen by the model number. The "novo" button copies the same footer
''' values into FrmFtPsPequenaA and hands control to it.
''' </summary>
Public Class FrmFtPsA4a

    Private Sub CARREGAR_RELATORIO()

        ' The footer text is converted implicitly to Integer, so a blank or non-numeric model
        ' number throws an InvalidCastException before any report work starts.
        Dim MODELO As Integer = rodapeNumeroModelo.Text
        ' The status strip is shown only while the global test flag is True.
        StatusStrip1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Dim CodigoFactura As String = MODELO
        Dim IDENTIFICADOR_UNICO As String = rodapeCodigoFactura.Text


        ' The implicit Boolean conversion accepts "True"/"False" or numeric text; anything else
        ' throws.
        Dim eh_proforma As Boolean = rodapeEhProforma.Text
        Dim via_factura As String = rodapeVia.Text


        Dim data_inicial As Boolean = True
        Dim data_final As Boolean = True

        ' CBool then Integer gives 0 for a zero value and -1 for any non-zero one, so "2" becomes
        ' -1.
        Dim mostar_mensagem As Integer = CBool(textoEspacamento.Text)

        'LISTA DOS PROUTOS
        Dim LISTA_PRODUTOS As List(Of FactPsRELATORIO013) = New List(Of FactPsRELATORIO013)

        Dim data As String = "DADOS DA VIATURA"
        Dim carro As String = "AVARIA"
        Dim outros_dados As String = "OUTROS DADOS"

        'LISTA DOS PROUTOS
        Dim LISTA_TODOS_QUADROS_IVA As List(Of FactPsQuadroIvaRELATORIO13) = New List(Of FactPsQuadroIvaRELATORIO13)
        'LISTA DOS PROUTOS
        Dim LISTA_TODOS_MOTIVO_ISENCAO As List(Of FactPsMotIseRELATORIO13) = New List(Of FactPsMotIseRELATORIO13)
        'LISTA DOS PROUTOS
        Dim LISTA_TODOS_KILAPI As List(Of FactPsFormPgmtoRELATORIO13) = New List(Of FactPsFormPgmtoRELATORIO13)

        Dim enust_Cod_Moeda As String = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda

        'ESTE VALOR NÃO VAI ESTRAGAR SE FOR PARA PASSAR ENQUANTO SÃO PRODUTOS (ENTRADA)
        Dim PassandoProduto_OuDespesas As Boolean = True
        Dim PassandoSaida As Boolean = True

        ' Every list is fetched by the same invoice code from the footer, so all four datasets
        ' describe one invoice. The model number and currency code also go to the product query.
        LISTA_PRODUTOS = FactPsRELATORIO013.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(IDENTIFICADOR_UNICO, via_factura, data_final, data_inicial, PassandoProduto_OuDespesas, MODELO, enust_Cod_Moeda, PassandoSaida)

        LISTA_TODOS_QUADROS_IVA = FactPsQuadroIvaRELATORIO13.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(IDENTIFICADOR_UNICO)
        LISTA_TODOS_MOTIVO_ISENCAO = FactPsMotIseRELATORIO13.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(IDENTIFICADOR_UNICO)
        LISTA_TODOS_KILAPI = FactPsFormPgmtoRELATORIO13.LISTAR_TODOS_KILAPI_DADOS(IDENTIFICADOR_UNICO)

        ' The layout is an embedded resource named from the model number. For example, model 3
        ' gives "PelvoBex.FacturaPsGeralFR03.rdlc" and model 12 gives
        ' "PelvoBex.FacturaPsGeralFR012.rdlc".
        Dim caminho_relatorio_trabalho As String = "PelvoBex." & "FacturaPsGeralFR0" & MODELO & ".rdlc"

        ' Clearing first stops the sources from building up when the report is reloaded.
        ReportViewer1.LocalReport.DataSources().Clear()

        ' Lets the layout show images from external paths.
        ReportViewer1.LocalReport.EnableExternalImages = True

        ReportViewer1.LocalReport.ReportEmbeddedResource = caminho_relatorio_trabalho

        ' Each name must match a dataset name declared inside the chosen .rdlc. For example, model
        ' 3 needs "DsFacturaPsGeralFR03" and "DsFacturaPsGeralQuadroIvaFR03".
        Dim report_Consignacao_datasource As New Microsoft.Reporting.WinForms.ReportDataSource("DsFacturaPsGeralFR0" & MODELO, LISTA_PRODUTOS)
        Dim report_Consignacao_datasource_QUADRO_IVA As New Microsoft.Reporting.WinForms.ReportDataSource("DsFacturaPsGeralQuadroIvaFR0" & MODELO, LISTA_TODOS_QUADROS_IVA)
        Dim report_Consignacao_datasource_MOTIVO_ISENCAO As New Microsoft.Reporting.WinForms.ReportDataSource("DsFacturaPsGeralMotIseFR0" & MODELO, LISTA_TODOS_MOTIVO_ISENCAO)
        Dim report_Consignacao_datasource_KILAPI As New Microsoft.Reporting.WinForms.ReportDataSource("DsFacturaPsGeralFormaPgmtoFR0" & MODELO, LISTA_TODOS_KILAPI)


        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)

        ReportViewer1.LocalReport.DataSources().Add(report_Consignacao_datasource)
        ReportViewer1.LocalReport.DataSources().Add(report_Consignacao_datasource_QUADRO_IVA)
        ReportViewer1.LocalReport.DataSources().Add(report_Consignacao_datasource_MOTIVO_ISENCAO)
        ReportViewer1.LocalReport.DataSources().Add(report_Consignacao_datasource_KILAPI)


        report_Consignacao_datasource.Value = LISTA_PRODUTOS
        report_Consignacao_datasource_QUADRO_IVA.Value = LISTA_TODOS_QUADROS_IVA
        report_Consignacao_datasource_MOTIVO_ISENCAO.Value = LISTA_TODOS_MOTIVO_ISENCAO
        report_Consignacao_datasource_KILAPI.Value = LISTA_TODOS_KILAPI

        ' The report is rendered only here, after the layout and all four sources are in place.
        ReportViewer1.RefreshReport()

    End Sub

    ''' <summary>
    ''' CARREGAR_RELATORIO reads the footer controls again itself, so none of these locals is passed
    ''' on.
    ''' </summary>
    Private Sub IR_PARA_RELATORIO_VERTICAL()

        Dim IDENTIFICADOR_UNICO As String = rodapeCodigoFactura.Text

        Dim data_inicial As String = True
        Dim data_final As String = True
        Dim ehProforma As String = rodapeEhProforma.ToString
        Dim via_factura As String = rodapeVia.Text
        Dim mostar_mensagem As String = textoEspacamento.Value.ToString

        CARREGAR_RELATORIO()

    End Sub

    ''' <summary>
    ''' The footer controls must already be filled by the caller before the form is shown, because
    ''' loading reads them at once.
    ''' </summary>
    Private Sub FrmFtPsA4a_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        StatusStrip1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste


        'DADOS PARA CABEÇALHO DO RELATÓRIO
        Dim CODIGO_MODELO As String = rodapeNumeroModelo.Text
        Dim IDENTIFICADOR_UNICO_FACTURA As String = rodapeCodigoFactura.Text

        Dim data_inicial As Boolean = True
        Dim data_rapido As Boolean = True
        Dim esconderBotao As Boolean = False
        ' Only a footer value other than the exact text "Teste" makes the left container visible.
        ' It stays hidden in test mode.
        If rodapeTipoTesteOuReal2.Text <> "Teste" Then
            Dim MODELO As Integer = Strings.Right(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FR_SERVICO, 1)
            esconderBotao = True
        End If

        ContentorEsquerda.Visible = esconderBotao

        IR_PARA_RELATORIO_VERTICAL()

    End Sub

    Private Sub textoEspacamento_ValueChanged(sender As Object, e As EventArgs) Handles textoEspacamento.ValueChanged

    End Sub

    ''' <summary>
    ''' Passes all seven footer values so the smaller form can rebuild the same invoice. ShowDialog
    ''' blocks until that form closes, and then this hidden form closes too.
    ''' </summary>
    Private Sub botaoNovo_Click(sender As Object, e As EventArgs) Handles botaoNovo.Click
        Dim novo As FrmFtPsPequenaA = New FrmFtPsPequenaA
        novo.rodapeCodigoFactura.Text = rodapeCodigoFactura.Text
        novo.rodapeCodigoCliente.Text = rodapeCodigoCliente.Text
        novo.rodapeCodigoTipoDOC.Text = rodapeCodigoTipoDOC.Text
        novo.rodapeEhProforma.Text = rodapeEhProforma.Text
        novo.rodapeNumeroModelo.Text = rodapeNumeroModelo.Text
        novo.rodapeTipoTesteOuReal2.Text = rodapeTipoTesteOuReal2.Text
        novo.rodapeVia.Text = rodapeVia.Text
        Me.Hide()
        novo.ShowDialog()
        Me.Close()

    End Sub
End Class
