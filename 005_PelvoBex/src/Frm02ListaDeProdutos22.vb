' Shows a product price list in a ReportViewer, where the user can switch between four report
' layouts and pick a criterion and an order in two combo boxes. Every path goes through
' Carrega_Relatorio. It reads the combo box texts and picks one loader by the selector states.
' That loader fetches the rows, toggles the empty-result message and binds the rows to an embedded
' report. Load first settles which selectors are visible and then loads once; after that, each
' selector or combo box change rebuilds the report from scratch.
Imports TORVALOR
Public Class Frm02ListaDeProdutos22

#Region "Variáveis"

    'Nenhuma

#End Region

#Region "Internos deste formulário"

    'Muda a visibilidade, PS: O Formulário já está maximizado
    Private Sub VISIBILIDADE_INTELIGENTE(TotalRegistos50 As Integer)
        Dim infoLoja As String
        Dim NomeDaLoja As String = EU2.USER_NAME
        ' The label is docked to fill the form so that, while the viewer is hidden, the message
        ' takes its place.
        legendaInformacao.Dock = DockStyle.Fill
        infoLoja = "---" ' Nenhum
        ' A positive count shows the viewer; zero hides it and shows an apology built from
        ' EU2.APELIDO_HONORIFICO, with six line breaks pushing the sentence down inside the filled
        ' label.
        If TotalRegistos50 > 0 Then
            ReportViewer1.Visible = True
            legendaInformacao.Visible = False
            legendaInformacao.Text = infoLoja
        Else
            ReportViewer1.Visible = False
            legendaInformacao.Visible = True
            infoLoja = "Lamentamos, " & EU2.APELIDO_HONORIFICO & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & vbCrLf & "Não foram encontrados registos neste período."
            legendaInformacao.Text = infoLoja
        End If
    End Sub

    'Carrega os dados no relatório Detalhado
    Private Sub Carrega_Relatorio_Detalhado(Citerio50 As String, Ordem50 As String)
        ' The mode string is handed to LISTAR_PRODUTOS. Each loader sends its own string ("Modelo
        ' 1", "Modelo 2", "Modelo 3", "Modelo ML") and pairs it with its own embedded .rdlc file.
        Dim METODO_LISTAGEM As String = "Modelo 1"
        Dim Imprimindo As New ProdutosListaRELATORIO
        Dim TableToPrintOUT As New List(Of ProdutosListaRELATORIO)
        TableToPrintOUT = Imprimindo.LISTAR_PRODUTOS(Citerio50, Ordem50, METODO_LISTAGEM)
        ' Visibility is set before binding, so an empty list is still bound and rendered, just
        ' behind the hidden viewer.
        VISIBILIDADE_INTELIGENTE(TableToPrintOUT.Count)
        ' All four loaders share the one viewer, so clearing first stops the previous layout's
        ' data source from staying alongside the new one.
        ReportViewer1.LocalReport.DataSources.Clear()
        With ReportViewer1
            .LocalReport.EnableExternalImages = True
            .LocalReport.ReportEmbeddedResource = "PelvoBex.relatorioProdutosTabelaDePrecos01.rdlc"
            ' The first argument must equal the dataset name declared inside the .rdlc, otherwise
            ' the report cannot find its data; each layout uses a different name.
            Dim DATASET88 As New Microsoft.Reporting.WinForms.ReportDataSource("DataSet1", TableToPrintOUT)
            ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            ReportViewer1.LocalReport.DataSources.Add(DATASET88)
            DATASET88.Value = TableToPrintOUT
            ' LocalReport.Refresh reprocesses the data, and RefreshReport makes the viewer render
            ' again in print layout.
            ReportViewer1.LocalReport.Refresh()
            ReportViewer1.RefreshReport()
        End With
    End Sub

    'Carrega modelo2 - RVC - Visão do relatório do cliente
    Private Sub IR_PARA_RELATORIO_VISAO_CLIENTE(Citerio50 As String, Ordem50 As String)
        ' Used as the fallback whenever none of the other three selectors is checked.
        Dim METODO_LISTAGEM As String = "Modelo 2"
        Dim Imprimindo As New ProdutosListaRELATORIO
        Dim TableToPrintOUT As New List(Of ProdutosListaRELATORIO)
        TableToPrintOUT = Imprimindo.LISTAR_PRODUTOS(Citerio50, Ordem50, METODO_LISTAGEM)
        VISIBILIDADE_INTELIGENTE(TableToPrintOUT.Count)
        ReportViewer1.LocalReport.DataSources.Clear()
        With ReportViewer1
            .LocalReport.EnableExternalImages = True
            .LocalReport.ReportEmbeddedResource = "PelvoBex.relatorioProdutosTabelaDePrecos02.rdlc"
            Dim DATASET88 As New Microsoft.Reporting.WinForms.ReportDataSource("DataSetTabelaDePrecos01", TableToPrintOUT)
            ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            ReportViewer1.LocalReport.DataSources.Add(DATASET88)
            DATASET88.Value = TableToPrintOUT
            ReportViewer1.LocalReport.Refresh()
            ReportViewer1.RefreshReport()
        End With
    End Sub

    'Carrega o modelo 3 - Mais detalhes
    Private Sub Carrega_Relatorio_3(Citerio50 As String, Ordem50 As String)
        Dim METODO_LISTAGEM As String = "Modelo 3"
        Dim Imprimindo As New ProdutosListaRELATORIO
        Dim TableToPrintOUT As New List(Of ProdutosListaRELATORIO)
        TableToPrintOUT = Imprimindo.LISTAR_PRODUTOS(Citerio50, Ordem50, METODO_LISTAGEM)
        VISIBILIDADE_INTELIGENTE(TableToPrintOUT.Count)
        ReportViewer1.LocalReport.DataSources.Clear()
        With ReportViewer1
            .LocalReport.EnableExternalImages = True
            .LocalReport.ReportEmbeddedResource = "PelvoBex.relatorioProdutosTabelaDePrecos03.rdlc"
            Dim DATASET88 As New Microsoft.Reporting.WinForms.ReportDataSource("DataSetTabelaDePrecos02", TableToPrintOUT)
            ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            ReportViewer1.LocalReport.DataSources.Add(DATASET88)
            DATASET88.Value = TableToPrintOUT
            ReportViewer1.LocalReport.Refresh()
            ReportViewer1.RefreshReport()
        End With
    End Sub

    'Carrega relatório COM O CONTROLO DO MARGEM DE LUCRO / MODELO 4
    Private Sub Carrega_Relatorio_ML(Citerio50 As String, Ordem50 As String)
        Dim METODO_LISTAGEM As String = "Modelo ML"
        ' Unlike the other three loaders, this one uses the ProdutosListaRELATORIOml row type, so
        ' its report receives a different set of fields.
        Dim Imprimindo As New ProdutosListaRELATORIOml
        Dim TableToPrintOUT As New List(Of ProdutosListaRELATORIOml)
        TableToPrintOUT = Imprimindo.LISTAR_PRODUTOS(Citerio50, Ordem50, METODO_LISTAGEM)
        VISIBILIDADE_INTELIGENTE(TableToPrintOUT.Count)
        ReportViewer1.LocalReport.DataSources.Clear()
        With ReportViewer1
            .LocalReport.EnableExternalImages = True
            .LocalReport.ReportEmbeddedResource = "PelvoBex.relatorioProdutosTabelaDePrecos04.rdlc"
            Dim DATASET88 As New Microsoft.Reporting.WinForms.ReportDataSource("DataSetTabelaDePrecos04", TableToPrintOUT)
            ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            ReportViewer1.LocalReport.DataSources.Add(DATASET88)
            DATASET88.Value = TableToPrintOUT
            ReportViewer1.LocalReport.Refresh()
            ReportViewer1.RefreshReport()
        End With
    End Sub

    'Carrega o relatório... 
    Private Sub Carrega_Relatorio()
        ' The visible texts of the combo boxes, not their indexes, are passed on as criterion and
        ' order, so an empty text is passed through unchanged.
        Dim Citerio50 As String = ComboBox1.Text
        Dim Ordem50 As String = ComboBox2.Text
        ' The checks run in a fixed order: internal, then more detail, then margin, with the
        ' external layout as the fallback. If several selectors were checked at once, the earliest
        ' one in this chain wins.
        If selectorModeloInterno.Checked = True Then
            Carrega_Relatorio_Detalhado(Citerio50, Ordem50)
        Else
            If selectorMaisDetalhes.Checked = True Then
                Carrega_Relatorio_3(Citerio50, Ordem50)
            Else
                If selectorMargemLucro.Checked = True Then
                    Carrega_Relatorio_ML(Citerio50, Ordem50)
                Else
                    IR_PARA_RELATORIO_VISAO_CLIENTE(Citerio50, Ordem50)
                End If
            End If
        End If
    End Sub

    'Visibilidade dos componentes
    Private Sub DEFINIR_VISIBILIDADE()
        ' CBool needs footer text it can convert, such as "True", "False" or a number; any other
        ' text raises InvalidCastException during Load.
        Dim AvancadoTrue As Boolean = CBool(rodapeHabilitarAvancado.Text)

        selectorModeloExterno.Visible = AvancadoTrue
        selectorModeloInterno.Visible = AvancadoTrue
        selectorMaisDetalhes.Visible = AvancadoTrue
        selectorMargemLucro.Visible = AvancadoTrue

        ' With the selectors hidden, the external one is forced on so the user gets the client
        ' layout. If this changes its state, its CheckedChanged handler loads the report once
        ' before Load loads it again.
        If AvancadoTrue = False Then
            selectorModeloExterno.Checked = True
        End If
    End Sub

    'Formulário está pronto...
    Private Sub Frm02ListaDeProdutos22_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'Visibilidade do rodapé
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        'Visibilidade dos componentes
        DEFINIR_VISIBILIDADE()

        ' The initial load runs only after the selectors are settled, so the right layout is
        ' chosen.
        Carrega_Relatorio()
    End Sub


#End Region

    Private Sub botaoImprimir_Click(sender As System.Object, e As System.EventArgs) Handles botaoImprimir.Click
        ' Opens the printer dialog for the report currently rendered in the viewer.
        ReportViewer1.PrintDialog()
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when a selector is checked and when it is unchecked, so moving
    ''' from one selector to another can run Carrega_Relatorio twice.
    ''' </summary>
    Private Sub selectorModeloExterno_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles selectorModeloExterno.CheckedChanged
        Carrega_Relatorio()
    End Sub

    Private Sub selectorModeloInterno_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles selectorModeloInterno.CheckedChanged
        Carrega_Relatorio()
    End Sub

    Private Sub selectorMaisDetalhes_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles selectorMaisDetalhes.CheckedChanged
        Carrega_Relatorio()
    End Sub

    Private Sub selectorMargemLucro_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles selectorMargemLucro.CheckedChanged
        Carrega_Relatorio()
    End Sub

    ''' <summary>
    ''' Changing either combo box reloads the currently selected layout with the new criterion or
    ''' order.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Carrega_Relatorio()
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        Carrega_Relatorio()
    End Sub

    Private Sub botaoCancelar_Click(sender As System.Object, e As System.EventArgs) Handles botaoCancelar.Click
        ' Closes the form without printing.
        Me.Close()
    End Sub
End Class
