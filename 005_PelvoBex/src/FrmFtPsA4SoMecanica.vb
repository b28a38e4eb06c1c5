Imports PelvoBex.NAVEGANDO
Imports Bunifu
Imports Bunifu.Framework.UI
Imports Bunifu.Framework.Lib
Imports Microsoft.Reporting.WinForms
''' <summary>
''' Shows one mechanic-service invoice as an A4 report. Its inputs come through the rodape status
''' labels, which the opener fills before Load: model number, invoice code, pro-forma flag, spacing
''' and test/real type.
''' </summary>
Public Class FrmFtPsA4SoMecanica

    '*******************************************************************************************************
    '*Relatorio cabeçario 006
    '*Detalhes do relatório:. Mais detalhes fornecido na solução, ficheiro word: 
    '*Descrição do algorítmo:. Exibe dados da venda/factura selecionada na tabela de vendas e seus produto
    '*******************************************************************************************************
    Private Sub CARREGAR_RELATORIO1()

        'Obter dados da ultima factura
        Dim idNumero As Integer = CInt(Me.rodapeNumeroModelo.Text)
        ' Precondition: rodapeNumeroModelo must hold a whole number before this runs. With the
        ' designer text "Vazio", CInt throws and nothing is loaded.
        Dim nUmeroDeModeloString As String = idNumero
        Dim codigoUltimaFactura = Me.rodapeCodigoFactura.Text
        ' CBool on a string accepts only "True"/"False" or numeric text, so rodapeEhProforma must
        ' have been set to one of those.
        Dim ehProforma As Boolean = CBool(Me.rodapeEhProforma.Text)

        'Pegar no modelo
        Dim idaFacturaNormal As String = "1"

        'pEGAR ESPÇAMENTO 
        Dim espacoDuplo As Integer = CBool(Me.rodapeEspacamento.Text)

        'Trasar o MODELO DA FACTURA COM BASE NO TESTE OU REAL
        '--------------------------------------------------------

        Dim listaDeFacturas As List(Of FactVenServRELATORIO013)
        listaDeFacturas = New List(Of FactVenServRELATORIO013)

        ' These zone titles are fixed here and passed to the list query together with the invoice
        ' code and model number.
        Dim zona01 As String = "DADOS DA VIATURA"
        Dim zona02 As String = "AVARIA"
        Dim zona03 As String = "OUTROS DADOS"

        If Me.rodapeTipo.Text = "Teste" Then

            'create a list object for the data source to be consumed by the report
            listaDeFacturas = FactVenServRELATORIO013.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(codigoUltimaFactura, idaFacturaNormal, espacoDuplo, idNumero, zona01, zona02, zona03)


        Else
            listaDeFacturas = FactVenServRELATORIO013.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(codigoUltimaFactura, idaFacturaNormal, espacoDuplo, idNumero, zona01, zona02, zona03)


        End If


        '------------------------------------------------------------------

        'carregar Dataset
        Dim dataSetOn1 As String = "DataSetFacturaServicoMecanico0" & idNumero


        'Carregar Relatório
        Dim nomeDoRelatorio As String = "PelvoBex.relatorioFacturaPSMecanica0" & idNumero & ".rdlc"

        ' The dataset name and the report resource are both built from idNumero. For example, 3
        ' gives "DataSetFacturaServicoMecanico03" and "PelvoBex.relatorioFacturaPSMecanica03.rdlc".
        ' Clearing first means each refresh leaves a single source under that name.
        ReportViewer1.LocalReport.DataSources.Clear()
        ' Without this, images that the report references by external path or URL are not drawn.
        ReportViewer1.LocalReport.EnableExternalImages = True
        ' This must match the manifest name of an .rdlc embedded in the assembly, and dataSetOn1
        ' must match the DataSet name inside it. If either is off, ReportViewer shows a processing
        ' error instead of the invoice.
        ReportViewer1.LocalReport.ReportEmbeddedResource = nomeDoRelatorio

        'CReate a variable to be used to store your data
        Dim dataSet114 As New Microsoft.Reporting.WinForms.ReportDataSource(dataSetOn1, listaDeFacturas)

        ' Print layout shows the page as it will come out on paper, so what staff see matches the
        ' printout.
        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)

        'add the data set/source to the report
        ReportViewer1.LocalReport.DataSources.Add(dataSet114)

        dataSet114.Value = listaDeFacturas
        ' Changes to the data source or resource only appear after this call.
        Me.ReportViewer1.RefreshReport()


    End Sub

    ' 1  ------- CRIAR A LISTA

    Private Function CRIAR_A_LISTA() As List(Of String)

        ' Each line pairs its caption with the field text. For example, Marca "X" gives "Marca:X".
        ' An empty field becomes a bare "Vazio" with no caption; only the empty string is tested,
        ' so spaces are kept.
        Dim linhaUm As String = "Marca:" & Me.textoMarca.Text
        Dim linhaDois As String = "Nº de Matrícula:" & Me.textoMatricula.Text
        Dim linhaTres As String = "Modelo:" & Me.textoModelo.Text
        Dim linhaOQuatro As String = "Cor:" & Me.textoCor.Text
        Dim linhaCinco As String = "Nº do motor:" & Me.textoMotor.Text


        If textoMarca.Text = "" Then
            linhaUm = "Vazio"
        End If
        If textoMatricula.Text = "" Then
            linhaDois = "Vazio"
        End If
        If textoModelo.Text = "" Then
            linhaTres = "Vazio"
        End If
        If textoCor.Text = "" Then
            linhaOQuatro = "Vazio"
        End If
        If textoMotor.Text = "" Then
            linhaCinco = "Vazio"
        End If

        'CRIAR OBJECTO DE ARRAY
        Dim listadeLinhas As New List(Of String)


        'Adicionar os elementos
        listadeLinhas.Add(linhaUm)
        listadeLinhas.Add(linhaDois)
        listadeLinhas.Add(linhaTres)
        listadeLinhas.Add(linhaOQuatro)
        listadeLinhas.Add(linhaCinco)

        ' Always five entries, in the fixed order Marca, Matrícula, Modelo, Cor, Motor.
        Return listadeLinhas

    End Function

    ' 2  ------- ACTUALIZAR DADOS

    Private Sub ACTUALIZAR_DADOS()

    End Sub

    ' 3  ------- BUSCAR E ORGANIZAR OS DADOS

    Private Sub BUSCAR_E_ORGANIZAR_DADOS_DA_VIATURA()

    End Sub

    ' 4  ------- CONTROLAR EXIBIÇÃO DOS DADOS

    Private Sub CONTROLAR_ESTADO()

    End Sub

    ' 5  ------- IR PARA RELATÓRIO VERTICAL

    Private Sub IR_PARA_RELATORIO_VERTICAL()

        ' Every call ends in CARREGAR_RELATORIO1, so this is the reload path used on open and
        ' after each dialog.
        Dim orientacao As String = UCase(Me.rodapeOrientacao.Text)
        Dim numeroModelo As String = CInt(Me.rodapeNumeroModelo.Text)
        Dim nFactura As String = Me.rodapeCodigoFactura.Text
        Dim mostrarValorPorExtenso As String = Me.selectorMostrarValorPorExtenso.Checked.ToString
        Dim mostrarValorEmDolar As String = Me.selectorMostrarValorEmDolar.Checked.ToString()
        Dim eh_Proforma As String = Me.rodapeEhProforma.ToString
        Dim via As String = Me.rodapeVia.Text
        Dim estado As String = Me.rodapeTipoTesteOuReal.Text
        Dim orientacao_11 As String = Me.textoEspacamento.Value.ToString

        '******************************************************************************************************************
        'DEFINIR O CONTROLO DO ESTADO ANTES DA BUSCA PORQUE DEPOIS FICA COMPLEXO
        Call CARREGAR_RELATORIO1()


    End Sub

    ''' <summary>
    ''' StatusStrip1, which holds the rodape input labels, is visible only while in test mode.
    ''' </summary>
    Private Sub FrmFtPsA4SoMecanica_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '*********************************************************************************
        'Escodendo coisas desnecessárias
        Me.StatusStrip1.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.sige_Estamos_em_Teste
        '*********************************************************************************

        Dim numeroDeModeloDeFactura As String
        numeroDeModeloDeFactura = Me.rodapeNumeroModelo.Text

        Dim nUmeroFactura As String = ""
        nUmeroFactura = Me.rodapeCodigoFactura.Text

        'Saber se exibe valor por extenso ou em dólar
        Dim mostrarValorPorExtenso As Boolean = Me.selectorMostrarValorPorExtenso.Checked
        Dim mostrarValorDolar As Boolean = Me.selectorMostrarValorEmDolar.Checked

        'DEFINIR O CONTROLO DO ESTADO ANTES DA BUSCA PORQUE DEPOIS FICA COMPLEXO
        '*****************************************************************************
        Dim ehFacturaSocial As Boolean = Me.rodapeTipoTesteOuReal.Text = "Teste"
        ' This stays False in test mode. That keeps ContentorEsquerda hidden, and with it the
        ' vehicle, parts, services, payment, refresh and print controls.
        Dim daDadosDaCaixa As Boolean = False

        If Not ehFacturaSocial Then

            '*****************************************************************************
            'Buscar e colocar dados

            Call BUSCAR_E_ORGANIZAR_DADOS_DA_VIATURA()

            'O rodapeCodigoCaixa vai ser, o emissor
            Me.rodapeCodigoCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa

            ' Takes the last character of the model setting and converts it. A value ending in "2"
            ' gives 2; a non-digit ending throws.
            Dim idOriC As Integer = Microsoft.VisualBasic.Right(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FR_SERVICO, 1)

            daDadosDaCaixa = True
            Call CONTROLAR_ESTADO()

        End If

        'Não pode fazer pagamento de factura dum proforma
        Me.LinkLabel3.Enabled = Not CBool(Me.rodapeEhProforma.Text)


        'Configurar o controle de estado detualizar(atender ao facto das autorizações)
        Me.ContentorEsquerda.Visible = daDadosDaCaixa
        ' Loading the report on open means a bad model number or flag fails here, during Load.
        Call IR_PARA_RELATORIO_VERTICAL()
        Call CONTROLAR_ESTADO()
        '*******************************************************************************

    End Sub

    ' 6  ------- BOTÃO ACTUALIZAR

    Private Sub botaorRecarregar_Click(sender As Object, e As EventArgs) Handles botaorRecarregar.Click

        Call IR_PARA_RELATORIO_VERTICAL()
        Call CONTROLAR_ESTADO()


    End Sub

    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked

        'Exibir o formlário de pagamento
        Dim ehProforma As Boolean = CBool(Me.rodapeEhProforma.Text)

        ' The link is also disabled on Load for pro-forma invoices; this check keeps the rule if
        ' the link is reached anyway.
        If ehProforma = False Then

            Dim codigoFactura = Me.rodapeCodigoFactura.Text
            Dim codigoCliente = Me.rodapeCodigoCliente.Text

            Dim janelaDePagamento As New frm013TelaDePagamentoSO

            janelaDePagamento.rodapeCodigoVenda.Text = codigoFactura
            janelaDePagamento.rodapeCodigoCliente.Text = codigoCliente
            janelaDePagamento.rodapeApelidoDoCliente.Text = rodapeApelidoCliente.Text

            ' ShowDialog blocks, so the reload below runs only after the payment window closes and
            ' shows its result.
            janelaDePagamento.ShowDialog()

            '-------------------------------------------------------------------------------------
            'Actualizar a factura
            Call IR_PARA_RELATORIO_VERTICAL()
            '*************************************************************************************

            'Controlar o estado
            '********************************************************************************
            Call CONTROLAR_ESTADO()

        Else
            Dim msg As String = "Notamos que esta é uma factura Pró-forma" & vbNewLine
            Dim msg2 As String = "Não pode ser paga, agora!"
            MessageBox.Show(msg & msg2, "Validação", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End If

    End Sub

    Private Sub botaoGravarDadosDaViatura_Click(sender As Object, e As EventArgs) Handles botaoGravarDadosDaViatura.Click

        Call ACTUALIZAR_DADOS()
        Call IR_PARA_RELATORIO_VERTICAL()


    End Sub

    ''' <summary>
    ''' No report reload follows this dialog; changes show after Actualizar.
    ''' </summary>
    Private Sub DadodDaViaturaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DadodDaViaturaToolStripMenuItem.Click

        Dim janela_actualizar_dados_viatura As New frmDadosDoCarrdo

        janela_actualizar_dados_viatura.rodapeIdVenda.Text = Me.rodapeCodigoFactura.Text
        janela_actualizar_dados_viatura.rodapeEhProforma.Text = Me.rodapeEhProforma.Text
        janela_actualizar_dados_viatura.ShowDialog()
    End Sub

    ''' <summary>
    ''' The child window gets the invoice code and the pro-forma flag so the services are attached
    ''' to this invoice. The report is reloaded after it closes.
    ''' </summary>
    Private Sub botaoServicos_Click(sender As Object, e As EventArgs) Handles botaoServicos.Click
        Dim janela_servico_mecanico As New frm013AddServicoRealizado
        Dim codigoUltimavenda As String = Me.rodapeCodigoFactura.Text

        janela_servico_mecanico.rodapeEhProForma.Text = Me.rodapeEhProforma.Text

        janela_servico_mecanico.rodapeCodigoFactura.Text = codigoUltimavenda
        janela_servico_mecanico.ShowDialog()

        '-------------------------------------------------------------------------------------
        'Actualizar a factura
        Call IR_PARA_RELATORIO_VERTICAL()
        '*************************************************************************************

    End Sub

    ''' <summary>
    ''' Same pattern for parts: the invoice code and flag go in, and the report is reloaded after
    ''' the modal window closes.
    ''' </summary>
    Private Sub botaoPecas_Click(sender As Object, e As EventArgs) Handles botaoPecas.Click


        Dim janela_servico_mecanico_peca As New frm013AddPecas
        Dim codigoUltimavenda As String = Me.rodapeCodigoFactura.Text

        janela_servico_mecanico_peca.rodapeEhProforma.Text = Me.rodapeEhProforma.Text
        janela_servico_mecanico_peca.rodapeCodigoVendaServico.Text = codigoUltimavenda
        janela_servico_mecanico_peca.ShowDialog()

        '-------------------------------------------------------------------------------------
        'Actualizar a factura
        Call IR_PARA_RELATORIO_VERTICAL()
        '*************************************************************************************
    End Sub

    ''' <summary>
    ''' Same load as CARREGAR_RELATORIO1, except that it also resets StatusStrip1 visibility from
    ''' the test-mode setting.
    ''' </summary>
    Private Sub CARREGAR_RELATORIO()

        '*******************************************************************************************************
        '*Relatorio cabeçario 006
        '*Detalhes do relatório:. Mais detalhes fornecido na solução, ficheiro word: 
        '*Descrição do algorítmo:. Exibe dados da venda/factura selecionada na tabela de vendas e seus produto
        '*******************************************************************************************************

        'Obter dados da ultima factura
        Dim idNumero As Integer = CInt(Me.rodapeNumeroModelo.Text)

        '*******************************************************************************
        'Escodendo coisas desnecessárias
        Me.StatusStrip1.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.sige_Estamos_em_Teste
        '*******************************************************************************

        Dim nUmeroDeModeloString As String = idNumero
        Dim codigoUltimaFactura = Me.rodapeCodigoFactura.Text
        Dim ehProforma As Boolean = CBool(Me.rodapeEhProforma.Text)

        'Pegar no modelo
        Dim idaFacturaNormal As String = "1"

        'pEGAR ESPÇAMENTO 
        Dim espacoDuplo As Integer = CBool(Me.rodapeEspacamento.Text)

        'Trasar o MODELO DA FACTURA COM BASE NO TESTE OU REAL
        '--------------------------------------------------------

        Dim listaDeFacturas As List(Of FactVenServRELATORIO013)
        listaDeFacturas = New List(Of FactVenServRELATORIO013)

        Dim zona01 As String = "DADOS DA VIATURA"
        Dim zona02 As String = "AVARIA"
        Dim zona03 As String = "OUTROS DADOS"

        If Me.rodapeTipo.Text = "Teste" Then

            'create a list object for the data source to be consumed by the report
            listaDeFacturas = FactVenServRELATORIO013.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(codigoUltimaFactura, idaFacturaNormal, espacoDuplo, idNumero, zona01, zona02, zona03)


        Else
            listaDeFacturas = FactVenServRELATORIO013.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(codigoUltimaFactura, idaFacturaNormal, espacoDuplo, idNumero, zona01, zona02, zona03)


        End If


        '------------------------------------------------------------------

        'carregar Dataset
        Dim dataSetOn1 As String = "DataSetFacturaServicoMecanico0" & idNumero


        'Carregar Relatório
        Dim nomeDoRelatorio As String = "PelvoBex.relatorioFacturaPSMecanica0" & idNumero & ".rdlc"

        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.ReportEmbeddedResource = nomeDoRelatorio

        'CReate a variable to be used to store your data
        Dim dataSet114 As New Microsoft.Reporting.WinForms.ReportDataSource(dataSetOn1, listaDeFacturas)

        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)

        'add the data set/source to the report
        ReportViewer1.LocalReport.DataSources.Add(dataSet114)

        dataSet114.Value = listaDeFacturas
        Me.ReportViewer1.RefreshReport()

    End Sub

    ''' <summary>
    ''' Reloads the report directly and skips CONTROLAR_ESTADO, unlike botaorRecarregar.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Call CARREGAR_RELATORIO()
    End Sub

    ''' <summary>
    ''' Prints the report as last rendered, so data changed since the last reload is not on the
    ''' page.
    ''' </summary>
    Private Sub botaoImprimir_Click(sender As Object, e As EventArgs) Handles botaoImprimir.Click
        Call ReportViewer1.PrintDialog()
    End Sub
End Class
