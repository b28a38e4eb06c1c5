' Shows an inventory report in a ReportViewer for one of three models. The combo box handler turns
' the chosen text into a model number, writes it to the footer and calls CARREGAR_RELATORIO. That
' method gets a list from ProdutosInventarioRELATORIO.LISTAR_PRODUTOS and shows either the viewer
' or a message label, depending on the list count. It then binds the list to an embedded .rdlc
' report whose resource name and dataset name are both built from the model number.
Imports Microsoft.Reporting.WinForms
Public Class FrtInventario

    Private Sub VISIBILIDADE_INTELIGENTE(TotalRegistos50 As Integer)

        Dim USURIO_ACTIVO As String = EU2.USER_NAME
        legendaInformacao.Dock = DockStyle.Fill

        Dim TEXT_DE_EXPLICAÇÃO As String = "---"

        ' Any rows show the report. Zero rows hide the viewer and show the label instead, which is
        ' docked to fill the form and holds an apology addressed with EU2.APELIDO_HONORIFICO plus
        ' the no-records message.
        If TotalRegistos50 > 0 Then

            ReportViewer1.Visible = True
            legendaInformacao.Visible = False

            legendaInformacao.Text = TEXT_DE_EXPLICAÇÃO

        Else
            ReportViewer1.Visible = False
            legendaInformacao.Visible = True

            Dim MENSAGENS As String = "Lamentamos, " + EU2.APELIDO_HONORIFICO

            Dim LEGENDA As String = "Não foram encontrados registos neste período."
            TEXT_DE_EXPLICAÇÃO = MENSAGENS + ControlChars.NewLine + ControlChars.NewLine + ControlChars.NewLine + ControlChars.NewLine + ControlChars.NewLine + ControlChars.NewLine + LEGENDA
            legendaInformacao.Text = TEXT_DE_EXPLICAÇÃO
        End If

    End Sub
    Public Sub CARREGAR_RELATORIO(Modelo50 As Integer)
        'sim ir ao repport visualizar

        Dim OBJECTO_RELATORIO As New ProdutosInventarioRELATORIO
        Dim FONTES_DE_DADOS_DO_REPORT_LOCAL As ReportDataSource
        Dim LISTA_RELATORIO As New List(Of ProdutosInventarioRELATORIO)


        ' The filter passed is "MODELO " followed by the number, so model 3 asks for "MODELO 3".
        LISTA_RELATORIO = OBJECTO_RELATORIO.LISTAR_PRODUTOS("MODELO " & Modelo50)

        'VERIFICE SE INVISIVEL NO WINDOWS FORMS
        VISIBILIDADE_INTELIGENTE(LISTA_RELATORIO.Count)


        'CRIAR DOS APELIDOS DO DATA SET DINAMICAMENTE
        Dim NOME_DO_RELATORIO_PARA_CARREGAR_FISICAMENTE As String = "PelvoBex.relatorioInventarioProdutosM" & Modelo50 & ".rdlc"
        ' Both names come from the model number and must match a report resource and the dataset
        ' name inside it. For model 2: "PelvoBex.relatorioInventarioProdutosM2.rdlc" and
        ' "DataSetInventarioProd02".
        Dim NOME_DO_DATA_SET_LOCAL As String = "DataSetInventarioProd0" & Modelo50

        ' Clearing first stops a data source from the previously shown model from staying bound
        ' when the report resource is switched.
        ReportViewer1.LocalReport.DataSources.Clear()

        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.ReportEmbeddedResource = NOME_DO_RELATORIO_PARA_CARREGAR_FISICAMENTE
        'CRIAR A FORTE DE DADOS DINAMICAMENTE POR MEIO DO ApElIDO DA TABELA NO REPORT


        FONTES_DE_DADOS_DO_REPORT_LOCAL = New ReportDataSource(NOME_DO_DATA_SET_LOCAL, LISTA_RELATORIO)
        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)

        ReportViewer1.LocalReport.DataSources.Add(FONTES_DE_DADOS_DO_REPORT_LOCAL)
        FONTES_DE_DADOS_DO_REPORT_LOCAL.Value = LISTA_RELATORIO

        ReportViewer1.LocalReport.Refresh()
        ReportViewer1.RefreshReport()


    End Sub
    Private Sub FrtInventario_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        'SE SIGE ESTIVER EM TESTE PODE VER A BARRA DO ROADAPE
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste


        ' Model 1 is rendered before the index is set. If setting index 0 actually changes the
        ' selection, SelectedIndexChanged fires and loads the report again from the combo text.
        CARREGAR_RELATORIO(1)
        combomModeloInventario.SelectedIndex = 0

    End Sub


    Private Sub combomModeloInventario_SelectedIndexChanged(sender As Object, e As EventArgs) Handles combomModeloInventario.SelectedIndexChanged

        Dim MODELO_SELECIONADO As Integer = 1

        ' UCase makes the match case-insensitive, so "receitas" gives model 2. Any text that
        ' matches no case falls back to model 1.
        Select Case UCase(combomModeloInventario.Text)
            Case "PESPESAS"
                MODELO_SELECIONADO = 1
            Case "RECEITAS"
                MODELO_SELECIONADO = 2
            Case "DESPESAS E RECEITAS"
                MODELO_SELECIONADO = 3
            Case Else
                MODELO_SELECIONADO = 1
        End Select


        'ARQUIVE O MODELO SELECIONADO NO RODAPE.
        rodapeNumeroDoModelo.Text = MODELO_SELECIONADO
        CARREGAR_RELATORIO(MODELO_SELECIONADO)

    End Sub

    Private Sub botaoImprimir_Click(sender As Object, e As EventArgs) Handles botaoImprimir.Click
        ReportViewer1.PrintDialog()
    End Sub

    Private Sub botaoVisualizar_Click(sender As Object, e As EventArgs) Handles botaoVisualizar.Click
        ' The view button reruns the combo handler, so it reloads whichever model the combo text
        ' currently names.
        combomModeloInventario_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        Me.Close()
    End Sub

End Class
