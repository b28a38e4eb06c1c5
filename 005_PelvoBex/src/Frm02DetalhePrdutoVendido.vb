' Shows a detailed revenue report for one product in a ReportViewer, picking the embedded RDLC
' file and dataset name from the model number in a footer label. Loading the form bounds both date
' pickers between the installation date and today, then builds the report. Toggling colour,
' changing a date or pressing reload all rerun the same loader.
Imports Microsoft.Reporting.WinForms

Public Class Frm02DetalhePrdutoVendido

    Private Sub Carrega_Relatorio_Detalhado()
        Dim NumeroDeModelo As String = rodapeModelo.Text
        ' Does nothing when the model text is empty or reads "VAZIO" in any letter case, leaving
        ' the viewer as it was.
        If Not (UCase(NumeroDeModelo) = "VAZIO") And Not (NumeroDeModelo = "") Then
            Dim COLORIDO As Boolean = selectorColoridade.Checked
            Dim codigoProduto As String = rodapeCodigoProduto.Text

            Dim classeProduto As New ProdutoVendidoRELATORIO
            Dim lista As New List(Of ProdutoVendidoRELATORIO)
            lista = classeProduto.LISTAR_PRODUTOS2(codigoProduto, COLORIDO)

            ' For model "A4" this gives resource "PelvoBex.ProdutoLucroDetalhadoA4.rdlc" and
            ' dataset "DsProdutoVendidoA4"; the dataset name must match the one declared in that
            ' RDLC.
            Dim OrigemRelatorio As String = "ProdutoLucroDetalhado" & NumeroDeModelo & ".rdlc"
            Dim DSProduto As String = "DsProdutoVendido" & NumeroDeModelo


            Dim rds As ReportDataSource

            ' Clearing first stops a data source from an earlier load staying attached when the
            ' report is rebuilt.
            ReportViewer1.LocalReport.DataSources.Clear()
            ReportViewer1.LocalReport.EnableExternalImages = True
            ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex." & OrigemRelatorio   'carrega o relatorio apropiado'

            rds = New ReportDataSource(DSProduto, lista)
            ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
            ReportViewer1.LocalReport.DataSources.Add(rds)
            rds.Value = lista
            ReportViewer1.LocalReport.Refresh()
            ReportViewer1.RefreshReport()
            CARREGAR_DEFINIÇOES(NumeroDeModelo)
        End If
    End Sub
    Private Sub CARREGAR_DEFINIÇOES(ByVal Modelo50 As String)
        ' The name and upper-cased model are read, but only the window title is set from here.
        Dim NOME As String = EU2.NOME_COMPLETO
        Dim modelo As String = UCase(Modelo50)

        Me.Text = "Ango Gestão/Detalhes das receitas de um produto"
    End Sub
    Private Sub Frm02DetalhePrdutoVendido_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load


        ' The installation date is the earliest selectable date on both pickers.
        Dim dataInstalacao As Date = Torvalor.LicencaControladorACC.BUSCAR_DATA_DE_INSTALACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        textoDataInicio.MinDate = dataInstalacao
        textoDataFim.MinDate = dataInstalacao
        textoDataInicio.MaxDate = Now.Date
        textoDataFim.MaxDate = Now.Date
        textoDataInicio.Value = Now.Date
        textoDataFim.Value = Now.Date

        Carrega_Relatorio_Detalhado()
    End Sub
    Private Sub selectorColoridade_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles selectorColoridade.CheckedChanged
        ' The selector stays disabled until the reload returns, so it cannot start another reload
        ' mid-way.
        selectorColoridade.Enabled = False
        Carrega_Relatorio_Detalhado()
        selectorColoridade.Enabled = True
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' Opens the print dialog for the report already rendered in the viewer.
        ReportViewer1.PrintDialog()
    End Sub

    Private Sub textoDataInicio_ValueChanged(sender As System.Object, e As System.EventArgs) Handles textoDataInicio.ValueChanged
        Carrega_Relatorio_Detalhado()
    End Sub

    Private Sub textoDataFim_ValueChanged(sender As System.Object, e As System.EventArgs) Handles textoDataFim.ValueChanged
        Carrega_Relatorio_Detalhado()
    End Sub

    Private Sub botaoRecarregar_Click(sender As System.Object, e As System.EventArgs) Handles botaoRecarregar.Click
        Carrega_Relatorio_Detalhado()
    End Sub
End Class
