''' <summary>
''' Report form for the details of one credit granted; the credit id is read from the footer label.
''' </summary>
Public Class FrDetalheDeUmKilapiDado222

    Public Sub Carrega_Relatorio()

        'DEFINO O DATASOURSE
        Dim DataSoucer01 As Microsoft.Reporting.WinForms.ReportDataSource

        'DEFINO A LISTA DE REFERENCIA OU ID DO KILAPI
        Dim Lista_de_Kilapi_Dado_Relatorio As New List(Of KilapiDadoDetalheRELATORIO01)
        ' The id comes from the footer label text, so callers must set it before Load; otherwise
        ' its default "Vazio" is passed.
        Lista_de_Kilapi_Dado_Relatorio = KilapiDadoDetalheRELATORIO01.LISTAR_TODOS_KILAPI_DADOS(Me.rodapeCodigoKilapi.Text)

        'LIMPO A FONTE DE D ADOS PARA JA
        Me.ReportViewer1.LocalReport.DataSources.Clear()
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.relatorioDetalheDeKilapiDado.rdlc"

        'ENCHO A FONTE DE DADOS COM A LISTA COM TUDO QUE FOI PASSADO PARA AQUI
        DataSoucer01 = New Microsoft.Reporting.WinForms.ReportDataSource("DataSetDetalheDoKilapiDado01", Lista_de_Kilapi_Dado_Relatorio)
        Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        Me.ReportViewer1.LocalReport.DataSources.Add(DataSoucer01)
        DataSoucer01.Value = Lista_de_Kilapi_Dado_Relatorio
        Me.ReportViewer1.RefreshReport()

    End Sub

    Private Sub FrDetalheDeUmKilapiDado222_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The footer is shown only in test mode, but it still carries the id when hidden.
        Me.rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        Carrega_Relatorio()

    End Sub

End Class
