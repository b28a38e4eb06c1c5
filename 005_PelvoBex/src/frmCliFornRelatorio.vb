''' <summary>
''' Fills the category and city filter combos on load, then builds the client/supplier record list
''' for the chosen filters and binds it to an embedded RDLC report in ReportViewer1. Loading the
''' form, changing either combo and pressing the view button all run CARREGAR_RELATORIO, which
''' rebuilds the report's data source from scratch each time. VISIBILIDADE_INTELIGENTE then shows
''' either the viewer or a message label, depending on how many records came back. The
''' rodapeEntidade text is passed to both the category lookups and the record listing, so it must be
''' set before the form loads.
''' </summary>
Public Class frmCliFornRelatorio
    ''' <summary>
    ''' With a count above zero the viewer is shown and the label is hidden and reset to "---". With
    ''' zero or a negative count the viewer is hidden and the label shows the apology, six blank
    ''' line breaks and the no-records sentence.
    ''' </summary>
    Private Sub VISIBILIDADE_INTELIGENTE(ByVal TotalRegistos50 As Integer)
        Dim EstadoDaEntidade As String = EU2.USER_NAME

        ' Docking is set on every call, so the label covers the whole area whenever it is made
        ' visible.
        legendaInformacao.Dock = DockStyle.Fill
        Dim Vazio As String = "---"

        If TotalRegistos50 > 0 Then
            Me.ReportViewer1.Visible = True
            legendaInformacao.Visible = False
            legendaInformacao.Text = Vazio
        Else
            Me.ReportViewer1.Visible = False
            legendaInformacao.Visible = True

            Dim Enviado_ou_recebido As String = "Lamentamos, " & EU2.APELIDO_HONORIFICO
            Dim ENVIOU_ES As String = "Não foram encontrados registos neste período."

            legendaInformacao.Text = Enviado_ou_recebido & vbNewLine & vbNewLine & vbNewLine & vbNewLine & vbNewLine & vbNewLine & ENVIOU_ES
        End If
    End Sub

    ''' <summary>
    ''' Items are cleared first, so repeated calls do not duplicate entries. "Todas" always sits at
    ''' index 0, followed by the names in the order the lookup returns them.
    ''' </summary>
    Private Sub ListaCategorias()
        Dim classe As New Lanrobex.ClienteCategoria(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Me.rodapeEntidade.Text)
        Dim Lista As New List(Of String)

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Lista = classe.LISTARNOMES_DE_CATEGORIAS()
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        Me.comboCategorias.Items.Clear()

        Me.comboCategorias.Items.Add("Todas")
        For Each produto As String In Lista
            Me.comboCategorias.Items.Add(produto)
        Next

    End Sub

    ''' <summary>
    ''' Same pattern as the category list, except that the city lookup takes only the connection
    ''' string.
    ''' </summary>
    Private Sub ListaCidades()
        Dim classe As New Torvalor.UniversalForms.Cidade(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim Lista As New List(Of String)

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Lista = classe.LISTAR_TODOS_NOMES()
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        Me.comboCidade.Items.Clear()

        Me.comboCidade.Items.Add("Todas")
        For Each produto As String In Lista
            Me.comboCidade.Items.Add(produto)
        Next

    End Sub

    Public Sub CARREGAR_RELATORIO()

        Dim Nome_Reportagem As String
        Dim Datasource_Relatorio As String

        Dim Codido_Categoria As String
        Dim Codido_Cidade As String

        Dim ListaDoRelatorio As List(Of CliForneListaRELATORIO)

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++=

        Codido_Categoria = "Todas"

        ' A case-insensitive match on "Todas", or empty text, keeps the literal "Todas". Any other
        ' text is turned into a category code through the same lookup class used to fill the
        ' combo.
        If UCase(comboCategorias.Text) = "TODAS" Or comboCategorias.Text = String.Empty Then
            '
        Else
            Dim classe As New Lanrobex.ClienteCategoria(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Me.rodapeEntidade.Text)

            Codido_Categoria = classe.BUSCAR_CODIGO_DE_UMA_CATEGORIA_DE_CLIENTES(comboCategorias.Text)
        End If

        Codido_Cidade = "Todas"
        ' The city is passed as its displayed text, with no code lookup. Empty text falls back to
        ' "Todas", and selecting the "Todas" entry also passes "Todas".
        If Not comboCidade.Text = String.Empty Then
            Codido_Cidade = comboCidade.Text
        End If

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++=

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++=

        ListaDoRelatorio = New List(Of CliForneListaRELATORIO)

        ListaDoRelatorio = CliForneListaRELATORIO.LISTAR_PRODUTOS(Me.rodapeEntidade.Text, Codido_Categoria, Codido_Cidade)
        ' Visibility is decided before binding, and the report is still bound when the list is
        ' empty.
        VISIBILIDADE_INTELIGENTE(ListaDoRelatorio.Count)

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Nome_Reportagem = "PelvoBex.relatorioCliFornListaM01.rdlc" ' <---------
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Datasource_Relatorio = "DataSetCliFornLista01" + "" '
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++


        Me.ReportViewer1.LocalReport.DataSources.Clear()

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        ' This resource name must match the RDLC's embedded path in the assembly, and the data
        ' source name below must match the dataset name inside that report, or no rows are shown.
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = Nome_Reportagem
        Dim reportDataSource1 = New Microsoft.Reporting.WinForms.ReportDataSource(Datasource_Relatorio, ListaDoRelatorio)

        Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)

        ' Sources were cleared above, so after each reload exactly one source carries this dataset
        ' name.
        Me.ReportViewer1.LocalReport.DataSources.Add(reportDataSource1)
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        reportDataSource1.Value = ListaDoRelatorio '' '<--------- Passar a lista aqui

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Me.ReportViewer1.LocalReport.Refresh()
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' Sem esta, o relatório não traz os registos das tabelas
        Me.ReportViewer1.RefreshReport()

    End Sub

    ''' <summary>
    ''' The combos are filled before the first report load, so their text is still empty and both
    ''' filters resolve to "Todas". The footer is shown only when the test flag is set.
    ''' </summary>
    Private Sub frmCliFornRelatorio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ListaCategorias()
        ListaCidades()
        Me.rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        '--------------------------------------
        CARREGAR_RELATORIO()
    End Sub

    ''' <summary>
    ''' Each selection change reloads the report at once; the view button reloads using whatever
    ''' text is currently typed.
    ''' </summary>
    Private Sub comboCategorias_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboCategorias.SelectedIndexChanged
        CARREGAR_RELATORIO()
    End Sub

    Private Sub comboCidade_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboCidade.SelectedIndexChanged
        CARREGAR_RELATORIO()
    End Sub

    Private Sub botaoVisualizar_Click(sender As Object, e As EventArgs) Handles botaoVisualizar.Click
        CARREGAR_RELATORIO()
    End Sub

    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        Me.Close()
    End Sub

    Private Sub botaoImprimir_Click(sender As Object, e As EventArgs) Handles botaoImprimir.Click
        ' Prints the report that is currently rendered, not a fresh query.
        Me.ReportViewer1.PrintDialog()
    End Sub
End Class
