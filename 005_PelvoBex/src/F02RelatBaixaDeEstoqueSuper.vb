''' <summary>
''' A Windows form that shows a stock write-off report over a date range for one user code, or for
''' all of them. The footer text boxes are the shared state: the date pickers copy their values into
''' them, and CARREGAR_O_RELATORIO reads them back as report parameters. CARREGAR_O_RELATORIO
''' fetches a list from BaixaDeEstoqueSuperRELATORIO01 and binds it to the viewer using one of two
''' embedded report layouts. On load, the form limits the pickers to dates from the installation
''' date up to today, sets both footer dates to today and then loads the report.
''' </summary>
Public Class F02RelatBaixaDeEstoqueSuper

    Sub CARREGAR_O_RELATORIO()
        Try
            '-------------------------------------------------------------------------
            '-------------------------------------------------------------------------
            '----------- CONFIGURAR O RELATORIO ------------------------------------
            Dim CodigoDoUtilizador As String = Me.rodapeCodigoProduto.Text

            ' The dates are kept as text and only converted by CDate later, so they must parse in
            ' the current culture; picker text and Now.Date both do.
            Dim dataInicio_ As String = rodapeInicio.Text
            Dim dataFim_ As String = rodapeFim.Text
            '-------------------------------------------------------------------------
            'decidir que relatorio usar

            Dim relatorioEscolhido As String = "1"
            'caso seja a descricao 2 
            If UCase(CodigoDoUtilizador) = "TODOS" Then
                relatorioEscolhido = "2"
            End If

            'PASSAR OS PARAMETROS
            Dim rel As New BaixaDeEstoqueSuperRELATORIO01(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

            Dim lista As New List(Of BaixaDeEstoqueSuperRELATORIO01)
            ' The fetched list replaces the empty one created above; the state of selectorTudo is
            ' passed through as the last argument.
            lista = rel.LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO(CodigoDoUtilizador, CDate(dataInicio_), CDate(dataFim_), Me.selectorTudo.Checked)
            'OK

            '------------------------------------------------------------------------
            '---------------- AGORA POSS0 ATUALIZAR O RELATORIO -------------
            Me.ReportViewer1.LocalReport.DataSources.Clear()
            Me.ReportViewer1.LocalReport.EnableExternalImages = True

            ' The resource name is built from relatorioEscolhido and must match an embedded .rdlc
            ' in the PelvoBex namespace.
            Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioBaixaDeEstoqueSuper0" & relatorioEscolhido & ".rdlc"

            ' The data source name must match the dataset name declared inside the chosen layout,
            ' or the report gets no rows.
            Dim rds As New Microsoft.Reporting.WinForms.ReportDataSource("DsRelatorioBaixaDeEstoqueSuper0" & relatorioEscolhido, lista)

            'mudar a mode
            Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            ' Clearing the sources first leaves this as the only one bound when the layout
            ' switches between 01 and 02.
            Me.ReportViewer1.LocalReport.DataSources.Add(rds)
            rds.Value = lista ' FORTIFICACAO
            Me.ReportViewer1.LocalReport.Refresh()
            Me.ReportViewer1.RefreshReport()

        Catch ex As Exception
        End Try
    End Sub


    Private Sub INICIALIZAR_E_PREPARAR_AS_DATAS()
        '-------------------------------------------------------------------------
        '------------- PREPARAR AS DATAS -----------------------------------------
        Me.rodapeInicio.Text = Now.Date '114.1
        ' Today's date is converted to text, so the first report on load covers only the current
        ' day.
        Me.rodapeFim.Text = Now.Date '114.1

    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub F02RelatBaixaDeEstoqueSuper_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        '-------------------------------------------------------------------------
        '-------------- MAXIMIZAR AS DATAS --------------------------------
        Dim DATA_DE_INSTALACAO As Date = Torvalor.LicencaControladorACC.BUSCAR_DATA_DE_INSTALACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' Both pickers share the same range, from the installation date up to today.
        Me.textoDataInicio.MinDate = DATA_DE_INSTALACAO
        Me.textodataFim.MinDate = DATA_DE_INSTALACAO
        Me.textoDataInicio.MaxDate = Now.Date '114.1
        Me.textodataFim.MaxDate = Now.Date '114.1
        ' The footer is only shown when this flag is set, but its text boxes still carry the
        ' parameters either way.
        Me.rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        '----------------------- PREPARAR AS DATAS ---------------------------------
        INICIALIZAR_E_PREPARAR_AS_DATAS()

        '-------------------------------------------------------------------------
        '---------------- CARREGAR O RELATORIO -----------------------------------
        CARREGAR_O_RELATORIO()

    End Sub

    Private Sub botaoVisualizar_Click(sender As System.Object, e As System.EventArgs) Handles botaoVisualizar.Click
        '-------------------------------------------------------------------------
        '---------------- CARREGAR O RELATORIO -----------------------------------
        CARREGAR_O_RELATORIO()
    End Sub

    Private Sub botaoCancelar_Click(sender As System.Object, e As System.EventArgs) Handles botaoCancelar.Click
        '-------------------------------------------------------------------------
        '-------------------------------------------------------------------------
        '--------------------------------------------------------------------------
        Me.Close()
    End Sub

    ''' <summary>
    ''' This prints whatever the viewer last rendered, not the current picker values.
    ''' </summary>
    Private Sub botaoImprimir_Click(sender As System.Object, e As System.EventArgs) Handles botaoImprimir.Click
        '-------------------------------------------------------------------------
        '------------------- IMPRIMIR O RELATORIO --------------------------------
        Me.ReportViewer1.PrintDialog()
    End Sub

    ''' <summary>
    ''' Changing a date only updates the footer; the report is not rebuilt until Visualizar is
    ''' pressed.
    ''' </summary>
    Private Sub textoDataInicio_ValueChanged(sender As System.Object, e As System.EventArgs) Handles textoDataInicio.ValueChanged
        '--------------------------------------------------------------------------
        '------------------- AQUI ---------------------------------------
        Me.rodapeInicio.Text = Me.textoDataInicio.Text
    End Sub

    Private Sub textodataFim_ValueChanged(sender As System.Object, e As System.EventArgs) Handles textodataFim.ValueChanged
        '--------------------- AQUI ----------------------------
        Me.rodapeFim.Text = Me.textodataFim.Text
    End Sub

    ''' <summary>
    ''' Unlike the date pickers, toggling this rebuilds the report immediately with the current
    ''' footer values.
    ''' </summary>
    Private Sub selectorTudo_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles selectorTudo.CheckedChanged
        '-------------------------------------------------------------------------
        '----- AQUI ------------------------------------------
        CARREGAR_O_RELATORIO()
    End Sub
End Class
