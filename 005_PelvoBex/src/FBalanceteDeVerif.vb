' Loads rows for a date range from BalanceteDeVerifRELATORIO01.LISTAR_OPERACOES_DO_DIA and binds
' them to an embedded RDLC report shown in print layout. When the form loads, it turns the two
' footer text fields into dates and passes them to Carrega_Relatorio.
Imports Microsoft.Reporting.WinForms
Public Class FBalanceteDeVerif

    Public Sub Carrega_Relatorio(Data_Inicio50 As Date, Data_Fim50 As Date)

        Dim GLDataSet As New List(Of BalanceteDeVerifRELATORIO01)
        GLDataSet = BalanceteDeVerifRELATORIO01.LISTAR_OPERACOES_DO_DIA(Data_Inicio50, Data_Fim50)

        ' Clearing first stops a repeated call from leaving an older data source beside the new
        ' one.
        ReportViewer1.LocalReport.DataSources.Clear()

        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioBalanceteDeVerificacao.rdlc"

        ' The name must match the dataset name inside the RDLC definition, or the report finds no
        ' data.
        Dim NewDataset As New ReportDataSource("DataSetBalanceteDeVerificacao01", GLDataSet)
        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(NewDataset)
        NewDataset.Value = GLDataSet
        ReportViewer1.LocalReport.Refresh()

        ReportViewer1.RefreshReport()

    End Sub


    Private Sub FBalanceteDeVerif_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' An implicit conversion from text, so text that is not a valid date throws here and no
        ' report loads.
        Dim Data_Inicio50 As Date = rodapeDataInicio.Text
        Dim Data_Fim50 As Date = rodapeDataFim.Text
        Carrega_Relatorio(Data_Inicio50, Data_Fim50)

    End Sub

End Class
