' Shows a local RDLC report of expired or nearly expired products, with the layout and query
' chosen by the footer model text. On load and on each colour toggle, Carrega_Relatorio_Detalhado
' fetches a list from MapaProdutosExpRELATORIO. It passes the list's count to
' VISIBILIDADE_INTELIGENTE, which swaps between the viewer and a message label, and then binds the
' list to the viewer. The buttons either print through the viewer's dialog or close the form.
Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Printing
Public Class Frm02MapaDeProdutosEXP
    ''' <summary>
    ''' A positive count shows the viewer and hides the label. Zero or less hides the viewer and
    ''' fills the form with the label, which shows a greeting and a no-results message six line
    ''' breaks apart.
    ''' </summary>
    Private Sub VISIBILIDADE_INTELIGENTE(ByVal TotalRegistos50 As Integer)
        Dim TestandoAmbiente As String = EU2.USER_NAME
        Dim Evento As String = "---"
        Dim Titulo, Conteudo As String
        legendaInformacao.Dock = DockStyle.Fill
        If TotalRegistos50 > 0 Then
            Me.ReportViewer1.Visible = True
            legendaInformacao.Visible = False
            legendaInformacao.Text = Evento
        ElseIf (TotalRegistos50) <= 0 Then
            Me.ReportViewer1.Visible = False
            legendaInformacao.Visible = True
            Titulo = "Ainda bem, " + EU2.APELIDO_HONORIFICO
            Conteudo = "Não foram encontrados produtos expirados ou prestes a expirar."
            Evento = Titulo + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + Conteudo
            legendaInformacao.Text = Evento

        End If
    End Sub

    Private Sub Carrega_Relatorio_Detalhado()
        Dim DiasAlerta As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_dias_de_alerta_de_vencimento
        Dim selectorColorido As Boolean = selectorColoridade.Checked
        Dim varred_Modelo As String = rodapeModelo.Text
        Dim PermissaoBarra As String = ""
        Dim X_Visualizador As String = ""
        Dim NomeDoDSR As String = "MapaProdutoExp"
        Dim NomeDoRel As String
        Dim nomeDataset As String
        Dim RelResumoGeralDetalhadoMODELO1 As MapaProdutosExpRELATORIO
        Dim Lista_ObrigatorioDeRetorno As List(Of MapaProdutosExpRELATORIO)
        RelResumoGeralDetalhadoMODELO1 = New MapaProdutosExpRELATORIO
        Lista_ObrigatorioDeRetorno = New List(Of MapaProdutosExpRELATORIO)

        ' UCase on both sides makes the match case-insensitive. "MODELO01" runs the near-expiry
        ' query using the alert-days setting, and "MODELO02" runs the expired query, which takes
        ' no day count.
        If UCase(varred_Modelo) = UCase("MODELO01") = True Then
            Lista_ObrigatorioDeRetorno = RelResumoGeralDetalhadoMODELO1.LISTAR_PRODUTOS_QUASE_A_EXPIRAR(DiasAlerta, selectorColorido)

        ElseIf UCase(varred_Modelo) = UCase("MODELO02") = True Then
            Lista_ObrigatorioDeRetorno = RelResumoGeralDetalhadoMODELO1.LISTAR_PRODUTOS_EXPIRADOS(selectorColorido)
        Else
            MessageBox.Show("Não foi informado o modelo correcto!")
            ' Resetting the model keeps the resource and dataset names built below in step with
            ' the near-expiry list just loaded.
            varred_Modelo = "MODELO01"
            Lista_ObrigatorioDeRetorno = RelResumoGeralDetalhadoMODELO1.LISTAR_PRODUTOS_QUASE_A_EXPIRAR(DiasAlerta, selectorColorido)
        End If

        ' The viewer is still bound and refreshed when the list is empty; only which control is
        ' visible changes.
        Call VISIBILIDADE_INTELIGENTE(Lista_ObrigatorioDeRetorno.Count)

        NomeDoRel = NomeDoDSR + varred_Modelo + ".rdlc"
        ' The names are built from the footer model text. For "MODELO01" the resource is
        ' "PelvoBex.MapaProdutoExpMODELO01.rdlc" and the dataset is "DsMapaProdutoExpMODELO01",
        ' which must match the dataset name declared inside that .rdlc.
        nomeDataset = "Ds" & NomeDoDSR + varred_Modelo
        ' Clearing first stops a reload, such as one from the colour toggle, from adding a second
        ' data source to the report.
        Me.ReportViewer1.LocalReport.DataSources.Clear()
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex." & NomeDoRel
        Dim Dst As ReportDataSource = New ReportDataSource(nomeDataset, Lista_ObrigatorioDeRetorno)
        Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        Me.ReportViewer1.LocalReport.DataSources.Add(Dst)
        Dst.Value = Lista_ObrigatorioDeRetorno
        Me.ReportViewer1.LocalReport.Refresh()
        Me.ReportViewer1.RefreshReport()
    End Sub
    Private Sub Frm02MapaDeProdutosEXP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste 'Visibilidade do rodapé conforme o modo de teste
        Call Carrega_Relatorio_Detalhado()

    End Sub

    Private Sub botaoImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoImprimir.Click
        ' Opens the print dialog for the report currently rendered in the viewer.
        Me.ReportViewer1.PrintDialog()
    End Sub

    Private Sub botaoCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub selectorColoridade_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles selectorColoridade.CheckedChanged
        ' While the model text is "vazio" in any case, toggling colour does not reload the report.
        If UCase(rodapeModelo.Text) <> UCase("vazio") Then
            Call Carrega_Relatorio_Detalhado()
        End If
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
