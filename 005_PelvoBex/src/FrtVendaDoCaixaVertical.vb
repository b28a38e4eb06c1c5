' Shows a cash-register sales report in a ReportViewer, either the summary report or the cash
' report, chosen by the radio buttons. The chosen dates are copied from the date pickers into
' footer labels as text, and CARREGAR_O_RELATORIO parses them back with CDate before calling one
' of the two loaders. Each loader fetches a list from a report class built with the shared
' connection string, clears the viewer's data sources, picks an embedded rdlc, binds the list and
' refreshes. On load both dates are set to today and the report is drawn once.
Imports Microsoft.Reporting.WinForms

Public Class FrtVendaDoCaixaVertical


    'RELATORIO SINTETICO DE HOJE, OU SEJA, DO CAIXA COMPLETO
    Public Sub Carrega_Relatorio_Sintetico(Data_Inicio50 As Date, Data_Final50 As Date, Username50 As String)
        Dim codigoActividade As String
        ' The activity code comes from a footer label and is passed to the query as its first
        ' argument.
        codigoActividade = rodapeCodigoActividade.Text

        Dim FacturasDeHoje As New VendaDoCaixaSinteticoRELATORIO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim LISTA_DE_FacturasDeHoje As New List(Of VendaDoCaixaSinteticoRELATORIO)

        LISTA_DE_FacturasDeHoje = FacturasDeHoje.LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_DIA1(codigoActividade, Data_Inicio50, Data_Final50, Username50)
        ' Clearing first keeps exactly one data source, so reloading with another report or range
        ' does not leave the previous list bound beside the new one.
        ReportViewer1.LocalReport.DataSources.Clear()

        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioDoVendedorSintetico01.rdlc"
        ' This dataset name has to match the one declared inside the rdlc, or the report finds no
        ' data for its tables.
        Dim DataSource1384 = New Microsoft.Reporting.WinForms.ReportDataSource("DsVendaDoCaixaSintetico01", LISTA_DE_FacturasDeHoje)

        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)

        ReportViewer1.LocalReport.DataSources.Add(DataSource1384)
        DataSource1384.Value = LISTA_DE_FacturasDeHoje

        ReportViewer1.LocalReport.Refresh()
        ' RefreshReport is what re-renders the viewer with the newly bound list.
        ReportViewer1.RefreshReport()

    End Sub


    Public Sub RESUMO_EM_DINHEIRO(Data_Inicio50 As Date, Data_Final50 As Date, Username50 As String)
        'CODIGO PARA O RELATORIO DO DINHEIRO DE HOJE
        Dim FacturasDeHoje As New DinheiroDeHojeRELATORIO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim LISTA_DE_FacturasDeHoje As New List(Of DinheiroDeHojeRELATORIO)

        LISTA_DE_FacturasDeHoje = FacturasDeHoje.LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_DIA1(Data_Inicio50, Username50)
        ' Same reset as in the summary loader, so switching between the two reports always starts
        ' from an empty set of sources.
        ReportViewer1.LocalReport.DataSources.Clear()


        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioDinheiroDeHoje01.rdlc"
        Dim DataSource1384 = New Microsoft.Reporting.WinForms.ReportDataSource("DsDinheiroDeHoje01", LISTA_DE_FacturasDeHoje)

        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)

        ReportViewer1.LocalReport.DataSources.Add(DataSource1384)
        DataSource1384.Value = LISTA_DE_FacturasDeHoje

        ReportViewer1.LocalReport.Refresh()
        ReportViewer1.RefreshReport()

    End Sub

    Private Sub CARREGAR_O_RELATORIO()
        'essa deve ser a data selecionada pelo user ano-mes-dia
        Dim InicioEscolhido As String
        Dim FimEscolhido As String
        ' The labels are the only source of the range; text that CDate cannot parse makes it
        ' throw, which only the radio handlers catch.
        InicioEscolhido = rodapeInicio.Text
        FimEscolhido = rodapeFim.Text

        ' Any state other than the summary option being checked falls through to the cash report.
        If radioResumido.Checked = True Then
            Carrega_Relatorio_Sintetico(CDate(InicioEscolhido), CDate(FimEscolhido), EU2.USER_NAME)
        Else
            RESUMO_EM_DINHEIRO(CDate(InicioEscolhido), CDate(FimEscolhido), EU2.USER_NAME)
        End If
    End Sub

    Private Sub INICIALIZAR_E_PREPARAR_AS_DATAS()
        ' Now.Date is turned into text in the current culture, so CDate later reads it back the
        ' same way.
        rodapeInicio.Text = Now.Date
        rodapeFim.Text = Now.Date
    End Sub


    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub FrtVendaDoCaixaVertical_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        INICIALIZAR_E_PREPARAR_AS_DATAS()

        CARREGAR_O_RELATORIO()
    End Sub

    Private Sub botaoVisualizar_Click(sender As Object, e As EventArgs) Handles botaoVisualizar.Click
        CARREGAR_O_RELATORIO()
    End Sub

    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        Me.Close()
    End Sub

    Private Sub botaoImprimir_Click(sender As Object, e As EventArgs) Handles botaoImprimir.Click
        ' Prints whatever report is currently rendered, without reloading it.
        ReportViewer1.PrintDialog()
    End Sub

    Private Sub textoDataInicio_ValueChanged(sender As Object, e As EventArgs) Handles textoDataInicio.ValueChanged
        ' Changing a date only updates the label; the report is not reloaded until Visualizar or a
        ' radio change.
        rodapeInicio.Text = textoDataInicio.Text
    End Sub

    Private Sub textodataFim_ValueChanged(sender As Object, e As EventArgs) Handles textodataFim.ValueChanged
        rodapeFim.Text = textodataFim.Text
    End Sub

    ''' <summary>
    ''' Changing the selection raises this on both radio buttons, so the report loads twice; any
    ''' error is shown to the user once the form's handle exists.
    ''' </summary>
    Private Sub radioResumido_CheckedChanged(sender As Object, e As EventArgs) Handles radioResumido.CheckedChanged
        Try
            CARREGAR_O_RELATORIO()
        Catch ex As Exception
            If Me.IsHandleCreated Then MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub radioCash_CheckedChanged(sender As Object, e As EventArgs) Handles radioCash.CheckedChanged
        ' Both handlers run the same load, since the choice is read from radioResumido alone.
        Try
            CARREGAR_O_RELATORIO()
        Catch ex As Exception
            If Me.IsHandleCreated Then MessageBox.Show(ex.Message)
        End Try
    End Sub


End Class
