' Shows a monthly report page for the employee code and document type held in the footer labels,
' for the year and month picked in two combo boxes. On load the combos get the current year and
' month, the year list is filled and a first report is built, and each later combo change rebuilds
' it. CARREGAR_FOLHA_SALARIAL picks one of two report layouts with their data builders, and
' VISIBILIDADE_INTELIGENTE swaps the viewer for a full-size message when the builder returns no
' rows.
Imports Lanrobex
Imports Torvalor

Public Class FrmRelatorio
    ''' <summary>
    ''' With a positive count the viewer is shown and the label hidden; with zero or less the label
    ''' fills the form and shows two sentences separated by four line breaks.
    ''' </summary>
    Private Sub VISIBILIDADE_INTELIGENTE(ByVal TotalRegistos50 As Integer)
        legendaInformacao.Dock = DockStyle.Fill
        Dim Textoformacao As String = "---"
        If TotalRegistos50 > 0 Then
            ReportViewer1.Visible = True
            legendaInformacao.Visible = False
            legendaInformacao.Text = Textoformacao
        Else
            ReportViewer1.Visible = False
            legendaInformacao.Visible = True
            Textoformacao = "Não existem dados para apresentar!" _
            + Chr(13) + Chr(10) + Chr(13) + Chr(10) + Chr(13) + Chr(10) + Chr(13) + Chr(10) + _
            "Não foram encontrados registos neste período."
            legendaInformacao.Text = Textoformacao
        End If
    End Sub

    ''' <summary>
    ''' The combo items are replaced on every call, so repeated calls never leave duplicate years.
    ''' </summary>
    Private Sub LISTAR_ANOS_ECONOMICOS()
        Dim EX_AnoEconomico As New AnoEconomico(dalbenia.String_de_Conexao)
        Dim Lista As New List(Of Integer)
        Lista = EX_AnoEconomico.LISTAR_NOMES
        comboAnoEconomico.Items.Clear()
        For Each AnoEconomico In Lista
            comboAnoEconomico.Items.Add(AnoEconomico)
        Next
    End Sub

    Private Sub CARREGAR_FOLHA_SALARIAL()
        ' Nothing is built while the year or month text is empty.
        If comboAnoEconomico.Text <> "" And comboMes.Text <> "" And comboAnoEconomico.Text <> "" Then

            ' A year text that is not numeric builds no report, and the viewer keeps what it last showed.
            Dim ANO As Integer
            If Not Integer.TryParse(comboAnoEconomico.Text, ANO) Then Exit Sub
            ' The month combo holds a month name, which is turned into its number here.
            Dim MES As Integer = Soldevan.BUSCAR_NUMERO_APARTIR_DO_NOME(comboMes.Text)
            Dim COD As String = rodapeCodigoFuncionario.Text
            Dim TIPO As String = rodapeDocumento.Text
            ' Type "01" uses layout 01; any other text, including an empty one, falls to layout
            ' 02.
            If TIPO = "01" Then
                Dim Lista = PaginaDoLivroRELATORIO01.CRIAR(COD, MES, ANO)
                VISIBILIDADE_INTELIGENTE(Lista.Count)
                ' Clearing first leaves a single data source, whose name must match the dataset
                ' name inside the embedded report.
                ReportViewer1.LocalReport.DataSources.Clear()
                ReportViewer1.LocalReport.EnableExternalImages = True
                ReportViewer1.LocalReport.ReportEmbeddedResource = "LivroDePontosJalnevanEP.RelatorioPaginaDoLivro01.rdlc"
                Dim News As New Microsoft.Reporting.WinForms.ReportDataSource("DataSetRelatorioPaginaLivro01", Lista)
                ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
                ReportViewer1.LocalReport.DataSources.Add(News)
                News.Value = Lista
                ReportViewer1.RefreshReport()
                ReportViewer1.Visible = (Lista.Count > 0)
            Else
                Dim Lista = PaginaDoLivroRELATORIO02.CRIAR(COD, MES, ANO)
                VISIBILIDADE_INTELIGENTE(Lista.Count)
                ReportViewer1.LocalReport.DataSources.Clear()
                ReportViewer1.LocalReport.EnableExternalImages = True
                ReportViewer1.LocalReport.ReportEmbeddedResource = "LivroDePontosJalnevanEP.RelatorioPaginaDoLivro02.rdlc"
                Dim News As New Microsoft.Reporting.WinForms.ReportDataSource("DataSetRelatorioPaginaLivro02", Lista)
                ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
                ReportViewer1.LocalReport.DataSources.Add(News)
                News.Value = Lista
                ReportViewer1.RefreshReport()
                ReportViewer1.Visible = (Lista.Count > 0)
            End If

        End If
    End Sub
    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ReportViewer1.Dock = DockStyle.Fill
        comboAnoEconomico.Text = Now.Year.ToString
        comboMes.Text = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
        ' The year list is filled after the current year is written, so the year text is set even
        ' before any items exist.
        LISTAR_ANOS_ECONOMICOS()
        CARREGAR_FOLHA_SALARIAL()
    End Sub

    ''' <summary>
    ''' Picking a year or a month rebuilds the report with the current footer code and type.
    ''' </summary>
    Private Sub comboAnoEconomico_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboAnoEconomico.SelectedIndexChanged
        CARREGAR_FOLHA_SALARIAL()
    End Sub

    Private Sub comboMes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboMes.SelectedIndexChanged
        CARREGAR_FOLHA_SALARIAL()
    End Sub

End Class
