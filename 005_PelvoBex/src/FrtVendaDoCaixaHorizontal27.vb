''' <summary>
''' Shows a seller's sales for a date period in a report viewer. Footer text boxes act as the form's
''' shared state: the date pickers write into them, and CARREGAR_O_RELATORIO reads them to choose
''' the dates, the seller and the embedded RDLC template. On load, the dates are prepared before the
''' report loads, because the footer text must already parse as dates. When no rows come back, the
''' viewer is hidden and a message label fills the form instead.
''' </summary>
Public Class FrtVendaDoCaixaHorizontal27

    ''' <summary>
    ''' Any count above zero shows the viewer; zero shows the apology label, addressed with the
    ''' honorific, in its place.
    ''' </summary>
    Private Sub VISIBILIDADE_INTELIGENTE(ByVal TotalRegistos50 As Integer)

        Dim nomedoUtilizadorLogado As String = EU2.USER_NAME

        legendaInformacao.Dock = DockStyle.Fill

        Dim texto50 As String = "---"
        Dim TextoDaLegenda As String

        If TotalRegistos50 > 0 Then

            ReportViewer1.Visible = True
            legendaInformacao.Visible = False
            legendaInformacao.Text = texto50

        Else
            ReportViewer1.Visible = False
            legendaInformacao.Visible = True
            TextoDaLegenda = "Lamentamos, " & EU2.APELIDO_HONORIFICO & vbNewLine & vbNewLine & vbNewLine & vbNewLine & vbNewLine & vbNewLine & "Não foram encontrados registos neste período."
            legendaInformacao.Text = TextoDaLegenda
        End If

    End Sub

    Sub CARREGAR_O_RELATORIO()

        Dim CODIGO_DA_ACTIVIDADE As String = rodapeActividade.Text

        Dim DataScope As Microsoft.Reporting.WinForms.ReportDataSource

        ' CDate throws if the footer holds text such as "VAZIO", so
        ' INICIALIZAR_E_PREPARAR_AS_DATAS must have run first.
        Dim INICIO As Date = CDate(rodapeInicio.Text)
        Dim FIM As Date = CDate(rodapeFim.Text)
        Dim username_do_vendedor As String = rodapeUsername1010.Text
        Dim modelo_do_relatorio As String = rodapeModelo.Text

        Dim object_do_relatorio As New VendaDoCaixaDetalhadissimoRELATORIO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim lista_para_o_relatorio As New List(Of VendaDoCaixaDetalhadissimoRELATORIO)
        lista_para_o_relatorio = object_do_relatorio.BUSCAR_DE_UMA_ACTIVIDADE(INICIO, FIM, username_do_vendedor)


        ' Visibility is decided from the row count before binding, so an empty period still binds
        ' an empty list behind the hidden viewer.
        VISIBILIDADE_INTELIGENTE(lista_para_o_relatorio.Count)

        'criando um novo relatorio
        ReportViewer1.LocalReport.DataSources.Clear()

        ReportViewer1.LocalReport.EnableExternalImages = True 'ativar a imagem do logotipo da empresa no cabeçalho
        ' The template and dataset names share the model suffix, so model "2" needs
        ' RelatorioDoVendedorDetalhadissimo2.rdlc to define dataset DsVendaDoCaixaDetalhadissimo2.
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioDoVendedorDetalhadissimo" & modelo_do_relatorio & ".rdlc"
        DataScope = New Microsoft.Reporting.WinForms.ReportDataSource("DsVendaDoCaixaDetalhadissimo" & modelo_do_relatorio, lista_para_o_relatorio)

        'instituindo a visualização do relatório
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)

        ReportViewer1.LocalReport.DataSources.Add(DataScope)
        DataScope.Value = lista_para_o_relatorio  'configurar o valor da consulta. o mais importante
        ReportViewer1.LocalReport.Refresh()
        ReportViewer1.RefreshReport()

    End Sub

    Private Sub INICIALIZAR_E_PREPARAR_AS_DATAS()

        ' The dates are set to today only when both footers read "VAZIO", in any letter case.
        If UCase(rodapeInicio.Text) = "VAZIO" And UCase(rodapeFim.Text) = "VAZIO" Then

            rodapeInicio.Text = Now.Date
            rodapeFim.Text = Now.Date

        Else
            'mostrar o periodo

            textoDataInicio.Value = CDate(rodapeInicio.Text)
            textodataFim.Value = CDate(rodapeFim.Text)

        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub FrtVendaDoCaixaHorizontal27_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The footer stays hidden unless the test-mode flag is true.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        INICIALIZAR_E_PREPARAR_AS_DATAS()
        CARREGAR_O_RELATORIO()
    End Sub

    Private Sub botaoVisualizar_Click(sender As Object, e As EventArgs) Handles botaoVisualizar.Click
        Me.CARREGAR_O_RELATORIO()
    End Sub

    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        Me.Close()
    End Sub


    Private Sub botaoImprimir_Click(sender As Object, e As EventArgs) Handles botaoImprimir.Click
        'pronto para evocar impressão
        ReportViewer1.PrintDialog()
    End Sub

    Private Sub textoDataInicio_ValueChanged(sender As Object, e As EventArgs) Handles textoDataInicio.ValueChanged
        ' Keeps the footer in step so the next Visualizar click uses the chosen start date.
        rodapeInicio.Text = textoDataInicio.Text
    End Sub

    Private Sub textodataFim_ValueChanged(sender As Object, e As EventArgs) Handles textodataFim.ValueChanged
        rodapeFim.Text = textodataFim.Text
    End Sub
End Class
