Imports Microsoft.Reporting.WinForms

Public Class FrtVendaAdminCashHoje
#Region "DOCUMENTAÇÂO"
    '*****PASSO 1 -> Criar uma Class chamada 'RelatorioVendasMODELO1'
    '*****PASSO 2 -> Criar procedimento chamado 'RELATORIO', AINDA NA mesma class de cima
    'instanciar uma class chamada CriarNovaPasta
    '*****PASSO 3 -> Chamar a class de cima no FORM   
#End Region

#Region "VISIBILIDADE INTELIGENTE DO RELATÓRIO"


    Private Sub VISIBILIDADE_INTELIGENTE(ByVal TotalRegistos50 As Integer)
        ' Fill puts the notice over the whole report area, not at its fixed designer place.
        legendaInformacao.Dock = DockStyle.Fill
        Dim legenda As String = "---"
        If TotalRegistos50 > 0 Then
            'Apresentar RELATORIO
            ReportViewer1.Visible = True
            'apreentar legenda
            legendaInformacao.Visible = False
            legendaInformacao.Text = legenda
        Else
            ' The report is still bound and refreshed below with no rows; only the viewer is
            ' hidden.
            ReportViewer1.Visible = False
            'apreentar legenda
            legendaInformacao.Visible = True
            legenda = "Não existem dados para apresentar!" & vbCrLf & vbCrLf & vbCrLf & vbCrLf & "Não foram encontrados registos neste período."
            legendaInformacao.Text = legenda
        End If
    End Sub
#End Region

#Region "LOGICA DE CARREGAR RELATORIO"
    ''' <summary>
    ''' Reads its inputs from the footer labels, so the caller must fill rodapeData, rodapeUsername
    ''' and rodapeTipo before the form loads or this is called again.
    ''' </summary>
    Public Sub CARREGAR_RELATORIO()
        ' Implicit conversion from the label text using the current culture; the designer default
        ' "Vazio" cannot be converted and throws.
        Dim dataPesquisa As Date = rodapeData.Text
        Dim username As String = rodapeUsername.Text
        Dim TIPO As String = rodapeTipo.Text
        Dim Acesso_a_informacao As New DinheiroDeHojeDetalhadoRELATORIO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim listaProjects As List(Of DinheiroDeHojeDetalhadoRELATORIO) = New List(Of DinheiroDeHojeDetalhadoRELATORIO)
        listaProjects = Acesso_a_informacao.LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_DIA1(dataPesquisa, username)
        '*******************************************************************************************************************************************
        VISIBILIDADE_INTELIGENTE(listaProjects.Count) 'VISIBILIDADE INTELIGENTE
        '*******************************************************************************************************************************************
        ReportViewer1.LocalReport.DataSources.Clear() 'Clear the datasource
        ReportViewer1.LocalReport.EnableExternalImages = True
        'Depois de cada alteração
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioDinheiroDeHojeDetalhado" & TIPO & ".rdlc"
        ' TIPO picks both names, so the dataset in the rdlc must match. TIPO "A" gives
        ' PelvoBex.RelatorioDinheiroDeHojeDetalhadoA.rdlc with data source
        ' DsDinheiroDeHojeDetalhadoA.
        Dim rprtDs As ReportDataSource = New ReportDataSource("DsDinheiroDeHojeDetalhado" & TIPO, listaProjects) 'Instantiation
        'nota : o dataset tambem se chama assim
        'NOTA: depois de instanciar o nome do nome , eu tenho que poder trablur neste nome  {no rdlc}
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout) 'Set the display mode
        ReportViewer1.LocalReport.DataSources.Add(rprtDs) 'Add / assign the datasource
        rprtDs.Value = listaProjects 'Set the value to the data
        ReportViewer1.LocalReport.Refresh() 'Refresh the rdlc report
        ReportViewer1.RefreshReport() 'Refresh the reportViewer
    End Sub

    Private Sub INICIALIZAR_E_PREPARAR_AS_DATAS()
        'DEFINIÇÂO DO DESENHO ESCOLHIDO
        ReportViewer1.Dock = DockStyle.Fill
    End Sub
#End Region

    Private Sub FrtVendaAdminCashHoje_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The footer is only shown in test mode, but its labels always carry the report inputs.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        INICIALIZAR_E_PREPARAR_AS_DATAS()
        'PASSO3: e  preciso entrar na class
        CARREGAR_RELATORIO()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub botaoImprimir_Click(sender As Object, e As EventArgs) Handles botaoImprimir.Click
        ReportViewer1.PrintDialog()
    End Sub

    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        Me.Close()
    End Sub

    Private Sub botaoVisualizar_Click(sender As Object, e As EventArgs) Handles botaoVisualizar.Click
        CARREGAR_RELATORIO()
    End Sub
End Class
