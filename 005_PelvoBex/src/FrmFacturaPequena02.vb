' Shows a sale invoice in a ReportViewer and lets the user print it. On load, the saved invoice
' preferences fill the model and size combo boxes and the hidden footer fields, and the invoice is
' then rendered. Rendering reads only the footer fields and the checkboxes: their values choose
' the embedded .rdlc layout and the options passed to the data query. Changing a combo box only
' updates its footer field, so the preview changes on the next Button1 click.
Imports Microsoft.Reporting.WinForms

Public Class FrmFacturaPequena02

   Private Sub CARREGAR_FACUTA_MESMO()
        'Definição dos parametros de ENTRADA

        Dim modelo_scelto2 As String = rodapeModelo.Text 'Modelo do Layout da factura
        Dim formato_Scelto As String = UCase(rodapeTamanho.Text) 'GRANDE /MÉDIA/ PEQUENA
        Dim Codigo_Factura_ As String = rodapeCodigoFactura.Text 'Código da facura

        Dim CLi_NU As String = "2"

        Dim Moeda2 As Boolean = selectorMostrarValorEmDolar.Checked 'Valor_em_dólares
        Dim ExibirValorEmExtenso2 As Boolean = selectorMostrarValorPorExtenso.Checked 'Mostrar Valores por Extenso
        Dim ativar2atvia As Boolean = selectorSegundaVia.Checked

        Dim SmartData2 As New List(Of FactVendaRELATORIO)
        ' Loads the invoice's product rows using the invoice code, the via text, the three
        ' checkbox options, the model digit and the fixed currency code "AOA". The same list feeds
        ' whichever layout is picked below.
        SmartData2 = FactVendaRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_Factura_, rodapeVia.Text, 1, ExibirValorEmExtenso2, Moeda2, ativar2atvia, modelo_scelto2, "AOA")
        'Define report DATA SOURCE
        Dim dataSource_FACTURA_mercadoria_G As ReportDataSource
        Dim dataSource_FACTURA_mercadoria_M As ReportDataSource
        Dim dataSource_FACTURA_mercadoria_P As ReportDataSource

        ' The size is the first letter of the size text: "G", "M" or "P". If it matches none of
        ' them, nothing is rebound and the viewer keeps whatever it showed before.
        If formato_Scelto = "G" Then 'tamanho da factura
            ' Clearing first leaves exactly one data source bound; without it, repeated reloads
            ' would add another source on top of the old ones.
            ReportViewer1.LocalReport.DataSources.Clear()
            ' Lets the report show images referenced from outside the report file.
            ReportViewer1.LocalReport.EnableExternalImages = True
            ' Resource and dataset names are built from the model digit, e.g. "Modelo 2" gives
            ' "PelvoBex.FacturaVendaMercadoriaMODELO02.rdlc". The dataset name must match the one
            ' declared inside that report.
            ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.FacturaVendaMercadoriaMODELO0" & modelo_scelto2 & ".rdlc"
            dataSource_FACTURA_mercadoria_G = New ReportDataSource("DataSet02FacturaVendaMercadoriaMODELO0" & modelo_scelto2, SmartData2)

            'RESPONSAVEL PELO PREVIEW
            ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
            ReportViewer1.LocalReport.DataSources.Add(dataSource_FACTURA_mercadoria_G)

            dataSource_FACTURA_mercadoria_G.Value = SmartData2
            ReportViewer1.RefreshReport()

        ElseIf rodapeTamanho.Text = "M" Then
            ReportViewer1.LocalReport.DataSources.Clear()
            ReportViewer1.LocalReport.EnableExternalImages = True
            ' Same naming scheme for the medium layout; for example, model "1" gives
            ' "PelvoBex.FacturaVendaMercadoriaMedia01.rdlc" with dataset "DataSetFacturaMediaR01".
            ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.FacturaVendaMercadoriaMedia0" & modelo_scelto2 & ".rdlc"
            dataSource_FACTURA_mercadoria_M = New ReportDataSource("DataSetFacturaMediaR0" & modelo_scelto2, SmartData2)

            'RESPONSAVEL PELO PREVIEW
            ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
            ReportViewer1.LocalReport.DataSources.Add(dataSource_FACTURA_mercadoria_M)

            dataSource_FACTURA_mercadoria_M.Value = SmartData2
            ReportViewer1.RefreshReport()

        ElseIf rodapeTamanho.Text = "P" Then
            ReportViewer1.LocalReport.DataSources.Clear()
            ReportViewer1.LocalReport.EnableExternalImages = True
            ' For example, model "3" gives "PelvoBex.FacturaVendaMercadoriaPequena03.rdlc", bound
            ' through dataset "DataSetFacturaPequenaR03".
            ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.FacturaVendaMercadoriaPequena0" & modelo_scelto2 & ".rdlc"
            dataSource_FACTURA_mercadoria_P = New ReportDataSource("DataSetFacturaPequenaR0" & modelo_scelto2, SmartData2)


            'RESPONSAVEL PELO PREVIEW
            ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
            ReportViewer1.LocalReport.DataSources.Add(dataSource_FACTURA_mercadoria_P)

            dataSource_FACTURA_mercadoria_P.Value = SmartData2
            ReportViewer1.RefreshReport()
        End If

    End Sub

    Private Sub CARREGAR_PREFERENCIAS()
        'PRIMEIRO CARREGA AS PREFERENCIAS DO CLIENTE PARA OS COMBOBOXS

        Me.comboModelo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FR_MERCADORIA
        Me.comboTamanho.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FT_MERCADORIA

        Me.selectorMostrarValorEmDolar.Checked = True

        'DEPOIS PASSO OS VALORES PARA AS VARIÁVEIS DE RODAPÉ. POIS SÃO QUE LEVARÃO OS PARÂMETROS PARA IMPRIMIR

        Me.rodapeModelo.Text = Strings.Right(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FR_MERCADORIA, 1)
        ' Keeps only the first character, so "Grande" gives "G", which matches the branch letters
        ' in the render method.
        Me.rodapeTamanho.Text = Strings.Left(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FT_MERCADORIA, 1)

    End Sub
    Private Sub FrmFacturaPequena02_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The preferences must load first, because rendering reads the footer fields this call
        ' fills.
        CARREGAR_PREFERENCIAS()

        CARREGAR_FACUTA_MESMO()
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CARREGAR_FACUTA_MESMO()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' The form closes once the print dialog returns, whether or not anything was printed.
        ReportViewer1.PrintDialog()
        Me.Close()
    End Sub

    Private Sub comboTamanho_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboTamanho.SelectedIndexChanged
        ' Same first-letter rule as the preference loading, so the next render uses the newly
        ' chosen size.
        rodapeTamanho.Text = Strings.Left(comboTamanho.Text, 1)
    End Sub

    Private Sub comboModelo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboModelo.SelectedIndexChanged
        rodapeModelo.Text = Strings.Right(comboModelo.Text, 1)
    End Sub
End Class
