' Shows one of two reports in ReportViewer1, picked by the exact text of rodapeNomeRelatorio.
' "CORE" fills the receivables report from ClientesKilapieirosRELATORIO01, filtered by the
' show-concluded/cancelled checkbox, the username held in rodapeUsername and the highlight
' checkbox. "COPA" fills the supplier report from NossosKilapisRELATORIO01, which takes no filter.
' Load and every selector change go through LISTAR_OS_DADOS, so each control reloads whichever
' report is current. The rodapeUsername label is the shared state between the combo and the CORE
' loader.
Imports Microsoft.Reporting.WinForms

Public Class FzRelatorioClientesDevedores222


    '    #############################################################
    '   ## ESTE RELATÓRIO É UTILIZADO PARA FORNECEDORRES E CLIENTES ##
    '    #############################################################


    '##########CARREGAR CONTAS A RECEBER ##########
    Sub CAREGAR_CONTAS_A_RECEBER_CORE()

        Dim LISTON As New List(Of ClientesKilapieirosRELATORIO01)

        ''######################################################
        Dim mostraAnulados As Boolean
        mostraAnulados = selectorMostrarConcluidoseAnulados.Checked

        Dim selectedUsername_QuerDestaque As Boolean
        selectedUsername_QuerDestaque = selectorUsuarios.Checked

        Dim selectedUsername As String
        selectedUsername = rodapeUsername.Text

        LISTON = ClientesKilapieirosRELATORIO01.LISTAR_TODOS_KILAPI_DADOS(CStr(mostraAnulados), selectedUsername, selectedUsername_QuerDestaque)
        '   ###########################################################



        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.EnableExternalImages = True
        'PARA LOAL
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.relatorioDosClientesDevedores01.rdlc"
        Dim travaso As ReportDataSource
        ' The data source name must match the dataset name inside the embedded rdlc, or the report
        ' cannot bind its data.
        travaso = New ReportDataSource("DataSetLIstaKilapieirosRel01", LISTON)

        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(travaso)





        travaso.Value = LISTON

        ' Sources were cleared first, so after a reload the report renders only the list just
        ' added.
        ReportViewer1.RefreshReport()

    End Sub

    '##########CARREGAR CONTAS A PAGAR COPA##########
    Sub CAREGAR_CONTAS_A_PAGAR_COPA()

        Dim LISTON As New List(Of NossosKilapisRELATORIO01)

        LISTON = NossosKilapisRELATORIO01.LISTAR_TODOS_KILAPI_DADOS()


        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.EnableExternalImages = True
        'PARA LOAL
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.relatorioDeFornecedoresDevidos01.rdlc"
        Dim travaso As ReportDataSource
        travaso = New ReportDataSource("DataSetListaDosNossosFornecedoresDevidos", LISTON)

        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(travaso)



        travaso.Value = LISTON

        ReportViewer1.RefreshReport()

    End Sub


    Private Sub LISTAR_USUARIOS()


    End Sub


    Private Sub LISTAR_OS_DADOS()

        ' The match is exact and case-sensitive. Any other text loads nothing and leaves the
        ' viewer as it was.
        If rodapeNomeRelatorio.Text = "COPA" Then

            'É COPA

            CAREGAR_CONTAS_A_PAGAR_COPA()


        ElseIf rodapeNomeRelatorio.Text = "CORE" Then

            CAREGAR_CONTAS_A_RECEBER_CORE()

        End If


    End Sub

    Private Sub UserControl1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        rodapeUsername.Text = "Todos"

        LISTAR_USUARIOS()
        LISTAR_OS_DADOS()


    End Sub

    Private Sub selectorMostrarConcluidoseAnulados_CheckedChanged(sender As Object, e As EventArgs) Handles selectorMostrarConcluidoseAnulados.CheckedChanged

        LISTAR_OS_DADOS()

    End Sub

    Private Sub selectorUsuarios_CheckedChanged(sender As Object, e As EventArgs) Handles selectorUsuarios.CheckedChanged


        LISTAR_OS_DADOS()

    End Sub

    Private Sub comboUsuarios_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboUsuarios.SelectedIndexChanged

        ' Copied into the footer label because CAREGAR_CONTAS_A_RECEBER_CORE reads the username
        ' from there, not from the combo.
        rodapeUsername.Text = comboUsuarios.Text

        LISTAR_OS_DADOS()

    End Sub

    Private Sub botaoVerDetalhes_Click(sender As Object, e As EventArgs) Handles botaoVerDetalhes.Click

        ' Loads the receivables report directly, even when rodapeNomeRelatorio says "COPA".
        CAREGAR_CONTAS_A_RECEBER_CORE()

    End Sub
End Class
