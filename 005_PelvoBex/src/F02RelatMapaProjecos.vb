' Shows an embedded local report of the projects listed for one user over a date range. Footer
' labels hold the user name and both dates: the date pickers copy their text into the footer
' labels, and each load parses those labels. The form loads the report once on opening and again
' on each Visualizar click.
Imports Microsoft.Reporting.WinForms

Public Class F02RelatMapaProjecos

    Sub Carrega_Relatorio_Detalhado(ByVal Data_Inicio50 As Date, ByVal Data_Final50 As Date)

        ' The list is filtered by whatever text this footer label holds, even when the footer is
        ' hidden.
        Dim usuarioDesteComputador = rodapeUsuarioMesmo.Text

        Dim Lista = New ProjectosCcRELATORIO01(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim TodosOsProjectos As New List(Of ProjectosCcRELATORIO01)
        TodosOsProjectos = Lista.LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO(Data_Inicio50, Data_Final50, usuarioDesteComputador)

        ' Clearing first means repeated loads do not pile up data sources on the viewer.
        Me.ReportViewer1.LocalReport.DataSources.Clear()
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.MapaDeProjectosCC01.rdlc"

        ' The name must match the dataset name inside the embedded report definition, or the
        ' report finds no data.
        Dim rptDataSource As ReportDataSource = New ReportDataSource("DsProjectosCCM01", TodosOsProjectos)

        Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)

        Me.ReportViewer1.LocalReport.DataSources.Add(rptDataSource)
        rptDataSource.Value = TodosOsProjectos
        Me.ReportViewer1.LocalReport.Refresh()
        Me.ReportViewer1.RefreshReport()


    End Sub

    Private Sub CARREGAR_O_RELATORIO()

        Dim data1 As String = rodapeInicio.Text
        Dim data2 As String = rodapeFim.Text
        ' CDate parses the label text with the current culture; text that is not a date throws
        ' InvalidCastException.
        Carrega_Relatorio_Detalhado(CDate(data1), CDate(data2))


    End Sub

    Private Sub INICIALIZAR_E_PREPARAR_AS_DATAS()
        ' Both dates start at today, so the first load covers a single day.
        rodapeInicio.Text = Now.Date
        rodapeFim.Text = Now.Date

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub F02RelatMapaProjecos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The footer labels are shown only when this test flag is true.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        'PREPARAR E INICIALIZAR AS DATAS DO RODAPÉ
        INICIALIZAR_E_PREPARAR_AS_DATAS()
        ' Must follow the date setup, since CDate on the still-empty labels would fail.
        CARREGAR_O_RELATORIO() 'Carrega-se o relatório
    End Sub

    Private Sub botaoVisualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoVisualizar.Click
        'Carrega-se o relatório tudo
        CARREGAR_O_RELATORIO()
    End Sub

    Private Sub botaoCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoCancelar.Click
        Me.Close()
    End Sub

    Private Sub botaoImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoImprimir.Click
        'ESTE METODO JA E DO VISUALIZADOR DE RELATORIOS.
        'QUE DEPOIS MOSTRA AO USUARIO AS QUESTOES NORMAIS DA IMPRESSAO.

        Me.ReportViewer1.PrintDialog()

    End Sub

    Private Sub textoDataInicio_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoDataInicio.ValueChanged
        ' Only the footer text changes here; the report is not reloaded until Visualizar is
        ' clicked.
        rodapeInicio.Text = textoDataInicio.Text
    End Sub

    Private Sub textodataFim_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textodataFim.ValueChanged
        rodapeFim.Text = textodataFim.Text
    End Sub
End Class
