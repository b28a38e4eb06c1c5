' Shows a sale invoice in a ReportViewer using an embedded RDLC report chosen by a model number.
' Everything is read from the footer text controls, so they must be filled before the form loads.
' On load the form sets panel visibility from test flags and then builds the report. The build
' fetches four lists for the invoice code: lines, VAT table, exemption reasons and payment forms.
' It binds each list under a dataset name that ends in the model number. A button passes the same
' footer values to FrmFtPsA4a and closes this form once that dialog returns.
Imports Microsoft.Reporting.WinForms

Public Class FrmFtPsPequenaA

    Private Sub CARREGAR_RELATORIO()
        Dim modeloLido As Integer
        Dim codFact, codMoeda As String
        Dim estaEmPreco As Boolean
        Dim casasDec As Integer
        Dim separadorQuadro As String

        ' CInt throws if the footer text is not numeric. This one number selects both the rdlc
        ' resource and all four dataset names, so they stay in step.
        modeloLido = CInt(rodapeNumeroModelo.Text)

        ' The status strip is shown only when the global test flag is True.
        StatusStrip1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        ' Associar o ficheiro rdlc ao controlo
        Dim dr2 As ReportDataSource
        Dim dsFacturaPsGeral13QuadroIva As ReportDataSource
        Dim dsFacturaPsGeral13MotIse As ReportDataSource
        Dim dsFacturaPsGeral13FormaAta As ReportDataSource
        Dim listaFactura As List(Of FactPsRELATORIO013)
        Dim listaQuadroIva As List(Of FactPsQuadroIvaRELATORIO13)
        Dim listaMotIse As List(Of FactPsMotIseRELATORIO13)
        Dim listaFormaPgmto As List(Of FactPsFormPgmtoRELATORIO13)
        Dim repartirPgmto, simValor, simDescricao, simQuadro As Boolean
        Dim reportPath As String
        Dim modeloTexto As String = CStr(modeloLido)

        codFact = rodapeCodigoFactura.Text
        ' The footer text must convert to Boolean, such as "True", "False" or a number, or CBool
        ' throws.
        estaEmPreco = CBool(rodapeEhProforma.Text)

        Dim par1, par2, par3 As String
        separadorQuadro = "1"
        simValor = True '(SE IVA INDICADO PENA AF. 5% )= 0, (IVA DA PENA AF. 5% NORMALMENTE)= 1
        simDescricao = True ',(DIZ O NOME DOS TIPOS DE PREÇO COMO NORMAL/SOCIO...)= 0,(NÃO DIZ)1
        casasDec = CBool(textoEspacamento.Text)

        listaFactura = New List(Of FactPsRELATORIO013)
        par1 = "DADOS DA VIATURA"
        par2 = "AVARIA"
        par3 = "OUTROS DADOS"
        listaQuadroIva = New List(Of FactPsQuadroIvaRELATORIO13)
        listaMotIse = New List(Of FactPsMotIseRELATORIO13)
        listaFormaPgmto = New List(Of FactPsFormPgmtoRELATORIO13)
        codMoeda = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda
        repartirPgmto = True 'Verdadeiro para 2 ou mais formas de pagamento usadas numa mesma venda || Falso para apenas uma forma de pagamento
        simQuadro = True
        ' All four lists are keyed by the same invoice code. The main line list also gets the
        ' fixed flags set above and the currency code.
        listaFactura = FactPsRELATORIO013.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(codFact, separadorQuadro, simDescricao, simValor, repartirPgmto, CStr(modeloLido), codMoeda, simQuadro)
        listaQuadroIva = FactPsQuadroIvaRELATORIO13.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(codFact)


        listaMotIse = FactPsMotIseRELATORIO13.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(codFact)


        listaFormaPgmto = FactPsFormPgmtoRELATORIO13.LISTAR_TODOS_KILAPI_DADOS(codFact)

        'INTERNO================
        reportPath = "PelvoBex.FacturaPsGeralFR0" + CStr(modeloLido) + ".rdlc"
        ' Clearing first leaves only the four sources built in this call on the report when it is
        ' rebuilt.
        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.EnableExternalImages = True
        ' The "FR0" prefix is fixed, so model 12 gives PelvoBex.FacturaPsGeralFR012.rdlc, not
        ' FR12.
        ReportViewer1.LocalReport.ReportEmbeddedResource = reportPath

        ' Each name must equal a dataset name inside the embedded rdlc. For model 3 this gives
        ' DsFacturaPsGeralFR03 and the report PelvoBex.FacturaPsGeralFR03.rdlc.
        dr2 = New ReportDataSource("DsFacturaPsGeralFR0" + CStr(modeloLido), listaFactura)

        dsFacturaPsGeral13QuadroIva = New ReportDataSource("DsFacturaPsGeralQuadroIvaFR0" + CStr(modeloLido), listaQuadroIva)
        dsFacturaPsGeral13MotIse = New ReportDataSource("DsFacturaPsGeralMotIseFR0" + CStr(modeloLido), listaMotIse)
        dsFacturaPsGeral13FormaAta = New ReportDataSource("DsFacturaPsGeralFormaPgmtoFR0" + CStr(modeloLido), listaFormaPgmto)
        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)


        ReportViewer1.LocalReport.DataSources.Add(dr2)

        ReportViewer1.LocalReport.DataSources.Add(dsFacturaPsGeral13QuadroIva)
        ReportViewer1.LocalReport.DataSources.Add(dsFacturaPsGeral13MotIse)
        ReportViewer1.LocalReport.DataSources.Add(dsFacturaPsGeral13FormaAta)

        dr2.Value = listaFactura
        dsFacturaPsGeral13QuadroIva.Value = listaQuadroIva
        dsFacturaPsGeral13MotIse.Value = listaMotIse
        dsFacturaPsGeral13FormaAta.Value = listaFormaPgmto
        ' The report renders only after every named source has been added. A dataset name with no
        ' matching source makes the report show an error.
        ReportViewer1.RefreshReport()
    End Sub

    Private Sub IR_PARA_RELATORIO_VERTICAL()
        Dim codigoFact, tipoTeste, estaEmPreco, viaFactura, espacament, valeCliente As String
        codigoFact = rodapeCodigoFactura.Text
        valeCliente = CStr(True)
        tipoTeste = CStr(True)
        estaEmPreco = rodapeEhProforma.ToString

        viaFactura = rodapeVia.Text
        espacament = textoEspacamento.Value.ToString
        ' The report itself is built by CARREGAR_RELATORIO, which reads the footer controls
        ' directly.
        CARREGAR_RELATORIO()
    End Sub

    Private Sub FrmFtPsPequenaA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.StatusStrip1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Dim modeloLido, codigoFacturaLido As String
        modeloLido = rodapeNumeroModelo.Text
        codigoFacturaLido = rodapeCodigoFactura.Text
        Dim estaEmPreço, convertidoSimOu_Nao, separaPleno As Boolean
        estaEmPreço = True
        convertidoSimOu_Nao = True
        separaPleno = False
        ' Any value other than exactly "Teste" counts as real mode and shows the left container.
        If rodapeTipoTesteOuReal2.Text <> "Teste" Then
            ' Only the last character of the global model string is used. For example, "FR5" gives
            ' 5, and a non-digit last character makes CInt throw.
            Dim modeloInt As Integer = CInt(Microsoft.VisualBasic.Right(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FR_SERVICO, 1))
            separaPleno = True
        End If
        ContentorEsquerda.Visible = separaPleno

        ' The report is built at the end of Load, after the panel visibility is set.
        IR_PARA_RELATORIO_VERTICAL()
    End Sub

    Private Sub textoEspacamento_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoEspacamento.ValueChanged

    End Sub

    Private Sub botaoNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoNovo.Click
        Dim novoForm As New FrmFtPsA4a
        ' All seven footer values are copied so the new form can rebuild the same invoice without
        ' querying again.
        novoForm.rodapeCodigoFactura.Text = rodapeCodigoFactura.Text
        novoForm.rodapeCodigoCliente.Text = rodapeCodigoCliente.Text
        novoForm.rodapeCodigoTipoDOC.Text = rodapeCodigoTipoDOC.Text
        novoForm.rodapeEhProforma.Text = rodapeEhProforma.Text
        novoForm.rodapeNumeroModelo.Text = rodapeNumeroModelo.Text
        novoForm.rodapeTipoTesteOuReal2.Text = rodapeTipoTesteOuReal2.Text
        novoForm.rodapeVia.Text = rodapeVia.Text
        ' Hiding first leaves only the modal form visible. Close runs after ShowDialog returns, so
        ' this form ends when the new one is dismissed.
        Me.Hide()
        novoForm.ShowDialog()
        Me.Close()

    End Sub
End Class
