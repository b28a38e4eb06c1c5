''' <summary>
''' Shows a ReportViewer with the current user's detailed sales for a date range, or a "no records"
''' message when the query returns nothing. The footer labels rodapeInicio, rodapeFim,
''' rodapeActividade and rodapeModelo hold the filter state shared by the handlers. On load, the
''' dates are prepared first and then the report is loaded. The date pickers copy their text into
''' the footer labels, and CARREGAR_O_RELATORIO reads those labels again on each load, so a reload
''' uses the latest values.
''' </summary>
Public Class FrtVendaDoCaixaHorizontal
    ''' <summary>
    ''' Only one of the viewer and the message label is visible at a time. The choice depends on how
    ''' many records the query returned.
    ''' </summary>
    Private Sub VISIBILIDADE_INTELIGENTE(ByVal TotalRegistos50 As Integer)

        Dim NomeDoUtilizador = EU2.USER_NAME
        legendaInformacao.Dock = DockStyle.Fill
        Dim txt As String = "---"


        ' A count of zero hides the viewer and shows a message instead. The message is the
        ' salutation, six line breaks, then the no-records sentence.
        If TotalRegistos50 > 0 Then
            ReportViewer1.Visible = True
            legendaInformacao.Visible = False
            legendaInformacao.Text = txt

        Else
            ReportViewer1.Visible = False
            legendaInformacao.Visible = True
            Dim Apelido As String = "Lamentamos, " + EU2.APELIDO_HONORIFICO
            Dim dado As String = "Não foram encontrados registos neste período."
            txt = Apelido + vbNewLine + vbNewLine + vbNewLine + vbNewLine + vbNewLine + vbNewLine + dado
            legendaInformacao.Text = txt


        End If

    End Sub

    Public Sub CARREGAR_O_RELATORIO()
        Dim ConectorDeBaseDeDados As VendaDoCaixaDetalhadoRELATORIO

        Dim FiltroPorActividade As String = rodapeActividade.Text
        Dim DataInicio As String = rodapeInicio.Text
        Dim DataFim As String = rodapeFim.Text
        Dim Vendedor = EU2.USER_NAME
        Dim ModeloRelatorio = rodapeModelo.Text


        ConectorDeBaseDeDados = New VendaDoCaixaDetalhadoRELATORIO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        '_____________________________INICIALIZAR============================

        'listar dados na layer de acesso aos dados 
        Dim MinhalistaRecibos As New List(Of VendaDoCaixaDetalhadoRELATORIO)
        ' The dates are passed as the footer label texts, not as picker values, so the query gets
        ' whatever format those labels hold.
        MinhalistaRecibos = ConectorDeBaseDeDados.LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO_NOVO(FiltroPorActividade, DataInicio, DataFim, Vendedor, True)
        '________________________================================================
        VISIBILIDADE_INTELIGENTE(MinhalistaRecibos.Count)
        ' Clearing first means each reload binds only the newly fetched list, not sources left
        ' over from earlier loads.
        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.EnableExternalImages = True 'define o suporte a imagens, caso contrario o pode abrir erro
        ' The model text picks both the embedded report and its data source name, which must match
        ' the dataset name inside that .rdlc; model "01" gives
        ' "PelvoBex.RelatorioDoVendedorDetalhado01.rdlc" and "DsVendaDoCaixaDetalhado01".
        Dim Nome_de_Relatorio As String = "RelatorioDoVendedorDetalhado" + ModeloRelatorio
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex." + Nome_de_Relatorio + ".rdlc"
        Dim rds As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource("DsVendaDoCaixaDetalhado" + ModeloRelatorio, MinhalistaRecibos)

        'DEFINIR O TAMANHO DO RELATORIO
        Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout) ''esta linha de codigo trata de listar o relatorio como desejamos, pois pode 
        'aparecer por exemplo so o cabecallho ate acertarmos com a linha acima

        ReportViewer1.LocalReport.DataSources.Add(rds)
        rds.Value = MinhalistaRecibos 'OBRIGATORIO ESTE PASSO TAMBEM 


        Me.ReportViewer1.LocalReport.Refresh() 'MUITO IMPORTANTE ANTES DE USAR 
        ' The report is rendered only after its embedded resource and data source are both set.
        Me.ReportViewer1.RefreshReport()


    End Sub

    Private Sub INICIALIZAR_E_PREPARAR_AS_DATAS()
        ' Both footers must read "VAZIO", in any letter case, to be replaced with today's date.
        If UCase(rodapeInicio.Text) = "VAZIO" And UCase(rodapeFim.Text) = "VAZIO" Then
            rodapeInicio.Text = Now.Date
            rodapeFim.Text = Now.Date

        Else
            ' When the assigned value differs from the current one, the ValueChanged handlers
            ' below run and write the picker's text back into the footer.
            textoDataInicio.Value = rodapeInicio.Text
            textodataFim.Value = rodapeFim.Text


        End If
    End Sub
    
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub FrtVendaDoCaixaHorizontal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The footer with the raw filter values is visible only while this flag is true.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        ' The dates must be prepared before loading, because the loader reads them from the footer
        ' labels.
        INICIALIZAR_E_PREPARAR_AS_DATAS()
        CARREGAR_O_RELATORIO()


    End Sub

   
    Private Sub botaoVisualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoVisualizar.Click
        CARREGAR_O_RELATORIO()
    End Sub

    Private Sub botaoCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoCancelar.Click
        Me.Close()
    End Sub
   
    Private Sub botaoImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoImprimir.Click
        ' Prints the report as currently rendered, with the last loaded filters.
        ReportViewer1.PrintDialog()

    End Sub

    Private Sub textoDataInicio_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoDataInicio.ValueChanged
        ' Keeps the footer in step with the picker so the next Visualizar click queries the chosen
        ' start date.
        rodapeInicio.Text = textoDataInicio.Text
    End Sub

    Private Sub textodataFim_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textodataFim.ValueChanged
        rodapeFim.Text = textodataFim.Text
    End Sub

 
End Class
