Imports Microsoft.Reporting.WinForms

''' <summary>
''' What the HR report screens share: a list shown in their report viewer, and the names of the
''' employees their filters offer.
''' </summary>
Module ModuloRelatorioRH

    Friend Sub MOSTRAR_RELATORIO(ByVal Visualizador50 As ReportViewer, ByVal Relatorio50 As String, ByVal DataSet50 As String, ByVal Dados50 As Object)
        Visualizador50.LocalReport.DataSources.Clear()
        Visualizador50.LocalReport.EnableExternalImages = True
        Visualizador50.LocalReport.ReportEmbeddedResource = Relatorio50
        Visualizador50.SetDisplayMode(DisplayMode.PrintLayout)
        Visualizador50.LocalReport.DataSources.Add(New ReportDataSource(DataSet50, Dados50))
        Visualizador50.RefreshReport()
    End Sub

    Friend Function NOMES_DOS_FUNCIONARIOS() As Object()
        Dim Lista As New Lanrobex.FuncionarioResumo1(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Return Lista.ListarFuncionarios_Resumidos().Select(Function(F) CObj(F.NOME_COMPLETO)).ToArray()
    End Function
End Module
