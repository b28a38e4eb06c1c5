' Picks one of four embedded RDLC treasury reports from Boolean flags read off the rodape
' controls' text, fetches rows for the rodape date range, and binds them to ReportViewer1. The
' load handler runs this at once, so those texts must already convert to Boolean and Date, or the
' implicit conversions throw.
Imports Microsoft.Reporting.WinForms
Public Class FzRelatorioGastosMes

    Public Sub Carrega_Relatorio_Interno_Detalhado()
        Dim NomeDoRelatorio As String = ""
        Dim DataSetDoRelatorio As String = ""


        Dim mostEntSa As Boolean = rodapeMostraEntradasSaidas.Text
        Dim gerirB As Boolean = rodapeGerirBancos.Text
        Dim difSaldos As Boolean = rodapeDiferenciarSaldos.Text

        ' difSaldos only matters when gerirB is True, so R02 and R04 need both set. For example,
        ' gerirB True, difSaldos False and mostEntSa True gives R03, the same report as gerirB
        ' False with mostEntSa True.
        If gerirB = False Then
            If mostEntSa Then
                NomeDoRelatorio = "PelvoBex.relatorioEntradasaidaTesourariaR03.rdlc"
                DataSetDoRelatorio = "DataSetRelatorioGastosTesourariaR03"
            Else
                NomeDoRelatorio = "PelvoBex.relatorioEntradasaidaTesourariaR01.rdlc"
                DataSetDoRelatorio = "DataSetRelatorioGastosTesourariaR01"
            End If
        Else
            If difSaldos Then
                If mostEntSa Then
                    NomeDoRelatorio = "PelvoBex.relatorioEntradasaidaTesourariaR04.rdlc"
                    DataSetDoRelatorio = "DataSetRelatorioGastosTesourariaR04"
                Else
                    NomeDoRelatorio = "PelvoBex.relatorioEntradasaidaTesourariaR02.rdlc"
                    DataSetDoRelatorio = "DataSetRelatorioGastosTesourariaR02"
                End If
            Else
                If mostEntSa Then
                    NomeDoRelatorio = "PelvoBex.relatorioEntradasaidaTesourariaR03.rdlc"
                    DataSetDoRelatorio = "DataSetRelatorioGastosTesourariaR03"
                Else
                    NomeDoRelatorio = "PelvoBex.relatorioEntradasaidaTesourariaR01.rdlc"
                    DataSetDoRelatorio = "DataSetRelatorioGastosTesourariaR01"
                End If
            End If
        End If


        Dim tmpInicio As Date = rodapeInicio.Text
        Dim tmpFim As Date = rodapeFim.Text

        Dim ConFac As New GastosDeTesourariaRELATORIO01(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        Dim tsc As List(Of GastosDeTesourariaRELATORIO01) = New List(Of GastosDeTesourariaRELATORIO01)

        Dim MostraSimboloMoeda As Boolean = rodapeMostrarMoeda.Text

        ' The empty list created above is replaced by the returned list, and the same period and
        ' flags drive both the query and the report choice.
        tsc = ConFac.LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO(tmpInicio, tmpFim, gerirB, MostraSimboloMoeda)

        ' Clearing first keeps only one data source bound when this method runs again.
        ReportViewer1.LocalReport.DataSources.Clear()

        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.ReportEmbeddedResource = NomeDoRelatorio

        ' The dataset name must match the one declared inside the chosen RDLC, otherwise the
        ' report finds no data for it.
        Dim COMMDATA = New Microsoft.Reporting.WinForms.ReportDataSource(
        DataSetDoRelatorio, tsc)

        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)

        ReportViewer1.LocalReport.DataSources.Add(COMMDATA)


        COMMDATA.Value = tsc

        ' Refreshing comes last so the report renders with the source just added.
        ReportViewer1.LocalReport.Refresh()

        ReportViewer1.RefreshReport()
    End Sub

    Private Sub FzRelatorioGastosMes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Rodape1 is shown only while the test flag is True.
        Rodape1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Carrega_Relatorio_Interno_Detalhado()
    End Sub

    Private Sub Panel2_Paint(sender As Object, e As PaintEventArgs) Handles Panel2.Paint

    End Sub
End Class
