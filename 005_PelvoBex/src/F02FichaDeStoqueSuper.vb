''' <summary>
''' Windows form that shows a stock-card report for one product code over a date range, using the
''' start date, end date and product code typed into its footer fields. Each load or reload asks
''' FichaStockSuperRELATORIO for the list of stock days and binds that list to the embedded report.
''' On open, the form sets the start date to the first day of the current month and then builds the
''' report.
''' </summary>
Public Class F02FichaDeStoqueSuper

    Sub Carrega_Relatorio()

        Dim R As New FichaStockSuperRELATORIO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)


        Me.ReportViewer1.LocalReport.EnableExternalImages = True

        ' CDate parses the footer text with the current culture and throws if the text is not a
        ' valid date.
        Dim D1 As Date = CDate(rodapeData1.Text)
        Dim D2 As Date = CDate(rodapeData2.Text)


        Dim TABELA As New List(Of FichaStockSuperRELATORIO)


        TABELA = R.CRIAR_LISTA_DE_DIAS_DE_ESTOQUE(D1, D2, rodapeCodigoProduto.Text, False)

        ' Clearing the data sources first keeps repeated reloads from adding a second
        ' "DsFichaSuper01" source; that name must match the dataset name inside the embedded
        ' report.
        Me.ReportViewer1.LocalReport.DataSources.Clear()
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.FichaEstoqueSuper01.rdlc"

        Dim RelatorioDS As New Microsoft.Reporting.WinForms.ReportDataSource("DsFichaSuper01", TABELA)

        Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        Me.ReportViewer1.LocalReport.DataSources.Add(RelatorioDS)


        RelatorioDS.Value = TABELA

        Me.ReportViewer1.LocalReport.Refresh()
        Me.ReportViewer1.RefreshReport()

    End Sub
    Private Sub F02FichaDeStoqueSuper_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        rodapeData1.Value = Torvalor.Tempo.DEFINIR_PRIMEIRA_DATA_DO_MES1(Now.Year, CStr(Now.Month))

        ' The footer with the date and product filters is shown only while this flag is true, but
        ' the report is loaded either way.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        Carrega_Relatorio()
    End Sub

    Private Sub botaoRecarregar2_Click(sender As Object, e As EventArgs) Handles botaoRecarregar2.Click
        Carrega_Relatorio()
    End Sub

    Private Sub botaoSair1_Click(sender As Object, e As EventArgs) Handles botaoSair1.Click
        Me.Close()
    End Sub

    Private Sub botaoSair2_Click(sender As Object, e As EventArgs) Handles botaoSair2.Click
        Me.Close()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Opens the viewer's print dialog for the report as it was last loaded.
        Me.ReportViewer1.PrintDialog()
    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Carrega_Relatorio()
    End Sub
End Class
