' Shows a sales profit report for a date range in the ReportViewer. The range is kept as text in
' the rodapeInicio and rodapeFim controls. Loading the form sets both to today and renders the
' report at once, and the date pickers copy their text into them. Visualizar reads them again and
' rebuilds the report, and Imprimir opens the viewer's print dialog for the report already
' rendered.
Imports Microsoft.Reporting.WinForms
Public Class F02RelatVendaLucro24

    Public Sub Carrega_Relatorio_Detalhado(ByVal Data_Inicio50 As Date, ByVal Data_Final50 As Date)

        Dim OBJ_NEW_REL As New LucroDeVendasRELATORIO01(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim List_Relat_Lucros_De_Venda As New List(Of LucroDeVendasRELATORIO01)
        List_Relat_Lucros_De_Venda = OBJ_NEW_REL.LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO(Data_Inicio50, Data_Final50)

        With Me.ReportViewer1.LocalReport
            ' Clearing first stops each reload from stacking another data source with the same
            ' name.
            .DataSources.Clear()
            .EnableExternalImages = True
            .ReportEmbeddedResource = "PelvoBex.RelatarioLucroDeVandas01.rdlc"

            Dim Fonte_de_Dados As ReportDataSource
            ' This name must match the dataset declared in the embedded RDLC, or the report gets
            ' no rows.
            Fonte_de_Dados = New ReportDataSource("DsLucroDeVenda01", List_Relat_Lucros_De_Venda)
            Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
            .DataSources.Add(Fonte_de_Dados)
            Fonte_de_Dados.Value = List_Relat_Lucros_De_Venda
            .Refresh()
            ReportViewer1.RefreshReport()
        End With


    End Sub

    Private Sub CARREGAR_O_RELATORIO()
        Dim D1 As String
        D1 = rodapeInicio.Text
        Dim D2 As String
        D2 = rodapeFim.Text
        ' CDate parses with the current culture and throws if either text is not a valid date.
        Carrega_Relatorio_Detalhado(CDate(D1), CDate(D2))

    End Sub

    Private Sub INICIALIZAR_E_PREPARAR_AS_DATAS()
        ' CStr writes today's date in the current culture format, which CDate reads back the same
        ' way.
        rodapeInicio.Text = CStr(Now.Date)
        rodapeFim.Text = CStr(Now.Date)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub F02RelatVendaLucro24_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' The rodape control is shown only while this flag is true.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        INICIALIZAR_E_PREPARAR_AS_DATAS()
        CARREGAR_O_RELATORIO()
    End Sub

    Private Sub botaoVisualizar_Click(sender As System.Object, e As System.EventArgs) Handles botaoVisualizar.Click
        CARREGAR_O_RELATORIO()
    End Sub


    Private Sub botaoCancelar_Click(sender As System.Object, e As System.EventArgs) Handles botaoCancelar.Click
        Me.Close()
    End Sub

    Private Sub botaoImprimir_Click(sender As System.Object, e As System.EventArgs) Handles botaoImprimir.Click
        Me.ReportViewer1.PrintDialog()
    End Sub

    Private Sub textoDataInicio_ValueChanged(sender As System.Object, e As System.EventArgs) Handles textoDataInicio.ValueChanged
        rodapeInicio.Text = Me.textoDataInicio.Text
    End Sub

    Private Sub textodataFim_ValueChanged(sender As System.Object, e As System.EventArgs) Handles textodataFim.ValueChanged
        rodapeFim.Text = Me.textodataFim.Text
    End Sub
End Class
