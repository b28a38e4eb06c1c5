' Shows a printable invoice for one sale in a ReportViewer. On load it shows the footer panel only
' in test mode and stores the current cash register code. It then reads the sale code and
' pro-forma flag from footer labels, fetches the sale's report rows and binds them to an embedded
' RDLC report. The footer labels must be filled in before the form is shown.
Imports Microsoft.Reporting.WinForms
Imports Lanrobex
Public Class FrmFacturaGrandePS
    Dim EhVendaPadrao80 As Boolean
    Dim pp As New Lanrobex.Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim fm As New Lanrobex.FormasDePagamentoBD(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim dd1 As New Lanrobex.FormasDePagamentoBD(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim ff1 As New Lanrobex.VendasDetalhes(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim kd As New Lanrobex.KilapiDado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim gggg As New Lanrobex.VendasAGT(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim st As New Lanrobex.LoteEstoque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim dv As New Lanrobex.VendasDetalhes(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim est As New Lanrobex.Estoque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim xx1 As New Lanrobex.Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private Sub CARREGAR_RELATORIO()
        Dim DSN As String = "FT01"
        ' With DSN "FT01" this gives "DsFacturaPsFT01" and, below, "PelvoBex.RelatorioPsFT01.rdlc";
        ' both must match the report's dataset name and embedded resource path.
        Dim DataName As String = "DsFacturaPs" & DSN
        ' The sale code comes from a footer label, so whoever opens the form must fill it in
        ' before Load runs.
        Dim THREADS As String = rodapeCodigoVenda.Text
        Dim Via As String = "1"
        Dim TipoVenda As String = DSN
        Dim CAMP1 As String = "DADOS DA VIATURA"
        Dim CAMP2 As String = "AVARIA"
        Dim CAMP3 As String = "OUTROS DADOS"
        ' The label text is converted implicitly to Boolean, so it must read "True" or "False";
        ' any other text throws at runtime.
        Dim PROFOMA As Boolean = rodapeEhProForma.Text
        Dim ProdutosDestaVenda As New Collections.Generic.List(Of FacturaPsRELATORIO)
        If UCase(rodapeTipoTesteOuReal.Text) = "TESTE" Then
            ProdutosDestaVenda = FacturaPsRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA23(PROFOMA, THREADS, Via, 1, DSN, CAMP1, CAMP2, CAMP3)
        Else
            ProdutosDestaVenda = FacturaPsRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA23(PROFOMA, THREADS, Via, 1, DSN, CAMP1, CAMP2, CAMP3)
        End If
        Dim RDCL As String = "PelvoBex.RelatorioPs" & DSN & ".rdlc"
        ' Clearing first stops a repeated load from adding a second data source under the same
        ' name.
        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.ReportEmbeddedResource = RDCL
        Dim rds As ReportDataSource
        rds = New ReportDataSource(DataName, ProdutosDestaVenda)

        ' PrintLayout shows the report split into pages as it will print, not as one continuous
        ' page.
        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(rds)
        rds.Value = ProdutosDestaVenda
        ReportViewer1.RefreshReport()
    End Sub
    Private Sub FrmFacturaGrandePS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The footer labels stay hidden unless the application runs in test mode.
        rodape1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Dim T_V As String = rodapeNumeroModelo.Text
        Dim C_F As String = rodapeCodigoVenda.Text
        rodapeCodigoCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa
        CARREGAR_RELATORIO()
    End Sub
End Class
