' Shows a local RDLC report of the current user's orders for a date range. On load both dates are
' set to today and the report is built at once. Changing either date picker, toggling the checkbox
' or clicking the view button rebuilds it. Each rebuild reads the dates back from the footer
' labels and fetches the list. It then swaps between the viewer and a message label by row count,
' and rebinds the data source.
Imports Microsoft.Reporting.WinForms
Public Class F02RelatorioEncoCx44

    ''' <summary>
    ''' Exactly one of the viewer and the label is visible after each call, so an empty period never
    ''' shows a blank viewer.
    ''' </summary>
    Private Sub VISIBILIDADE_INTELIGENTE(ByVal TotalRegistos50 As Integer)
        legendaInformacao.Dock = DockStyle.Fill

        Dim SITUACAO_LARANJA As String = "---"

        'Se encontramos dados ENTÃO EXIBIMOS O RELATORIO E NÃO EXIBIMOS A MANCHA BRANCA QUE DIZ "NAO EXISTEM DADOS PARA APRESENTAR. ESTAMOS EM TESTE"
        If TotalRegistos50 > 0 Then
            ReportViewer1.Visible = True
            legendaInformacao.Visible = False
            legendaInformacao.Text = SITUACAO_LARANJA


        Else 'SE NÃO ENCONTRAMOS DADOS, ENTÃO NÃO EXIBIMOS RELATORIO EXIBIMOS A MANCHA BRANCA, PORQUE SE EXIBIRMOS PROVOCARÁ UM bug GRAFICO !!!
            ReportViewer1.Visible = False
            legendaInformacao.Visible = True


            Dim ComunicadoErro_1 As String = "Não existem dados para apresentar!"
            Dim ComunicadoErro_2 As String = "Não foram encontrados registos neste período."


            SITUACAO_LARANJA = ComunicadoErro_1 & vbNewLine & vbNewLine & vbNewLine & vbNewLine & ComunicadoErro_2

            legendaInformacao.Text = SITUACAO_LARANJA

        End If
    End Sub

    Public Sub Carrega_Relatorio_Detalhado(ByVal Data_Inicio50 As Date, ByVal Data_Final50 As Date, ByVal Username50 As String)

        ' The checkbox state goes as the last argument to the listing query, so toggling it
        ' changes what is fetched.
        Dim RESUMO_COMPLETO As Boolean = CheckBox1.Checked

        Dim Data_Em_Base_De_Dados50 As New EncomendaRELATORIO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim Lista_Vendas_Detalhadas50 As New List(Of EncomendaRELATORIO)
        Lista_Vendas_Detalhadas50 = Data_Em_Base_De_Dados50.LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO1(Data_Inicio50, Data_Final50, Username50, RESUMO_COMPLETO)

        ' Cleared first so each reload binds only the newly fetched list instead of piling up
        ' sources.
        ReportViewer1.LocalReport.DataSources.Clear()

        ' Visibility is set before binding; with zero rows the report is still bound but stays
        ' hidden behind the label.
        VISIBILIDADE_INTELIGENTE(Lista_Vendas_Detalhadas50.Count)

        ReportViewer1.LocalReport.EnableExternalImages = True

        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioEncomendaM01.rdlc"

        ' This name must match the dataset name inside the embedded report definition or the
        ' report gets no rows.
        Dim datasource As New ReportDataSource("DsRelatorioEncoM01", Lista_Vendas_Detalhadas50)

        Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)

        ReportViewer1.LocalReport.DataSources.Add(datasource)
        datasource.Value = Lista_Vendas_Detalhadas50
        ReportViewer1.LocalReport.Refresh()
        ReportViewer1.RefreshReport()
    End Sub

    Private Sub CARREGAR_O_RELATORIO()
        rodapeUsuarioMesmo.Text = EU2.USER_NAME

        ' The footer labels are the single source of the dates, so the picker handlers copy into
        ' them before reloading.
        Dim Inicio As String = rodapeInicio.Text
        Dim Fim As String = rodapeFim.Text

        ' CDate parses with the current culture; text it can't parse throws, and only the checkbox
        ' handler catches that.
        Carrega_Relatorio_Detalhado(CDate(Inicio), CDate(Fim), EU2.USER_NAME)
    End Sub
    Private Sub INICIALIZAR_E_PREPARAR_AS_DATAS()
        ReportViewer1.Dock = DockStyle.Fill

        ' Assigning a Date to Text stores its culture-formatted string, which CDate later parses
        ' back.
        rodapeInicio.Text = Now.Date
        rodapeFim.Text = Now.Date
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub


    Private Sub F02RelatorioEncoCx44_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The footer showing the dates and user is visible only when this test flag is set.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        INICIALIZAR_E_PREPARAR_AS_DATAS()

        CARREGAR_O_RELATORIO()

    End Sub

    Private Sub botaoVisualizar_Click(sender As Object, e As EventArgs) Handles botaoVisualizar.Click
        CARREGAR_O_RELATORIO()
    End Sub

    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        Me.Close()
    End Sub

    Private Sub botaoImprimir_Click(sender As Object, e As EventArgs) Handles botaoImprimir.Click
        ReportViewer1.PrintDialog()
    End Sub

    Private Sub textoDataInicio_ValueChanged(sender As Object, e As EventArgs) Handles textoDataInicio.ValueChanged
        ' Copied before the reload because the load reads the label, not the picker.
        rodapeInicio.Text = textoDataInicio.Text
        CARREGAR_O_RELATORIO()
    End Sub

    Private Sub textodataFim_ValueChanged(sender As Object, e As EventArgs) Handles textodataFim.ValueChanged
        rodapeFim.Text = textodataFim.Text
        CARREGAR_O_RELATORIO()
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ' A failed load here shows a message with the exception text instead of propagating.
        Try
            CARREGAR_O_RELATORIO()

        Catch ex As Exception
            MessageBox.Show("Não foi possível carregar o relatório." & vbNewLine & ex.Message)
        End Try

    End Sub
End Class
