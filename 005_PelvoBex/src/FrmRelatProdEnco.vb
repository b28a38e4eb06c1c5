' Shows a local RDLC report of ordered products for the user named in the footer label, reloading
' it on form load, on toggling the colour checkbox and on the view button. Each reload gets a list
' from ProdEncosRELATORIO1.listar and passes its count to VISIBILIDADE_INTELIGENTE, which shows
' either the report viewer or a message label. The list is then bound as the report's data source
' and the viewer is refreshed. Printing goes through the viewer's own print dialog.
Imports Microsoft.Reporting.WinForms

Public Class FrmRelatProdEnco
    '********************************************************************************
    Private Sub VISIBILIDADE_INTELIGENTE(ByVal TotalRegistos50 As Integer)
        Dim NomesResponsaveis As String = EU2.USER_NAME
        legendaInformacao.Dock = DockStyle.Fill
        Dim codigoFinal As String = "---"
        If TotalRegistos50 > 0 Then
            ReportViewer1.Visible = True
            legendaInformacao.Visible = False
            legendaInformacao.Text = codigoFinal
        Else
            ReportViewer1.Visible = False
            legendaInformacao.Visible = True
            Dim Linha1 As String = "Lamentamos, " + EU2.APELIDO_HONORIFICO
            Dim Linha2 As String = "Não foram encontrados registos neste período."
            codigoFinal = Linha1 + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + vbCrLf + Linha2
            legendaInformacao.Text = codigoFinal
        End If
    End Sub

    Public Sub LISTAR_VENDAS_POR_CLIENTES()
        Dim conCor As Boolean = selectorMundoColorido.Checked
        Dim listaProd As New List(Of ProdEncosRELATORIO1)
        Dim NomeUSER As String = rodapeUsername.Text
        ' The user name is read from the footer label text, and the checkbox state is passed as
        ' the second argument.
        listaProd = ProdEncosRELATORIO1.listar(NomeUSER, conCor)
        VISIBILIDADE_INTELIGENTE(listaProd.Count)
        ' Clearing first means each reload binds only the fresh list instead of adding another
        ' source beside the old one.
        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioProdEncomendados01.rdlc"

        ' This name must match the dataset name defined inside the embedded RDLC, or the report
        ' cannot find its data.
        Dim source As New ReportDataSource("DataSetProdEncogeral1", listaProd)
        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(source)
        source.Value = listaProd
        ReportViewer1.LocalReport.Refresh()
        ReportViewer1.RefreshReport()
    End Sub

    Private Sub FrmRelatProdEnco_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The footer, whose label supplies the user name used by the query, is visible only while
        ' this flag is true.
        Rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        LISTAR_VENDAS_POR_CLIENTES()
    End Sub

    Private Sub selectorMundoColorido_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectorMundoColorido.CheckedChanged
        Try
            LISTAR_VENDAS_POR_CLIENTES()
        Catch ex As Exception
            ' The error box appears only once the form's window handle exists, so a failure before
            ' then is silently swallowed.
            If Me.IsHandleCreated Then MessageBox.Show("Não foi possível recarregar o relatório." + vbCrLf + ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub botaoCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoCancelar.Click
        Me.Close()
    End Sub

    Private Sub botaoVisualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoVisualizar.Click
        LISTAR_VENDAS_POR_CLIENTES()
    End Sub

    Private Sub botaoImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoImprimir.Click
        ReportViewer1.PrintDialog()
    End Sub

End Class
