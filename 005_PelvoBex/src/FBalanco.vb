' When the form loads, it takes the full list from
' BalancoPatrimonialRELATORIO01.CRIAR_LISTA_dA_FOLHA_DE_SALARIO and binds it to an embedded RDLC
' report in print layout, with no filter or parameters.
Imports Microsoft.Reporting.WinForms

Public Class FBalanco

    Public Sub Carrega_Relatorio()

        Dim GLDataSet As List(Of BalancoPatrimonialRELATORIO01) = BalancoPatrimonialRELATORIO01.CRIAR_LISTA_dA_FOLHA_DE_SALARIO()

        ReportViewer1.LocalReport.DataSources.Clear()
        ' This lets the report definition show images stored outside the assembly.
        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.RelatorioBalancoPatrimonial01.rdlc"
        ' The name must match the dataset declared in the RDLC file.
        Dim NewDataset As New ReportDataSource("DataSetBalancoPatrimonial01", GLDataSet)
        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(NewDataset)
        NewDataset.Value = GLDataSet
        ReportViewer1.RefreshReport()

    End Sub

    Private Sub FBalanco_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Carrega_Relatorio()
    End Sub
End Class
