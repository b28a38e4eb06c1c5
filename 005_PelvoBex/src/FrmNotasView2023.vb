''' <summary>
''' Shows a sale or service document in ReportViewer1, picking the embedded RDLC report and its data
''' source from the model code held in rodapeModelo. On load, rodapeModelo is filled from the
''' activity and the document type code (SNE or SNG). CARREGAR_FACUTA_MESMO then sends control to
''' the sale or the service loader according to the activity. Each loader reads the footer fields,
''' fetches a product list and binds it to the viewer. The reload button repeats that path with the
''' current footer values, and the print button prints and then closes the form.
''' </summary>
Public Class FrmNotasView2023

    Private Sub CARREGAR_NOTA_DE_VENDA()
        Dim documento As String = rodapeModelo.Text
        Dim modeloTotal As String
        ' The "VAZIO" check ignores case and leaves the viewer untouched, so any report already
        ' shown stays on screen.
        If UCase(documento) = "VAZIO" Then Exit Sub
        ' Strings.Right keeps the last two characters, and the assignment converts them to
        ' Integer. For example, "X06" gives 6. An ending that is not numeric makes the conversion
        ' throw.
        Dim modelo As Integer = Strings.Right(documento, 2)
        Dim modeloActividade As String = UCase(rodapeActividade.Text)
        ' Models above 5 use the NotaEntregaUniversalRELATORIO list and the "Ps" report family.
        ' Lower models use the sale-specific list.
        If modelo > 5 Then

            Dim nome As String = rodapeCodigoFactura.Text
            Dim via As String = rodapeVia.Text

            Dim factura = New List(Of NotaEntregaUniversalRELATORIO)

            Dim modeloNE As Boolean = False
            modeloTotal = documento

            ' Only the data source name changes here. For "X06", the report resource stays
            ' "PelvoBex.RGVendasPsX06.rdlc" while the dataset becomes "DsVendasPsX01". If the code
            ' contains both "06" and "07", the second test wins, because it starts again from the
            ' unchanged documento.
            If documento.Contains("06") Then
                modeloTotal = documento.Replace("06", "01")
                modeloNE = True
            End If
            If documento.Contains("07") Then
                modeloTotal = documento.Replace("07", "01")
                modeloNE = True
            End If

            factura = NotaEntregaUniversalRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(modeloActividade, nome, via, 1, True, True, True, documento, True, modeloNE, False)

            ' Clearing first stops repeated loads, such as the reload button, from adding a second
            ' source on top of the first one.
            ReportViewer1.LocalReport.DataSources.Clear()
            ReportViewer1.LocalReport.EnableExternalImages = True
            ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RGVendasPs" & documento & ".rdlc"
            Dim dsNovo1 As New Microsoft.Reporting.WinForms.ReportDataSource("DsVendasPs" & modeloTotal, factura)
            ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            ReportViewer1.LocalReport.DataSources.Add(dsNovo1)
            dsNovo1.Value = factura

            ' The report is rendered only here, after its resource and data source have been
            ' replaced.
            ReportViewer1.RefreshReport()
        Else
            documento = rodapeModelo.Text
            Dim nome As String = rodapeCodigoFactura.Text
            Dim via As String = rodapeVia.Text
            Dim factura = New List(Of FactVendaRELATORIO)
            factura = FactVendaRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(nome, via, 1, True, True, True, documento, True, False)

            ReportViewer1.LocalReport.DataSources.Clear()
            ReportViewer1.LocalReport.EnableExternalImages = True
            ' This branch uses the "RGVendas"/"DsVendas" names without "Ps", and the model code is
            ' not rewritten.
            ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RGVendas" & documento & ".rdlc"
            Dim dsNovo As New Microsoft.Reporting.WinForms.ReportDataSource("DsVendas" & documento, factura)
            ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            ReportViewer1.LocalReport.DataSources.Add(dsNovo)
            dsNovo.Value = factura

            ReportViewer1.RefreshReport()
        End If
    End Sub

    ''' <summary>
    ''' Follows the same model rules as CARREGAR_NOTA_DE_VENDA. The difference is that models up to
    ''' 5 load FactServicoRELATORIO, still using the "Ps" report and dataset names.
    ''' </summary>
    Private Sub CARREGAR_NOTA_DE_SERVICO()
        Dim documento As String = rodapeModelo.Text
        Dim modeloTotal As String
        Dim modelo As Integer
        Dim modeloActividade As String

        ' For "VAZIO" (in any case) nothing is loaded, and the report shown before is kept.
        If UCase(documento) <> "VAZIO" Then
            modelo = Strings.Right(documento, 2)
            modeloActividade = UCase(rodapeActividade.Text)

            If modelo > 5 Then
                Dim nome As String = rodapeCodigoFactura.Text
                Dim via As String = rodapeVia.Text

                Dim factura = New List(Of NotaEntregaUniversalRELATORIO)

                Dim modeloNE As Boolean = False
                modeloTotal = documento

                If documento.Contains("06") Then
                    modeloTotal = documento.Replace("06", "01")
                    modeloNE = True
                End If
                If documento.Contains("07") Then
                    modeloTotal = documento.Replace("07", "01")
                    modeloNE = True
                End If

                factura = NotaEntregaUniversalRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(modeloActividade, nome, via, 1, True, True, True, documento, True, modeloNE, False)

                ReportViewer1.LocalReport.DataSources.Clear()
                ReportViewer1.LocalReport.EnableExternalImages = True
                ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RGVendasPs" & documento & ".rdlc"
                Dim dsNovo1 As New Microsoft.Reporting.WinForms.ReportDataSource("DsVendasPs" & modeloTotal, factura)
                ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
                ReportViewer1.LocalReport.DataSources.Add(dsNovo1)
                dsNovo1.Value = factura

                ReportViewer1.RefreshReport()

            Else
                ' This flag stays False here and goes to the service listing as its first
                ' argument.
                Dim tipoFacturaServicoNaoMaterial As Boolean = False
                documento = rodapeModelo.Text
                Dim nome As String = rodapeCodigoFactura.Text
                Dim via As String = rodapeVia.Text
                Dim factura = New List(Of FactServicoRELATORIO)
                factura = FactServicoRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(tipoFacturaServicoNaoMaterial, nome, via, 1, True, True, True, documento, True, False)

                ReportViewer1.LocalReport.DataSources.Clear()
                ReportViewer1.LocalReport.EnableExternalImages = True
                ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RGVendasPs" & documento & ".rdlc"
                Dim dsNovo As New Microsoft.Reporting.WinForms.ReportDataSource("DsVendasPs" & documento, factura)
                ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
                ReportViewer1.LocalReport.DataSources.Add(dsNovo)
                dsNovo.Value = factura

                ReportViewer1.RefreshReport()

            End If
        Else

        End If
    End Sub

    ''' <summary>
    ''' The activity is compared in upper case. Only "VD" or "VENDA" selects the sale loader; any
    ''' other value, including empty text, goes to the service loader.
    ''' </summary>
    Private Sub CARREGAR_FACUTA_MESMO()

        Dim actividade As String = UCase(rodapeActividade.Text)

        If actividade = "VD" Or actividade = "VENDA" Then
            CARREGAR_NOTA_DE_VENDA()
        Else
            CARREGAR_NOTA_DE_SERVICO()
        End If

    End Sub

    Private Sub FrmNotasView2023_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A code of "0" skips model selection, so rodapeModelo keeps whatever text it already had.
        If rodapeCodigoFactura.Text <> "0" Then
            Dim modelos As String
            Dim actividade As String = UCase(rodapeActividade.Text)

            If actividade = "VD" Or actividade = "VENDA" Then
                ' Activity and document type together pick one of four model constants: goods or
                ' service, combined with SNE or SNG.
                If UCase(rodapeCodigoTipoDocumento.Text) = "SNE" Then
                    rodapeModelo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_GR_MERCADORIA
                ElseIf UCase(rodapeCodigoTipoDocumento.Text) = "SNG" Then
                    rodapeModelo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_NG_MERCADORIA
                Else
                    ' After this message rodapeModelo is not changed, and the report is still
                    ' loaded at the end of Load with the old model.
                    MessageBox.Show("Tipo de documento incorrecto!")
                End If
            Else
                modelos = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_NG_SERVICO
                If UCase(rodapeCodigoTipoDocumento.Text) = "SNE" Then
                    rodapeModelo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_GR_SERVICO
                ElseIf UCase(rodapeCodigoTipoDocumento.Text) = "SNG" Then
                    rodapeModelo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_NG_SERVICO
                Else
                    MessageBox.Show("Tipo de documento incorrecto!")
                End If
            End If
        Else

        End If
        ' This runs on every load, whether or not a model was set above.
        CARREGAR_FACUTA_MESMO()
    End Sub

    Private Sub botaoImprimir1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoImprimir1.Click
        ' PrintDialog blocks until the user answers, and the form then closes whatever the result
        ' was.
        Me.ReportViewer1.PrintDialog()
        Me.Close()
    End Sub

    Private Sub botaoRecarregar1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoRecarregar1.Click
        ' Rebuilds the report from the footer fields as they are now.
        CARREGAR_FACUTA_MESMO()
    End Sub


End Class
