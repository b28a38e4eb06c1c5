' Shows a receipts map report for the logged-in user over a date range, using an embedded RDLC
' report in a ReportViewer. The period is kept as text in two footer labels, which are set to
' today's date on load and overwritten whenever a date picker changes. Each reload reads those
' labels back as dates, queries the rows and shows either the viewer or a message label, depending
' on the row count. It then binds the rows to the report and refreshes it.
Imports Microsoft.Reporting.WinForms
Imports PelvoBex.NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR
Public Class F02RelatorioMapaDeRecibos
    ''' <summary>
    ''' Shows either the viewer or the full-size message label. A count of zero or less shows two
    ''' messages separated by four line breaks; otherwise the label is hidden and keeps placeholder
    ''' text.
    ''' </summary>
    Private Sub VISIBILIDADE_INTELIGENTE(ByVal TotalRegistos50 As Integer)
        legendaInformacao.Dock = DockStyle.Fill
        Dim TEXTO_DE_ERRO100 As String = "---"

        If TotalRegistos50 > 0 Then
            'há documentos para mostrar
            ReportViewer1.Visible = True
            legendaInformacao.Visible = False
            legendaInformacao.Text = TEXTO_DE_ERRO100
        Else
            'nenhum documento para mostrar
            ReportViewer1.Visible = False
            legendaInformacao.Visible = True
            Dim ERRO01 As String = "Não existem dados para apresentar!"
            Dim ERRO02 As String = "Não foram encontrados registos neste período."
            TEXTO_DE_ERRO100 = ERRO01 + vbNewLine + vbNewLine + vbNewLine + vbNewLine + ERRO02
            legendaInformacao.Text = TEXTO_DE_ERRO100
        End If
    End Sub
    ''' <summary>
    ''' The data source name passed here must match the dataset name inside the embedded RDLC, or
    ''' the report finds no data.
    ''' </summary>
    Public Sub Carrega_Relatorio_Detalhado(ByVal Data_Inicio50 As Date, ByVal Data_Final50 As Date, ByVal Username50 As String)
        Dim BancoDeDados_ReciboRELATORIO1 As New ReciboRELATORIO01(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim Lista_Relatorio2 As New List(Of ReciboRELATORIO01)
        Lista_Relatorio2 = BancoDeDados_ReciboRELATORIO1.LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO1(Data_Inicio50, Data_Final50, Username50)

        ' Clearing before adding leaves exactly one data source after each reload, however many
        ' times the report is reloaded.
        ReportViewer1.LocalReport.DataSources.Clear()
        VISIBILIDADE_INTELIGENTE(Lista_Relatorio2.Count)

        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioRecibosMapaM01.rdlc"
        Dim D2 As New ReportDataSource("DsReciboMapaM01", Lista_Relatorio2)

        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(D2)

        D2.Value = Lista_Relatorio2

        ReportViewer1.LocalReport.Refresh()
        ReportViewer1.RefreshReport()
    End Sub
    ''' <summary>
    ''' CDate throws if a label's text is not a valid date, so the labels must be filled before this
    ''' runs; the Load handler does that first.
    ''' </summary>
    Private Sub CARREGAR_O_RELATORIO()
        rodapeUsuarioMesmo.Text = EU2.USER_NAME

        Dim jill As String = rodapeInicio.Text
        Dim hulk As String = rodapeFim.Text
        Carrega_Relatorio_Detalhado(CDate(jill), CDate(hulk), EU2.USER_NAME)
    End Sub
    Private Sub INICIALIZAR_E_PREPARAR_AS_DATAS()
        ReportViewer1.Dock = DockStyle.Fill ' isto é fundamental pois retorna o report viewer ao normal
        ' Both ends of the period start at today's date.
        rodapeInicio.Text = CStr(Now.Date)
        rodapeFim.Text = CStr(Now.Date)
    End Sub
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs)
        Me.Close()
    End Sub
    Private Sub F02RelatorioMapaDeRecibos_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The footer is only visible when the test flag is set, but its labels still hold the
        ' dates the report uses.
        rodape.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        INICIALIZAR_E_PREPARAR_AS_DATAS()
        CARREGAR_O_RELATORIO()
    End Sub
    Private Sub botaoVisualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoVisualizar.Click
        CARREGAR_O_RELATORIO()
    End Sub
    Private Sub botaoCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoCancelar.Click
        Me.Close()
    End Sub
    Private Sub botaoImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoImprimir.Click
        ReportViewer1.PrintDialog()
    End Sub
    ''' <summary>
    ''' The picker's text becomes the new start date, and every change runs a fresh query.
    ''' </summary>
    Private Sub textoDataInicio_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoDataInicio.ValueChanged
        rodapeInicio.Text = textoDataInicio.Text
        CARREGAR_O_RELATORIO()
    End Sub
    Private Sub textodataFim_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textodataFim.ValueChanged
        ' This mirrors the start-date handler, so changing the end date also reloads the report.
        rodapeFim.Text = textodataFim.Text
        CARREGAR_O_RELATORIO()
    End Sub
End Class
