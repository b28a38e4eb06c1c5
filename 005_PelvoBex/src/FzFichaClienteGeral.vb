''' <summary>
''' Loads one of four client reports into a report viewer, chosen by the report type typed in the
''' footer field rodapeTipoRelatorio. All inputs come from the footer text fields: dates, entity
''' name and code, model suffix and a colour flag. Each loader fetches a typed list, lets
''' VISIBILIDADE_INTELIGENTE swap between the viewer and a message label by row count, then binds
''' the list to an embedded RDLC whose resource and dataset names share the model suffix. The ficha
''' report always uses model "01"; the other three take the suffix from rodapeModelo. The window
''' title is set only after the chosen loader has run.
''' </summary>
Public Class FzFichaClienteGeral


    ''' <summary>
    ''' Any positive count shows the viewer and hides the label; zero or a negative count hides the
    ''' viewer and shows the fill-docked label with the apology and a no-records message, separated
    ''' by six line breaks.
    ''' </summary>
    Private Sub VISIBILIDADE_INTELIGENTE(ByVal TotalRegistos50 As Integer)


        Dim UTILIZADOR As String = EU2.USER_NAME
        legendaInformacao.Dock = DockStyle.Fill

        Dim ComplemetoDerLegenda = "---"

        If TotalRegistos50 > 0 Then
            ReportViewer1.Visible = True
            legendaInformacao.Visible = False
            legendaInformacao.Text = ComplemetoDerLegenda
        Else
            ReportViewer1.Visible = False
            legendaInformacao.Visible = True
            legendaInformacao.Text = "Lamentamos, " & EU2.APELIDO_HONORIFICO _
            & vbNewLine & vbNewLine & vbNewLine & vbNewLine & vbNewLine & vbNewLine _
            & "Não foram encontrados registos neste período."
        End If

    End Sub

    Private Sub CARREGAR_RELATORIO_FICHA_DO_CLIENTE()
        ' Assigning text to a Date converts it with the current culture, so a footer value that
        ' cannot be read as a date throws before any query runs.
        Dim DATA_INICIO As Date = rodapeDataInicio.Text
        Dim DATA_FINAL As Date = rodapeDataFim.Text
        Dim NOME_ENTIDADE = rodapeEntidade.Text
        Dim CODIGO_CLIENTE = rodapeCodigoEntidade.Text
        Dim modelo = "01"
        ' The ficha lister is built with the connection string and the entity name, and it filters
        ' only by client code; the date range read above takes no part in the query.
        Dim LISTADOR As New ClienteFichasRELATORIO(dalbenia.String_de_Conexao, NOME_ENTIDADE)
        Dim TODOS_DADOS As New List(Of ClienteFichasRELATORIO)
        TODOS_DADOS = LISTADOR.LISTAR_PRODUTOS(CODIGO_CLIENTE)
        ' Visibility is decided before binding, so an empty list is still bound, just behind the
        ' hidden viewer.
        VISIBILIDADE_INTELIGENTE(TODOS_DADOS.Count)
        Dim TODOS_DADOS_Data_SET As Microsoft.Reporting.WinForms.ReportDataSource
        ' Clearing first matters because LocalReport keeps every added data source, and a source
        ' left over from an earlier load would stay attached.
        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioFichaDeCliente" & modelo & ".rdlc"
        ' The name must match the dataset name inside the .rdlc. With model "01" this is
        ' "DsFichaCliente01" for "PelvoBex.RelatorioFichaDeCliente01.rdlc".
        TODOS_DADOS_Data_SET = New Microsoft.Reporting.WinForms.ReportDataSource("DsFichaCliente" & modelo, TODOS_DADOS)
        ' Print layout shows the report paginated as it would print, not as continuous screen
        ' output.
        Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(TODOS_DADOS_Data_SET)
        TODOS_DADOS_Data_SET.Value = TODOS_DADOS
        ' Both refreshes are needed to make the viewer process and render again with the newly
        ' bound list.
        ReportViewer1.LocalReport.Refresh()
        ReportViewer1.RefreshReport()
    End Sub

    Private Sub CARREGAR_RELATORIO_EXTRATO_DO_CLIENTE()
        Dim DATA_INICIO As Date = rodapeDataInicio.Text
        Dim DATA_FINAL As Date = rodapeDataFim.Text
        ' The flag text must convert to Boolean, for example "True" or "False", or the conversion
        ' throws.
        Dim MundoColorido As Boolean = rodapeMundoColorido.Text
        Dim NOME_ENTIDADE = rodapeEntidade.Text
        Dim CODIGO_CLIENTE = rodapeCodigoEntidade.Text
        Dim modelo = rodapeModelo.Text

        Dim LISTADOR As New ClienteExtratoRELATORIO
        Dim TODOS_DADOS As New List(Of ClienteExtratoRELATORIO)


        ' The extrato is the only report whose query receives both the date range and the colour
        ' flag.
        TODOS_DADOS = LISTADOR.LISTAR_PRODUTOS(CODIGO_CLIENTE, DATA_INICIO, DATA_FINAL, MundoColorido)
        VISIBILIDADE_INTELIGENTE(TODOS_DADOS.Count)
        Dim TODOS_DADOS_Data_SET As Microsoft.Reporting.WinForms.ReportDataSource
        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.EnableExternalImages = True
        ' The model text is appended as is, so a model "02" needs an embedded
        ' "PelvoBex.ExtratoCliente02.rdlc" with dataset "DsExtratoCliente02".
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.ExtratoCliente" & modelo & ".rdlc"
        TODOS_DADOS_Data_SET = New Microsoft.Reporting.WinForms.ReportDataSource("DsExtratoCliente" & modelo, TODOS_DADOS)
        Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(TODOS_DADOS_Data_SET)
        TODOS_DADOS_Data_SET.Value = TODOS_DADOS
        ReportViewer1.LocalReport.Refresh()
        ReportViewer1.RefreshReport()
    End Sub

    Private Sub CARREGAR_RELATORIO_DIVIDA_DO_CLIENTE()
        Dim DATA_INICIO As Date = rodapeDataInicio.Text
        Dim DATA_FINAL As Date = rodapeDataFim.Text
        Dim NOME_ENTIDADE = rodapeEntidade.Text
        Dim CODIGO_CLIENTE = rodapeCodigoEntidade.Text
        Dim modelo = rodapeModelo.Text
        ' The dívida lister is built without a connection string and, like the ficha, is filtered
        ' only by client code.
        Dim LISTADOR As New ClienteDividaRELATORIO
        Dim TODOS_DADOS As New List(Of ClienteDividaRELATORIO)
        TODOS_DADOS = LISTADOR.LISTAR_PRODUTOS(CODIGO_CLIENTE)
        VISIBILIDADE_INTELIGENTE(TODOS_DADOS.Count)
        Dim TODOS_DADOS_Data_SET As Microsoft.Reporting.WinForms.ReportDataSource
        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.ClienteDividaIndividual" & modelo & ".rdlc"
        TODOS_DADOS_Data_SET = New Microsoft.Reporting.WinForms.ReportDataSource("DsClienteDividaIndividual" & modelo, TODOS_DADOS)
        Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(TODOS_DADOS_Data_SET)
        TODOS_DADOS_Data_SET.Value = TODOS_DADOS
        ReportViewer1.LocalReport.Refresh()
        ReportViewer1.RefreshReport()
    End Sub

    Private Sub CARREGAR_RELATORIO_RELACIONAMENTO_DO_CLIENTE()
        Dim DATA_INICIO As Date = rodapeDataInicio.Text
        Dim DATA_FINAL As Date = rodapeDataFim.Text
        Dim NOME_ENTIDADE = rodapeEntidade.Text
        Dim CODIGO_CLIENTE = rodapeCodigoEntidade.Text
        Dim modelo = rodapeModelo.Text
        ' A fixed "Cliente" is passed where the ficha passes the footer entity name.
        Dim LISTADOR As New ClienteRelacionamentoRELATORIO(dalbenia.String_de_Conexao, "Cliente")
        Dim TODOS_DADOS As New List(Of ClienteRelacionamentoRELATORIO)
        ' The relacionamento query is filtered by client code and by the footer date range.
        TODOS_DADOS = LISTADOR.LISTAR_PRODUTOS(CODIGO_CLIENTE, DATA_INICIO, DATA_FINAL)
        VISIBILIDADE_INTELIGENTE(TODOS_DADOS.Count)
        Dim TODOS_DADOS_Data_SET As Microsoft.Reporting.WinForms.ReportDataSource
        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioRelacionamentoCliente" & modelo & ".rdlc"
        TODOS_DADOS_Data_SET = New Microsoft.Reporting.WinForms.ReportDataSource("DsRelacionamentoCliente" & modelo, TODOS_DADOS)
        Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(TODOS_DADOS_Data_SET)
        TODOS_DADOS_Data_SET.Value = TODOS_DADOS
        ReportViewer1.LocalReport.Refresh()
        ReportViewer1.RefreshReport()
    End Sub

    Private Sub CARREGAR_RELATORIO()
        Dim NOME_LECTIVO = "JALNEVAN/Conta corrente"

        ' Upper-casing makes the match case-insensitive, so "extrato" selects the EXTRATO branch;
        ' surrounding spaces are not trimmed, so " extrato" goes to Case Else.
        Dim TIPO_RELATORIO = UCase(rodapeTipoRelatorio.Text)
        Select Case TIPO_RELATORIO
            Case "FICHA"
                CARREGAR_RELATORIO_FICHA_DO_CLIENTE()
                NOME_LECTIVO = "JALNEVAN/Ficha do Cliete"
            Case "EXTRATO"
                CARREGAR_RELATORIO_EXTRATO_DO_CLIENTE()
                NOME_LECTIVO = "JALNEVAN/Extrato do Cliete"
            Case "DIVIDA"
                CARREGAR_RELATORIO_DIVIDA_DO_CLIENTE()
                NOME_LECTIVO = "JALNEVAN/Dívida do Cliete"
            Case "RELACIONAMENTO"
                CARREGAR_RELATORIO_RELACIONAMENTO_DO_CLIENTE()
                NOME_LECTIVO = "JALNEVAN/Relacionamento com o Cliente"
            ' No loader runs here, so the viewer keeps its designer state, and the title keeps the
            ' default set at the top.
            Case Else
                Dim mensagem As String = "Não seleccionou um tipo de documento correcto [" & TIPO_RELATORIO & "]"
                MsgBox(mensagem, MsgBoxStyle.Exclamation)
        End Select

        ' Set after the Select so the title matches the branch taken, or the default when the type
        ' was not recognised.
        Me.Text = NOME_LECTIVO
    End Sub

    Private Sub FzFichaClienteGeral_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only the footer's visibility depends on this flag; the report is loaded either way, so
        ' the footer fields must already hold valid values before the form's Load event fires.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        CARREGAR_RELATORIO()
    End Sub

    Private Sub contentorEsquerda_Paint(sender As Object, e As PaintEventArgs) Handles contentorEsquerda.Paint

    End Sub
End Class
