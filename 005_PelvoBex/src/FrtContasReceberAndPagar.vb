' Displays one of two RDLC debt reports in a ReportViewer: amounts owed by clients, or amounts
' owed to suppliers. The report is chosen by the text of the rodapeNomeRelatorio footer label.
' Every filter control funnels into CARREGAR_DADOS_COM_FILTRO, which resolves a username and calls
' LISTAR_OS_DADOS. That method dispatches to one loader. Each loader fetches a list, calls
' VISIBILIDADE_INTELIGENTE with its count, then binds the list to the embedded report and
' refreshes the viewer.
Imports Microsoft.Reporting.WinForms

Public Class FrtContasReceberAndPagar
    Public Sub CAREGAR_CONTAS_A_RECEBER_CORE1(ByVal Username50 As String)
        Dim ListaClientesCOrmucao As New List(Of ClientesKilapieirosRELATORIO01)
        ' The receivables list is filtered by the show-completed-and-cancelled checkbox, the
        ' resolved username and the selectorUsuarios checkbox; the payables loader takes no
        ' filters at all.
        ListaClientesCOrmucao = ClientesKilapieirosRELATORIO01.LISTAR_TODOS_KILAPI_DADOS(selectorMostrarConcluidoseAnulados.Checked, Username50, selectorUsuarios.Checked)
        ReportViewer1.LocalReport.DataSources.Clear()
        VISIBILIDADE_INTELIGENTE(ListaClientesCOrmucao.Count)
        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.relatorioDosClientesDevedores01.rdlc"
        ' The first argument must equal the dataset name declared inside the RDLC, or the report
        ' cannot find its rows.
        Dim source As New ReportDataSource("DataSetLIstaKilapieirosRel01", ListaClientesCOrmucao)
        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(source)
        source.Value = ListaClientesCOrmucao
        ReportViewer1.RefreshReport()
    End Sub

    Public Sub CAREGAR_CONTAS_A_PAGAR_COPA1()
        Dim ListaNosssosFornecedores As New List(Of NossosKilapisRELATORIO01)
        ListaNosssosFornecedores = NossosKilapisRELATORIO01.LISTAR_TODOS_KILAPI_DADOS()
        ReportViewer1.LocalReport.DataSources.Clear()
        VISIBILIDADE_INTELIGENTE(ListaNosssosFornecedores.Count)
        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.relatorioDeFornecedoresDevidos01.rdlc"
        Dim source As New ReportDataSource("DataSetListaDosNossosFornecedoresDevidos", ListaNosssosFornecedores)
        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(source)
        source.Value = ListaNosssosFornecedores
        ReportViewer1.RefreshReport()
    End Sub

    Private Sub LISTAR_USUARIOS()
        Dim ListaUsers As New List(Of String)
        ListaUsers = Torvalor.UniversalForms.Utilizador.LISTAR_TODOS_NOMES(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        comboUsuarios.Items.Add("Todos")
        For Each user As String In ListaUsers
            comboUsuarios.Items.Add(user)
        Next
    End Sub

    Private Sub LISTAR_OS_DADOS(ByVal Username50 As String)
        ' Any label text other than "COPA" or "CORE" loads nothing and leaves the window title
        ' unchanged.
        If rodapeNomeRelatorio.Text = "COPA" Then
            CAREGAR_CONTAS_A_PAGAR_COPA1()
            Me.Text = "ANGOGESTÃO/Relatório de contas à pagar"
            Exit Sub
        End If

        If rodapeNomeRelatorio.Text = "CORE" Then
            CAREGAR_CONTAS_A_RECEBER_CORE1(Username50)
            Me.Text = "ANGOGESTÃO/Relatório de contas à receber"
            Exit Sub
        End If

    End Sub

    Private Sub CARREGAR_DADOS_COM_FILTRO()
        Dim Username50 As String = "Todos"
        If comboUsuarios.Text <> String.Empty And UCase(comboUsuarios.Text) <> "TODOS" Then
            'Ir ver qual é o username do utilizador a filtrar
            Dim FullnameMarcado As String = comboUsuarios.Text
            'Vou por o contrário, procurar pelo username
            Username50 = Torvalor.UniversalForms.Utilizador.BUSCAR_USERNAME_NOME_POR_COMPLETO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, FullnameMarcado)
        End If
        LISTAR_OS_DADOS(Username50)
    End Sub

    ''' <summary>
    ''' With a count of zero, the viewer is hidden and the docked label shows two sentences
    ''' separated by four line breaks. With a positive count, for example 3, the viewer is shown and
    ''' the label is hidden and reset to "---".
    ''' </summary>
    Private Sub VISIBILIDADE_INTELIGENTE(ByVal TotalRegistos50 As Integer)
        Me.legendaInformacao.Dock = DockStyle.Fill

        Dim T5 As String = "---"


        If TotalRegistos50 > 0 Then
            Me.ReportViewer1.Visible = True
            Me.legendaInformacao.Visible = False
            Me.legendaInformacao.Text = T5

            Exit Sub
        End If

        Me.ReportViewer1.Visible = False
        Me.legendaInformacao.Visible = True

        Dim T1 As String = "Não existem dados para apresentar!"
        Dim T2 As String = "Não foram encontrados registos neste período."

        T5 = T1 + vbNewLine + vbNewLine + vbNewLine + vbNewLine + T2
        Me.legendaInformacao.Text = T5
    End Sub

    Private Sub INICIALIZAR_E_PREPARAR_AS_DATAS()
        Me.ReportViewer1.Dock = DockStyle.Fill

        ' Now.Date is converted implicitly to text, so the footer shows the date in the current
        ' culture's format.
        Me.rodapeInicio.Text = Now.Date
        Me.rodapeFim.Text = Now.Date
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs)
        Me.Close()
    End Sub

    Private Sub FrtContasReceberAndPagar_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        INICIALIZAR_E_PREPARAR_AS_DATAS()

        CARREGAR_DADOS_COM_FILTRO()

        Me.rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.rodapeUsername.Text = "Todos"

        ' The combo is filled only after the first load, and the report is then loaded again
        ' explicitly for all users.
        LISTAR_USUARIOS()
        LISTAR_OS_DADOS("Todos")
    End Sub

    Private Sub botaoVisualizar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles botaoVisualizar.Click
        CARREGAR_DADOS_COM_FILTRO()
    End Sub

    Private Sub botaoCancelar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles botaoCancelar.Click
        Me.Close()
    End Sub

    Private Sub botaoImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoImprimir.Click
        ReportViewer1.PrintDialog()
    End Sub

    Private Sub textoDataInicio_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles textoDataInicio.ValueChanged
        ' The picker's text is only copied to the footer label before reloading; neither loader is
        ' passed the dates.
        rodapeInicio.Text = textoDataInicio.Text
        CARREGAR_DADOS_COM_FILTRO()
    End Sub

    Private Sub textodataFim_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles textodataFim.ValueChanged
        rodapeFim.Text = textodataFim.Text
        CARREGAR_DADOS_COM_FILTRO()
    End Sub

    Private Sub selecorMundoColorido_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles selecorMundoColorido.CheckedChanged
        Try
            CARREGAR_DADOS_COM_FILTRO()
        Catch ex As Exception
            ' The error is shown only once the window handle exists, so an exception raised before
            ' the form is realised is swallowed silently.
            If Me.IsHandleCreated Then MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub selectorUsuarios_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles selectorUsuarios.CheckedChanged
        CARREGAR_DADOS_COM_FILTRO()
    End Sub

    Private Sub selectorMostrarConcluidoseAnulados_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles selectorMostrarConcluidoseAnulados.CheckedChanged
        CARREGAR_DADOS_COM_FILTRO()
    End Sub

    Private Sub comboUsuarios_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles comboUsuarios.SelectedIndexChanged
        CARREGAR_DADOS_COM_FILTRO()
    End Sub
End Class
