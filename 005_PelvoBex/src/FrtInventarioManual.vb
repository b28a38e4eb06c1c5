''' <summary>
''' Shows inventory reports in a ReportViewer, either the product lines of one inventory or a map of
''' the inventories carried out, chosen from the text in rodapeCodigoInventario. CARREGAR_TUDO makes
''' that choice and sets the window title, and it runs on load, on the view button and when the
''' hide-unchanged checkbox changes. Each loader fetches a list and passes its count to
''' VISIBILIDADE_INTELIGENTE, which swaps the viewer for a message label when the list is empty. The
''' loader then binds the list to an embedded rdlc report and refreshes it.
''' </summary>
Public Class FrtInventarioManual
#Region "Relatórios de Diversos"

    ''' <summary>
    ''' A count of zero hides the viewer and shows the label, filled to the form, with the apology
    ''' text. Any positive count shows the viewer and hides the label.
    ''' </summary>
    Private Sub VISIBILIDADE_INTELIGENTE(ByVal TotalRegistos50 As Integer)
        Dim user As String = USER_NAME
        Dim MSG As String
        legendaInformacao.Dock = DockStyle.Fill
        MSG = "---"
        If TotalRegistos50 > 0 Then
            ReportViewer1.Visible = True
            legendaInformacao.Visible = False
            legendaInformacao.Text = MSG
        Else
            ReportViewer1.Visible = False
            legendaInformacao.Visible = True
            MSG = "Lamentamos, " & APELIDO_HONORIFICO & vbNewLine & vbNewLine & vbNewLine & vbNewLine & vbNewLine & vbNewLine & "Não foram encontrados registos neste período."
            legendaInformacao.Text = MSG
        End If
    End Sub


    'Carrega o mapa interno do inventário
    Sub CARREGAR_LISTA_DE_PRODUTOS_DE_UM_INVENTARIO()
        ' The footer text is converted implicitly to Integer, so non-numeric text throws here. The
        ' number picks the report and dataset, e.g. 2 gives ProdutoInventarioManual02 and
        ' DsInventarioManual02.
        Dim linha As Integer = rodapeModelo.Text
        Dim eliminar As Boolean = selectorEsconderNaoAlterados.Checked

        Dim File_Name As String = "ProdutoInventarioManual0" & linha
        Dim Data_Set_Name As String = "DsInventarioManual0" & linha

        Dim RR As New InventarioManualRELATORIO(dalbenia.String_de_Conexao)
        Dim DT As New List(Of InventarioManualRELATORIO)

        ' The checkbox state goes to the query, so toggling it changes the rows returned.
        DT = RR.LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO1(rodapeCodigoInventario.Text, linha, eliminar)

        Call VISIBILIDADE_INTELIGENTE(DT.Count)
        ' Clearing first stops data sources from piling up when the report is reloaded.
        ReportViewer1.LocalReport.DataSources.Clear()

        ReportViewer1.LocalReport.EnableExternalImages = True

        ' The resource name must match the project namespace plus the rdlc file name, or the
        ' report fails to load.
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex." & File_Name & ".rdlc"
        ' This name must match the dataset name defined inside the rdlc.
        Dim rptDataSource As New Microsoft.Reporting.WinForms.ReportDataSource(Data_Set_Name, DT)
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(rptDataSource)
        rptDataSource.Value = DT
        Me.ReportViewer1.LocalReport.Refresh()
        Me.ReportViewer1.RefreshReport()
    End Sub


    'Carrega o mapa resumos de inventários realizados quando não for indicado o código de uma invantário
    Sub CARREGAR_LISTA_DE_INVENTARIOS()
        Dim RR As New InventarioManualMapaRELATORIO(dalbenia.String_de_Conexao)
        Dim DT As New List(Of InventarioManualMapaRELATORIO)
        DT = RR.LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO1(rodapeCodigoInventario.Text)
        Call VISIBILIDADE_INTELIGENTE(DT.Count)
        ReportViewer1.LocalReport.DataSources.Clear()

        ReportViewer1.LocalReport.EnableExternalImages = True

        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.ProdutoInventarioManualLista01.rdlc"
        Dim rptDataSource As New Microsoft.Reporting.WinForms.ReportDataSource("DsInventarioManualMapa01", DT)

        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(rptDataSource)
        rptDataSource.Value = DT
        Me.ReportViewer1.LocalReport.Refresh()
        Me.ReportViewer1.RefreshReport()
    End Sub

    'Decide o mapa a carregar
    Private Sub CARREGAR_TUDO()
        Dim temp As String = UCase(rodapeCodigoInventario.Text)
        Dim novoTitulo As String = ""
        ' The comparison is case-insensitive through UCase. Any text other than these four
        ' keywords, including an empty box, is treated as an inventory code.
        If temp <> "TUDO" And temp <> "NOVO" And temp <> "TODOS" And temp <> "MAPA" Then
            selectorEsconderNaoAlterados.Visible = True
            novoTitulo = "ANGO GESTÃO/Resumo do inventário nº " & rodapeCodigoInventario.Text
            CARREGAR_LISTA_DE_PRODUTOS_DE_UM_INVENTARIO()
        Else
            selectorEsconderNaoAlterados.Visible = False
            CARREGAR_LISTA_DE_INVENTARIOS()
            novoTitulo = "ANGO GESTÃO/Mapa de Inventários realizados"
        End If
        Me.Text = novoTitulo
    End Sub

    Private Sub FrtInventarioManual_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The footer holding the code and model fields is shown only when the test flag is set.
        RODAPE.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Call CARREGAR_TUDO()
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub selectorEsconderNaoAlterados_CheckedChanged(sender As Object, e As EventArgs) Handles selectorEsconderNaoAlterados.CheckedChanged
        ' The reload happens only for numeric text, because the product path converts this text to
        ' Integer.
        If IsNumeric(rodapeModelo.Text) Then
            Call CARREGAR_TUDO()
        End If
    End Sub

    Private Sub BunifuThinButton21_Click(sender As Object, e As EventArgs) Handles BunifuThinButton21.Click
        Me.Close()
    End Sub

    Private Sub botaoVisualizar_Click(sender As Object, e As EventArgs) Handles botaoVisualizar.Click
        Call CARREGAR_TUDO()
    End Sub

    Private Sub botaoImprimir_Click(sender As Object, e As EventArgs) Handles botaoImprimir.Click
        ' Opens the print dialog for the report currently rendered in the viewer.
        Me.ReportViewer1.PrintDialog()
    End Sub
#End Region
End Class
