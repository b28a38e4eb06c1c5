' Lists outgoing records and shows them in an embedded RDLC report, or a "no records" message when
' the list is empty. On form load, the footer is shown or hidden by a test flag, then the report
' is loaded. That load reads the footer labels (template number and exclusion option) and the
' colour checkbox, asks ImprimirBemSAIDAS.LISTAR_PRODUTOS for the rows, and binds them to the
' matching report.
Imports Microsoft.Reporting.WinForms

Public Class FrtHistoricoSaida
    Private Sub VISIBILIDADE_INTELIGENTE(TotalRegistos50 As Integer)
        Dim USERNAME As String = EU2.USER_NAME

        legendaInformacao.Dock = DockStyle.Fill
        Dim MgsNaoEncontrado As String = "---"

        ' Only a positive count shows the viewer; zero hides it and puts an apology with the
        ' no-records message in the label, which fills the form.
        If TotalRegistos50 > 0 Then

            ReportViewer1.Visible = True
            legendaInformacao.Visible = False
            legendaInformacao.Text = MgsNaoEncontrado

        Else

            ReportViewer1.Visible = False
            legendaInformacao.Visible = True

            Dim Msg1 As String = "Lamentamos, " & EU2.APELIDO_HONORIFICO
            Dim Msg2 As String = "Não foram encontrados registos neste período."
            MgsNaoEncontrado = Msg1 & vbNewLine & vbNewLine & vbNewLine & vbNewLine & vbNewLine & vbNewLine & Msg2

            legendaInformacao.Text = MgsNaoEncontrado

        End If

    End Sub
    Private Sub Carrega_Relatorio_Detalhado()

        Dim selectorColoridadeCheked As Boolean = selectorColoridade.Checked
        Dim modeloDO_RELATORIO As String = rodapeModelo.Text
        ' Both dates go in empty, so the rows returned depend on how LISTAR_PRODUTOS treats an
        ' empty range.
        Dim dataInicial As String = ""
        Dim dataFinal As String = ""
        Dim ImprimirVenda As New ImprimirBemSAIDAS
        Dim LISTA_Mapa_Vendas As New System.Collections.Generic.List(Of ImprimirBemSAIDAS)
        Dim COM_DOCUMENTOS_EXCLUIDOS As String = rodapeSoExcluidos.Text

        LISTA_Mapa_Vendas = ImprimirVenda.LISTAR_PRODUTOS(dataInicial, dataFinal, modeloDO_RELATORIO, selectorColoridadeCheked, COM_DOCUMENTOS_EXCLUIDOS)
        ' Visibility is set before binding, so an empty list is still bound and rendered behind
        ' the hidden viewer.
        VISIBILIDADE_INTELIGENTE(LISTA_Mapa_Vendas.Count)

        ' The template comes from the footer label text, so text "1" selects embedded resource
        ' "PelvoBex.MapaSaidasBem1.rdlc" and dataset "DsSaidasBem1"; the dataset name must match the
        ' one declared inside that report.
        Dim REPORT_ERCLC As String = "MapaSaidasBem" & modeloDO_RELATORIO & ".rdlc"
        Dim REPORT_Datasource As String = "DsSaidasBem" & modeloDO_RELATORIO

        ' Clearing first stops a repeated load from adding a second data source.
        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.EnableExternalImages = True

        'selecionado o relatorio apropriado
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex." & REPORT_ERCLC

        'selecionar a origem de dados
        Dim reportDataSource1 As New ReportDataSource(REPORT_Datasource, LISTA_Mapa_Vendas)

        'Adicionar os dados ao relatorio
        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)

        With ReportViewer1

            .LocalReport.DataSources.Add(reportDataSource1)

            'selecionado os dados apropriados
            reportDataSource1.Value = LISTA_Mapa_Vendas
            'render
            .LocalReport.Refresh()
            .RefreshReport()
        End With

    End Sub

    Private Sub FrtHistoricoSaida_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The footer labels are read by the report load even while the footer is hidden.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Carrega_Relatorio_Detalhado()

    End Sub
End Class
