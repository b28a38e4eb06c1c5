' Builds a sold-products report for a date range, using the report model named in rodapeModelo.
' The reload button and every filter change (both date pickers and both checkboxes) call
' Carrega_Relatorio_Detalhado. That method fetches rows through LISTAR_PRODUTOS1, chooses between
' the viewer and a no-records label, binds the rows, and then sets the window title from the
' model. The load handler limits the pickers to the range from the install date to today before
' the first load.
Imports Microsoft.Reporting.WinForms

Public Class Frm02ProdutosVendidosVertical

    ''' <summary>
    ''' Any positive count shows the report and hides the label. Zero or a negative count hides the
    ''' report and fills the label with an apology that uses EU2.APELIDO_HONORIFICO.
    ''' </summary>
    Private Sub VISIBILIDADE_INTELIGENTE(ByVal TotalRegistos50 As Integer)
        Dim username As String
        username = EU2.USER_NAME
        legendaInformacao.Dock = DockStyle.Fill
        Dim texto As String = "---"
        Select Case TotalRegistos50
            Case Is > 0
                ReportViewer1.Visible = True
                legendaInformacao.Visible = False
                legendaInformacao.Text = texto
            Case Else
                ReportViewer1.Visible = False
                legendaInformacao.Visible = True
                texto = "Lamentamos, " +
                 EU2.APELIDO_HONORIFICO + vbCrLf + vbCrLf + vbCrLf + vbCrLf +
                 vbCrLf + vbCrLf + "Não foram encontrados registos neste período."
                legendaInformacao.Text = texto
        End Select
    End Sub

    Private Sub Carrega_Relatorio_Detalhado()
        Dim NOMEDOMODELO As String = rodapeModelo.Text

        ' An empty model name, or "vazio" in any letter case, skips the whole load, so the viewer,
        ' label and title keep what they showed before.
        If UCase(NOMEDOMODELO) = "VAZIO" Or NOMEDOMODELO = "" Then
            'faz nada
        Else

            Dim ORIENTACAO_COLORIDA As Boolean = selectorColoridade.Checked
            Dim OCULTAR_NÃO_VENDIDOS As Boolean = selectorOcultarNaoVendidos.Checked

            Dim SectorDeBusca1 As String = ""
            Dim SectorDeBusca2 As String = ""

            Dim DataInicio1 As Date = textoDataInicio.Value
            Dim DataFim1 As Date = textoDataFim.Value
            Dim username As String = rodapeusername.Text

            Dim L As New ProdutosVendidosRELATORIO
            Dim Lista_itens As Generic.List(Of ProdutosVendidosRELATORIO) = New Generic.List(Of ProdutosVendidosRELATORIO)

            ' The date range, footer user name and both checkbox states go straight to the query,
            ' and this form does no filtering of its own.
            Lista_itens = L.LISTAR_PRODUTOS1(DataInicio1, DataFim1, username, ORIENTACAO_COLORIDA, OCULTAR_NÃO_VENDIDOS)

            ' Visibility is set before binding, so an empty period still binds an empty list to
            ' the hidden viewer.
            VISIBILIDADE_INTELIGENTE(Lista_itens.Count)


            ' The model name picks both the embedded report and its dataset name. For example,
            ' "M01" gives "PelvoBex.MapaDeProdutosVendidosM01.rdlc" and
            ' "DsProdutosVendidosListaM01". The dataset name must match the one declared inside
            ' that rdlc.
            Dim rdlc As String = "MapaDeProdutosVendidos" & NOMEDOMODELO & ".rdlc"
            Dim dataset001 As String = "DsProdutosVendidosLista" & NOMEDOMODELO

            ' Clearing first keeps a single bound dataset across the repeated reloads.
            ReportViewer1.LocalReport.DataSources.Clear()
            ReportViewer1.LocalReport.EnableExternalImages = True
            ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex." & rdlc
            Dim rds As New ReportDataSource(dataset001, Lista_itens)
            ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
            ReportViewer1.LocalReport.DataSources.Add(rds)
            rds.Value = Lista_itens
            ReportViewer1.LocalReport.Refresh()
            ReportViewer1.RefreshReport()

            ' The title is set only after the report has been rebuilt.
            Call CARREGAR_DEFINIÇOES(NOMEDOMODELO)

        End If
    End Sub

    ''' <summary>
    ''' Upper-cases the model code and maps it to a title carrying the user's full name. For
    ''' example, "m03" becomes "M03" and gives the profit-per-product title. An unknown code shows a
    ''' message box and keeps the generic title, which has no user name.
    ''' </summary>
    Private Sub CARREGAR_DEFINIÇOES(ByVal Modelo50 As String)

        Dim Username As String = EU2.NOME_COMPLETO
        Dim Titulo As String
        Dim Modelo As String = UCase(Modelo50)


        Titulo = "Ango Gestão/Listagem de Produtos vendidos"

        If Modelo = "M01" Then
            Titulo = "ANGOGESTÃO/Listagem de Produtos Vendidos [Utilizador: " & Username & "]"
        ElseIf Modelo = "M02" Then
            Titulo = "ANGOGESTÃO/Controlo de Receitas dos Produtos [Utilizador: " & Username & "]"
        ElseIf Modelo = "M03" Then
            Titulo = "ANGOGESTÃO/Cálculo de Lucro por Produto [Utilizador: " & Username & "]"
        ElseIf Modelo = "M04" Then
            Titulo = "ANGOGESTÃO/Cálculo de Lucro por Produto Detalhado [Utilizador: " & Username & "]"
        ElseIf Modelo = "M05" Then
            Titulo = "ANGOGESTÃO/Listagem de Produtos Vendidos + Stock [Utilizador: " & Username & "]"
        Else
            MessageBox.Show("Modelo não identificado!")
        End If

        Me.Text = Titulo
    End Sub

    Private Sub Frm02ProdutosVendidosVertical_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The pickers start on today, so the first report covers a single day.
        Dim InicioDaLicenca As Date = Torvalor.LicencaControladorACC.BUSCAR_DATA_DE_INSTALACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        textoDataInicio.MinDate = InicioDaLicenca
        textoDataFim.MinDate = InicioDaLicenca
        textoDataInicio.MaxDate = Now.Date
        textoDataFim.MaxDate = Now.Date

        textoDataInicio.Value = Now.Date
        textoDataFim.Value = Now.Date

        ' The footer holds the fields read as model and user name, and their text is still read
        ' when the footer is hidden.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Call Carrega_Relatorio_Detalhado()


    End Sub

    Private Sub selectorColoridade_CheckedChanged(sender As Object, e As EventArgs) Handles selectorColoridade.CheckedChanged
        ' Disabling the checkbox blocks further clicks until the reload finishes.
        selectorColoridade.Enabled = False
        Call Carrega_Relatorio_Detalhado()
        selectorColoridade.Enabled = True
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ReportViewer1.PrintDialog()
    End Sub

    Private Sub selectorOcultarNaoVendidos_CheckedChanged(sender As Object, e As EventArgs) Handles selectorOcultarNaoVendidos.CheckedChanged
        selectorOcultarNaoVendidos.Enabled = False
        Call Carrega_Relatorio_Detalhado()
        selectorOcultarNaoVendidos.Enabled = True
    End Sub

    ''' <summary>
    ''' Each date change reloads at once, so moving both ends of the range rebuilds the report
    ''' twice.
    ''' </summary>
    Private Sub textoDataInicio_ValueChanged(sender As Object, e As EventArgs) Handles textoDataInicio.ValueChanged
        Call Carrega_Relatorio_Detalhado()
    End Sub

    Private Sub textoDataFim_ValueChanged(sender As Object, e As EventArgs) Handles textoDataFim.ValueChanged
        Call Carrega_Relatorio_Detalhado()
    End Sub

    Private Sub botaoRecarregar_Click(sender As Object, e As EventArgs) Handles botaoRecarregar.Click
        Call Carrega_Relatorio_Detalhado()
    End Sub
End Class
