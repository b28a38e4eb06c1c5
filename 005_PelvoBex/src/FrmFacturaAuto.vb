' Shows a saved invoice receipt in a ReportViewer, using values held in the form's footer fields.
' On load the form reads the activity, fills in the copy count, runs the preference step and then
' builds the report. The report file and dataset are chosen from the footer size and model, and
' the rows come from FacturinhasBilheteRELATORIO for the footer invoice number and via. The reload
' button builds the report again, and the print button prints and then closes the form.
Imports Torvalor.Universal.Forms
Imports FacturacaoElectronica
Imports FacturacaoElectronica.Reports
Imports Microsoft.Reporting.WinForms

Public Class FrmFacturaAuto
    Private Sub CARREGAR_FACUTA_MESMO(ByVal Actividade80 As String)
        Dim TITULO_DO_FORMULARIO As String = ""
        Dim TITULO_DO_SUB_RELATORIO As String = ""
        ' UCase makes the match case-insensitive, so "vd" or "Servico" are accepted. Any other
        ' value shows a message but still loads the report, with an empty window title.
        If UCase(Actividade80) = "VD" Or UCase(Actividade80) = "VENDA" Or UCase(Actividade80) = "VENDAS" Then
            TITULO_DO_FORMULARIO = "ANGO GESTÃO" + "/" + "Visualizando Factura Recibo[Venda de Produtos]"
            TITULO_DO_SUB_RELATORIO = "Visualizando a Factura (PS)"
        ElseIf UCase(Actividade80) = "PS" Or UCase(Actividade80) = "SERVICO" Or UCase(Actividade80) = "SERVICOS" Or UCase(Actividade80) = "SERVIÇOS" Then
            TITULO_DO_FORMULARIO = "ANGO GESTÃO" + "/" + "Visualizando Factura Recibo[Prestação de Serviços]"
            TITULO_DO_SUB_RELATORIO = "Visualizando a Factura (PS)"
        Else
            MessageBox.Show("Actividade de teste: Não é venda, nem PS!")
        End If
        Me.Text = TITULO_DO_FORMULARIO
        Dim MOEDA_DA_VENDA_54321 = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda

        Dim Modelo_12345 As String = rodapeModelo.Text
        Dim TAMANHO As String = rodapeTamanho.Text
        ' Report and dataset names are built from size plus model; size "80" and model "2" give
        ' "FacturinhasBi802", loaded as the embedded resource "PelvoBex.FacturinhasBi802.rdlc". The
        ' dataset name must match the one declared inside that report.
        Dim FormularioDoRelatorio As String = "FacturinhasBi" & TAMANHO & Modelo_12345
        Dim FonteDeDadosDoFormulario As String = "DsFacturinhasBi" & TAMANHO & Modelo_12345
        ' Implicit conversion from text, so a non-numeric footer value raises an exception before
        ' any report work.
        Dim variavel_duplicidade As Integer = rodapeDuplicidade.Text

        Dim NumeroDaFactura As String = rodapeCodigoFactura.Text
        Dim ViaDasFacturas As String = rodapeVia.Text
        Dim cinco As Boolean = False '//Variável para activar cliente diferente
        Dim seis As Boolean = True '//Santar linhas vazias inferiores a alguoma centena
        Dim ver_desconto_ttc As Boolean = True '//variável para saber se tem iva ou não para mostrar os... subtotais
        Dim LISTA_RELATORIO_COM_TUDO_NICE As New List(Of FacturinhasBilheteRELATORIO)
        LISTA_RELATORIO_COM_TUDO_NICE = FacturinhasBilheteRELATORIO.LISTAR_SERVICOS_DE_UMA_VENDA(NumeroDaFactura, ViaDasFacturas, 1, ver_desconto_ttc, Modelo_12345, "AOA")

        ' Clearing first stops a reload from stacking a second data source with the same name.
        ReportViewer1.LocalReport.DataSources.Clear()
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        ' The report is read from the assembly's embedded resources under the PelvoBex prefix.
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex" & "." & FormularioDoRelatorio & ".rdlc"
        Dim reportDataSource As ReportDataSource = New ReportDataSource(FonteDeDadosDoFormulario, LISTA_RELATORIO_COM_TUDO_NICE)
        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(reportDataSource)
        reportDataSource.Value = LISTA_RELATORIO_COM_TUDO_NICE
        ' Nothing is drawn until this call, after the source and display mode are set.
        ReportViewer1.RefreshReport()
    End Sub
    Private Sub CARREGAR_PREFERENCIAS()


    End Sub
    Private Sub FrmFacturaAuto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim ACTIVIDADE As String = rodapeActividade.Text
        ' The copy count is filled in before the report is built.
        rodapeNumeroDeCopias.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_AGT.FACTURA_Numero_De_Copias

        CARREGAR_PREFERENCIAS()
        CARREGAR_FACUTA_MESMO(ACTIVIDADE)
    End Sub

    Private Sub botaoImprimir1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoImprimir1.Click
        Me.ReportViewer1.PrintDialog()
        ' The form closes once the print dialog returns, whether the user printed or cancelled.
        Me.Close()

    End Sub
    ''' <summary>
    ''' The activity is read again from the footer, so an edited value takes effect on reload.
    ''' </summary>
    Private Sub botaoRecarregar1_Click(sender As Object, e As EventArgs) Handles botaoRecarregar1.Click
        Dim ACTIVIDADE As String = rodapeActividade.Text
        CARREGAR_FACUTA_MESMO(ACTIVIDADE)
    End Sub
End Class
