Imports Microsoft.Reporting.WinForms 'Obrigatorio para formularios de relatorios

''' <summary>
''' Ranks customers for the period and row limit held in the footer labels; the footer text is the
''' only input, so it must be set before the form loads.
''' </summary>
Public Class F02RelatRankingVendaClientes

    'Esta função é chamada cada vez que há a necessidade de controlar o que as pessoas vêm ou não vêm nas informações do relatório,
    'normalmente vai ser chamada quando não existirem registos para mostrar no relatório vazio.
    Private Sub VISIBILIDADE_INTELIGENTE(ByVal TotalRegistos50 As Integer)
        'E para dar clima quando não há nada para mostrar.
        Dim UTILIZADOR_ACTUAL As String 'Esta variavel contera o NOME do utilizador.
        UTILIZADOR_ACTUAL = EU2.USER_NAME
        ' Filling the panel lets the notice take over the space the hidden viewer leaves.
        legendaInformacao.Dock = DockStyle.Fill
        Dim MENSAGEM_A_SER_COMUNICADA As String
        MENSAGEM_A_SER_COMUNICADA = "---"

        ' Any count of zero or less takes the "no records" branch.
        If TotalRegistos50 > 0 Then
            ReportViewer1.Visible = True
            legendaInformacao.Visible = False
            legendaInformacao.Text = MENSAGEM_A_SER_COMUNICADA
        Else
            ReportViewer1.Visible = False
            legendaInformacao.Visible = True
            MENSAGEM_A_SER_COMUNICADA = "Lamentamos, " & EU2.APELIDO_HONORIFICO & "" & vbCrLf & "" & vbCrLf & "" & vbCrLf & "" & vbCrLf & "" & vbCrLf & "" & vbCrLf & "Não foram encontrados registos neste período."
            legendaInformacao.Text = MENSAGEM_A_SER_COMUNICADA
        End If
    End Sub

    'Esta função serve para preencher a grelha quando o que se deseja é apresentar a lista de clientes que mais compram
    Sub OS_QUE_MUITO_COMPRAM()

        'Criar o report data source
        Dim source As Microsoft.Reporting.WinForms.ReportDataSource

        'Criar um objecto no formato do relatório a desenhar.
        Dim DataInicio As Date = rodapeData1.Text
        ' The footer labels start as "Vazio", which cannot convert to a Date or an Integer, so the
        ' caller must replace the date and total texts first. Dates are parsed with the current
        ' culture.
        Dim DataFim As Date = rodapeData2.Text
        Dim Limite As Integer = rodapeTotal.Text
        Dim Acima As Integer = 0
        Dim TipoOrdenacao As String = rodapeOrdenacao.Text

        'Criar objecto-lista que irá receber os resultados 
        Dim ListaTopClientes As New List(Of TopCompradoresRELATORIO)
        Dim NovoTopClientes As New TopCompradoresRELATORIO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        ' The dataset name given to ReportDataSource must match the dataset name inside
        ' RelatorioRankingVendaPorCliente01.rdlc, or the report will not render.
        ListaTopClientes = NovoTopClientes.CLIENTES_QUE_MAIS_COMPRAM(DataInicio, DataFim, Acima <> 0, Limite, TipoOrdenacao)
        ' An empty list hides the viewer and shows the notice, but the empty report is still bound
        ' below.
        VISIBILIDADE_INTELIGENTE(ListaTopClientes.Count)

        'Limpar a fonte de dados do objecto de visualização.
        Me.ReportViewer1.LocalReport.DataSources.Clear()

        'Preparar o objecto que ira receber as imagens 
        Me.ReportViewer1.LocalReport.EnableExternalImages = True

        'Indicar qual o nosso relatório embebido.
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioRankingVendaPorCliente01.rdlc"

        'Adicionar a origem de dados ao objecto de relatórios
        source = New ReportDataSource("DataSetRelatRankingporCli01", ListaTopClientes)

        'Escolher o modo de visualização
        Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)

        'Vincular o Objeto de Dados ao Objecto de Window
        Me.ReportViewer1.LocalReport.DataSources.Add(source)
        source.Value = ListaTopClientes

        'Refrescar o objecto de relatórios
        Me.ReportViewer1.LocalReport.Refresh()

        'Apresentar o relatório.
        Me.ReportViewer1.RefreshReport()
    End Sub

    'Esta função serve para preencher a grelha quando o que se deseja é apresentar a lista de clientes que mais vezes compram
    Sub OS_QUE_MAIS_VEZES_COMPRAM()

        'Criar o report data source
        Dim source As Microsoft.Reporting.WinForms.ReportDataSource

        'Criar um objecto no formato do relatório a desenhar.
        Dim DataInicio As Date = rodapeData1.Text
        Dim DataFim As Date = rodapeData2.Text
        Dim Limite As Integer = rodapeTotal.Text
        Dim Acima As Integer = 0
        Dim TipoOrdenacao As String = rodapeOrdenacao.Text

        'Criar objecto-lista que irá receber os resultados 
        Dim ListaTopClientes As New List(Of TopCompradoresRELATORIO)
        Dim NovoTopClientes As New TopCompradoresRELATORIO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        ' Same steps as the spending ranking, but with report 02 and dataset name
        ' DataSetRelatRankingporCli02, which must match each other.
        ListaTopClientes = NovoTopClientes.CLIENTES_QUE_MUITAS_VEZES_COMPRAM(DataInicio, DataFim, Acima <> 0, Limite, TipoOrdenacao)
        VISIBILIDADE_INTELIGENTE(ListaTopClientes.Count)

        'Limpar a fonte de dados do objecto de visualização.
        Me.ReportViewer1.LocalReport.DataSources.Clear()

        'Preparar o objecto que ira receber as imagens 
        Me.ReportViewer1.LocalReport.EnableExternalImages = True

        'Indicar qual o nosso relatório embebido.
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioRankingVendaPorCliente02.rdlc"

        'Adicionar a origem de dados ao objecto de relatórios
        source = New ReportDataSource("DataSetRelatRankingporCli02", ListaTopClientes)

        'Escolher o modo de visualização
        Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)

        'Vincular o Objeto de Dados ao Objecto de Window
        Me.ReportViewer1.LocalReport.DataSources.Add(source)
        source.Value = ListaTopClientes

        'Refrescar o objecto de relatórios
        Me.ReportViewer1.LocalReport.Refresh()

        'Apresentar o relatório.
        Me.ReportViewer1.RefreshReport()
    End Sub

    'Esta função serve para preencher a grelha com informações de vendas efectuadas entre as datas do rodapé, para os seguintes casos:
    '1. Quando o que se deseja é apresentar a lista de clientes que mais compram
    '2. Quando o que se deseja é apresentar a lista de clientes que mais vezes compram

    Private Sub LISTAR_VENDAS_POR_CLIENTES()

        ' UCase makes the match case-insensitive, so "quantidade" also works. Any other text,
        ' including the "Vazio" default, only shows the message and leaves the viewer as it was.
        Dim IDENTIFICADOR As String = UCase(rodapeTipo.Text) 'Pega de um controle já carregado.

        Select Case IDENTIFICADOR
            Case "QUANTIDADE"
                OS_QUE_MAIS_VEZES_COMPRAM()
            Case "QUALIDADE"
                OS_QUE_MUITO_COMPRAM()
            Case Else
                MessageBox.Show("Nenhum tipo seleccionado!")
        End Select
    End Sub

    ''' <summary>
    ''' The report is built once when the form opens, with no button press needed.
    ''' </summary>
    Private Sub F02RelatRankingVendaClientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Fazer com que o rodapé seja visivel
        Rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        LISTAR_VENDAS_POR_CLIENTES() 'Esta é a função que faz toda a magia de obter registos e mostrar imagens.
    End Sub

    Private Sub botaoCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoCancelar.Click
        Me.Close() 'Fechar o formulario
    End Sub

    Private Sub botaoVisualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoVisualizar.Click
        ' The footer is read again on each reload, so changes to the footer labels take effect
        ' here.
        LISTAR_VENDAS_POR_CLIENTES() 'Esta é a função que faz toda a magia de obter registos e mostrar imagens.
    End Sub

    Private Sub botaoImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoImprimir.Click
        Me.ReportViewer1.PrintDialog()
    End Sub
End Class
