Imports Microsoft.Reporting.WinForms

''' <summary>
''' The status-bar labels carry this form's inputs: the caller must set the invoice code, copy, mode
''' and pro-forma labels before the form loads, because they are read even when the bar is hidden.
''' </summary>
Public Class FrmFtPsA4Horizontal

    ''' <summary>
    ''' Este método é para carregar a nova dada id em relatório para a pré-visualização
    ''' usando RVs
    ''' </summary>
    Private Sub CARREGAR_RELATORIO(Modelo_da_Factura50 As Integer,
                                   Codigo_Da_Venda50 As String,
                                   Via50 As String,
                                   Mostrar_v_p_extenso50 As Boolean,
                                   Mostrar_v_em_dolar50 As Boolean)

        ' This throws if the label still holds the designer text "Vazio"; it must be "True" or
        ' "False".
        Dim eh_proforma_12 As Boolean = CBool(rodapeEhProforma.Text)
        Dim codigoDeBarras_120 As String = rodapeCodigoFactura.Text
        Dim Espacamento12 As Integer


        'Variaveis que contém a fonte de dados usada
        Dim rvDataSource50 As ReportDataSource
        Dim lista_facturaItens12 As List(Of FactVenServRELATORIO013)

        'String que contem o nome da fonte usado
        Dim nome_da_FonteDados50, nome_do_RDLC50 As String

        '----------------------------------------------------------------
        Dim cabecalho013 As String
        Dim produto_servico013 As String
        Dim outros_dados013 As String

        '----------------------------------------------------------------


        'Carregar os artigos vendidos em relatório----------------------------------

        '1º Limpar o relatório e re-carregar novamente

        '6º, definir o espaçamento entre linhas
        Espacamento12 = CInt(textoEspacamento.Value)

        '1º Resetar lista
        lista_facturaItens12 = New List(Of FactVenServRELATORIO013)()

        'Cabecalho013
        cabecalho013 = "DADOS DA VIATURA"
        produto_servico013 = "AVARIA"
        outros_dados013 = "OUTROS DADOS"

        '2ª Carregar os artigos duma dada venda em a listar
        If rodapeTipo.Text = "Teste" Then

            lista_facturaItens12 = FactVenServRELATORIO013.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(codigoDeBarras_120, Via50, Espacamento12, Modelo_da_Factura50, cabecalho013, produto_servico013, outros_dados013)

        Else
            '*****************************************************************************************
            '**********************************CONEXÃO REAL*******************************************
            '*****************************************************************************************
            lista_facturaItens12 = FactVenServRELATORIO013.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(codigoDeBarras_120, Via50, Espacamento12, Modelo_da_Factura50, cabecalho013, produto_servico013, outros_dados013)

            '*******************************************************************
        End If

        '3ª Carregar o nome da fonte em a usar e o nome do nome do RDLC
        nome_da_FonteDados50 = "DataSetFacturaServicoMecanicoDup01"
        ' This must match the RDLC embedded under this namespace, and the data source name above
        ' must match the dataset name inside that RDLC, or the report renders no rows.
        nome_do_RDLC50 = "PelvoBex.relatorioFacturaPSMecanicaDup01.rdlc"

        With RelatorioDuplicado

            '4ª, carregar a nova lista de produtos para o relatório (RV)

            'Limpar tudo antes de começar-----------------
            .LocalReport.DataSources.Clear()

            ' This lets the report load images from outside the report itself.
            .LocalReport.EnableExternalImages = True
            .LocalReport.ReportEmbeddedResource = nome_do_RDLC50

            '5ª Definir, em o RV, nome da fonte de dados e os dados em-si

            '5 A) - definir os dados de parâmetros****************************************************
            rvDataSource50 = New ReportDataSource(nome_da_FonteDados50, lista_facturaItens12)

            '****************************************************************************************
            'FOI COM ISTO questao de mostrar extenso que resolvemos
            .SetDisplayMode(DisplayMode.PrintLayout)
            '5 B)carrega os dados em os parametros****************************************************
            .LocalReport.DataSources.Add(rvDataSource50)
            rvDataSource50.Value = lista_facturaItens12
            '****************************************************************************************
            .RefreshReport()

            '----------------------------------------------------------------------------------------------

        End With
    End Sub

    Private Sub FrmFtPsA4Horizontal_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim Tipo_Modelo_String_Usado As String

        ' Only the last character of the saved template name is used, so "Modelo 2" gives 2. A
        ' name not ending in a digit throws here.
        Dim tmp As Integer = CInt(Microsoft.VisualBasic.Right(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FR_SERVICO, 1))
        Dim codigo_Da_Factura As String

        'e) statusstring, somente ve o indicador do statustrip caso esteja em testes
        StatusStrip1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        ' In test mode the template label keeps whatever the caller set. The report still loads
        ' with the template from the saved setting.
        If rodapeTipo.Text <> "Teste" Then
            'Set o numero do modelo, como da última vez o usuário terá escolhido
            rodapeNumeroModelo.Text = CStr(tmp)
            ' If this text matches an item, it selects it and raises
            ' ComboBox1_SelectedIndexChanged, which loads the report again.
            ComboBox1.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FR_SERVICO

        End If

        Tipo_Modelo_String_Usado = CStr(tmp)
        codigo_Da_Factura = rodapeCodigoFactura.Text

        'Carregar o relatório somente para o modelo escolhido e via emitida de provimento
        CARREGAR_RELATORIO(CInt(Tipo_Modelo_String_Usado), codigo_Da_Factura, rodapeVia.Text, selectorMostrarValorPorExtenso.Checked, selectorMostrarValorEmDolar.Checked)
        RelatorioDuplicado.RefreshReport()

    End Sub


    Private Sub CARREGAR_DENOVO()

        ' This throws while the label is "Vazio", which can happen in test mode if the caller
        ' never set it.
        Dim MODELO_Da_factura12 As String = CStr(CInt(rodapeNumeroModelo.Text))
        Dim codigo_Da_factura As String = rodapeCodigoFactura.Text

        CARREGAR_RELATORIO(CInt(MODELO_Da_factura12), codigo_Da_factura, rodapeVia.Text, selectorMostrarValorPorExtenso.Checked, selectorMostrarValorEmDolar.Checked)

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged


        ' Only the last character is taken, so "Modelo 3" gives "3". Typed text that doesn't end
        ' in a digit makes the reload throw.
        rodapeNumeroModelo.Text = Microsoft.VisualBasic.Right(ComboBox1.Text, 1)

        CARREGAR_DENOVO()

    End Sub

    Private Sub botaorRecarregar_Click(sender As Object, e As EventArgs) Handles botaorRecarregar.Click
        CARREGAR_DENOVO()
    End Sub

    Private Sub botaoImprimir_Click(sender As Object, e As EventArgs) Handles botaoImprimir.Click
        ' The form closes whether the user prints or cancels.
        RelatorioDuplicado.PrintDialog()
        Me.Close()

    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
    End Sub
End Class
