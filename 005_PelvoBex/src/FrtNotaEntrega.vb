' Fills a report viewer with the product list of one sale when the form loads. Load calls
' Carrega_Relatorio_Detalhado, which reads the sale code, report model and colour filter from the
' form's controls and fetches the list through ImprimirBemENTREGAS.LISTAR_PRODUTOS.
' VISIBILIDADE_INTELIGENTE then uses the list's count to choose between the viewer and an apology
' label, and the embedded report is bound to the list.
Imports Microsoft.Reporting.WinForms

Public Class FrtNotaEntrega

    ''' <summary>
    ''' A count above zero shows the viewer and hides the label. Zero or less makes the label fill
    ''' the form and show the user's honorific, six line breaks, then the no-records sentence.
    ''' </summary>
    Private Sub VISIBILIDADE_INTELIGENTE(TotalRegistos50 As Integer)
        Dim Nome_50 = EU2.USER_NAME
        legendaInformacao.Dock = DockStyle.Fill
        Dim Mensage_Informacao_50 As String = "---"
        If TotalRegistos50 > 0 Then
            ReportViewer1.Visible = True
            legendaInformacao.Visible = False
            legendaInformacao.Text = Mensage_Informacao_50
        Else
            ReportViewer1.Visible = False
            legendaInformacao.Visible = True

            Dim frase_estrutura_50 As String = "Lamentamos, " & EU2.APELIDO_HONORIFICO
            Dim frase_estrutura_70 As String = "Não foram encontrados registos neste período."

            Dim paragrafoou As String = frase_estrutura_50 &
                "" & vbCrLf &
                "" & vbCrLf &
                "" & vbCrLf &
                "" & vbCrLf &
                "" & vbCrLf &
                "" & vbCrLf &
                "" & frase_estrutura_70

            Mensage_Informacao_50 = paragrafoou

            legendaInformacao.Text = Mensage_Informacao_50

        End If
    End Sub

    Private Sub Carrega_Relatorio_Detalhado()

        Dim FiltraColoridade1 As Boolean = True

        FiltraColoridade1 = selectorColoridade.Checked

        Dim ModeloRelatorio20 As String = rodapeModelo.Text

        Dim CodigodaVenda As String = rodapeCodigoVenda.Text

        Dim enviaDadosRelatorio = New ImprimirBemENTREGAS
        Dim Lista_De_Produtos = New List(Of ImprimirBemENTREGAS)
        Lista_De_Produtos = enviaDadosRelatorio.LISTAR_PRODUTOS(CodigodaVenda, FiltraColoridade1)
        ' Visibility is chosen before binding, so an empty list is still bound to the report
        ' behind the hidden viewer.
        VISIBILIDADE_INTELIGENTE(Lista_De_Produtos.Count)
        ' The model text picks both the embedded report and its data source name, e.g. model "1"
        ' gives "PelvoBex.NotaEntregaImobilizado1.rdlc" and "DsNotaEntregaBem1". The name must match
        ' the dataset declared in that report.
        Dim diretoria20 = "NotaEntregaImobilizado" & ModeloRelatorio20 & ".rdlc"
        Dim ds = "DsNotaEntregaBem" & ModeloRelatorio20

        ReportViewer1.LocalReport.DataSources.Clear()

        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex." & diretoria20

        Dim rds As New ReportDataSource(ds, Lista_De_Produtos)

        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(rds)
        rds.Value = Lista_De_Produtos
        ReportViewer1.LocalReport.Refresh()
        ReportViewer1.RefreshReport()

    End Sub

    Private Sub FrtNotaEntrega_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The footer holding the model and sale code is visible only when that test flag is true.
        ' The report is rebuilt from the footer's values on each load.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Carrega_Relatorio_Detalhado()
    End Sub
End Class
