''' <summary>
''' Shows the stock entries for one chosen day as an embedded RDLC report, or an apology message
''' when there are none. The load event, the date picker, the reload button, the colour toggle and
''' both model selectors all run Carrega_Relatorio_Detalhado. That method fetches the list for the
''' date, user and colour flag, switches between the viewer and the message label, binds the list to
''' the report for the current model, then sets the window title. The model code kept in
''' rodapeModelo.Text is the shared state. While that code is empty or "VAZIO", a reload does
''' nothing.
''' </summary>
Public Class Frm02ProdutosEntradosNoStockDia

#Region "VISIBILIDADE_INTELIGENTE"
    ''' <summary>
    ''' The label is docked to fill, so when the viewer is hidden the message takes its place; any
    ''' count of zero or less shows the message.
    ''' </summary>
    Private Sub VISIBILIDADE_INTELIGENTE(ByVal TotalRegistos50 As Integer)
        Dim USERNAME As String = EU2.USER_NAME

        legendaInformacao.Dock = DockStyle.Fill

        Dim Mensagem As String = "---"

        If TotalRegistos50 > 0 Then

            ReportViewer1.Visible = True


            legendaInformacao.Visible = False
            legendaInformacao.Text = Mensagem

        Else

            ReportViewer1.Visible = False

            legendaInformacao.Visible = True
            Mensagem = "Lamentamos, " & EU2.APELIDO_HONORIFICO & vbNewLine & vbNewLine &
                vbNewLine & vbNewLine &
                vbNewLine & vbNewLine &
                "Não foram encontrados registos neste período."
            legendaInformacao.Text = Mensagem
        End If


    End Sub
#End Region

#Region "Carrega_Relatorio_Detalhado"
    Private Sub Carrega_Relatorio_Detalhado()
        Dim MODELO_IDENTIFICADO As String = rodapeModelo.Text
        ' When the model check fails, the viewer keeps its previous report and the window title is
        ' left unchanged.
        If UCase(MODELO_IDENTIFICADO) <> "VAZIO" And MODELO_IDENTIFICADO <> "" Then

            Dim Colorir As Boolean = selectorColoridade.Checked
            Dim NomeRelatorio As String = ""
            Dim NomeDataset As String = ""
            Dim Periodo As String = ""
            Dim DataInicio As Date = textoDataInicio.Value
            Dim username As String = rodapeusername.Text

            Dim EXERCICIO_ABERTO As New ProdutosEntradosHojeRELATORIO
            Dim LISTA_PRODUTOS1 As New List(Of ProdutosEntradosHojeRELATORIO)
            LISTA_PRODUTOS1 = EXERCICIO_ABERTO.LISTAR_PRODUTOS1(DataInicio, username, Colorir)


            ' The report is still bound below when the list is empty; it is only hidden.
            VISIBILIDADE_INTELIGENTE(LISTA_PRODUTOS1.Count)

            ' Model "01" gives resource "PelvoBex.EntradaEmStockDiario01.rdlc" and dataset
            ' "DsProdutosEntradosHoje01"; the dataset name must match the one declared in that
            ' report.
            NomeRelatorio = "EntradaEmStockDiario" & MODELO_IDENTIFICADO & ".rdlc"
            NomeDataset = "DsProdutosEntradosHoje" & MODELO_IDENTIFICADO

            ' Each reload adds a new data source, so clearing first stops sources with the same
            ' dataset name from piling up.
            ReportViewer1.LocalReport.DataSources.Clear()
            ReportViewer1.LocalReport.EnableExternalImages = True

            ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex." & NomeRelatorio
            Dim lrdata1 As New Microsoft.Reporting.WinForms.ReportDataSource(NomeDataset, LISTA_PRODUTOS1)
            ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            ReportViewer1.LocalReport.DataSources.Add(lrdata1)
            lrdata1.Value = LISTA_PRODUTOS1
            ReportViewer1.LocalReport.Refresh()
            ReportViewer1.RefreshReport()

            ' The title is set only after binding, so a model code other than "01" or "02" shows
            ' its warning box after the report load has been attempted.
            CARREGAR_DEFINIÇOES(MODELO_IDENTIFICADO)
        End If

    End Sub
#End Region

#Region "DEFINIÇOES"
    ''' <summary>
    ''' Models "01" and "02" give the same title with the user's full name; any other code keeps the
    ''' default title and shows a warning.
    ''' </summary>
    Private Sub CARREGAR_DEFINIÇOES(Modelo50 As String)
        Dim USERNAME As String = EU2.NOME_COMPLETO
        Dim ModeloM As String = UCase(Modelo50)
        Dim Titulo50 As String = "Ango Gestão/Histórico de Entrada em Stock"

        If ModeloM = "01" Then
            Titulo50 = "ANGOGESTÃO/Histórico de Entrada em Stock [Utilizador: " & USERNAME & "]"

        ElseIf ModeloM = "02" Then
            Titulo50 = "ANGOGESTÃO/Histórico de Entrada em Stock [Utilizador: " & USERNAME & "]"

        Else
            MessageBox.Show("Modelo não identificado!")
        End If
        Me.Text = Titulo50
    End Sub
#End Region

#Region "REPORT VIEWER1"
    Private Sub Frm02ProdutosEntradosNoStockDia_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' If this changes the picker's value, ValueChanged triggers a reload, so the form may load
        ' the report twice on opening.
        textoDataInicio.Value = Now.Date
        ' The footer holding the model code and username is shown only when this flag is true.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        Carrega_Relatorio_Detalhado()
    End Sub
#End Region

#Region "BOTÕES"
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ReportViewer1.PrintDialog()
    End Sub

    Private Sub textoDataInicio_ValueChanged(sender As Object, e As EventArgs) Handles textoDataInicio.ValueChanged
        Carrega_Relatorio_Detalhado()
    End Sub
#End Region

#Region "BOTÕES DE CTRL"
    Private Sub botaoRecarregar_Click(sender As Object, e As EventArgs) Handles botaoRecarregar.Click
        Carrega_Relatorio_Detalhado()
    End Sub
#End Region

#Region "BOTÕES DE RESULTADO"
    Private Sub selectorColoridade_CheckedChanged(sender As Object, e As EventArgs) Handles selectorColoridade.CheckedChanged
        ' Disabling the box stops it from being toggled again while the report reloads.
        selectorColoridade.Enabled = False

        Carrega_Relatorio_Detalhado()

        selectorColoridade.Enabled = True
    End Sub

    ''' <summary>
    ''' CheckedChanged also fires on unchecking, so this sets "01" and reloads even when the
    ''' selector is being deselected.
    ''' </summary>
    Private Sub selectorModelo1_CheckedChanged(sender As Object, e As EventArgs) Handles selectorModelo1.CheckedChanged
        rodapeModelo.Text = "01"
        Carrega_Relatorio_Detalhado()
    End Sub

    Private Sub selectorModelo2_CheckedChanged(sender As Object, e As EventArgs) Handles selectorModelo2.CheckedChanged
        rodapeModelo.Text = "02"
        Carrega_Relatorio_Detalhado()
    End Sub
#End Region
End Class
