' Builds a service note report in the ReportViewer from the form's footer fields. The model text,
' invoice code and copy text are passed to FactServNotaProjectoRELATORIO, and the returned item
' list is bound as the report's data source. Loading the form and the reload button both rebuild
' the report, and the print button opens the print dialog and then closes the form.
Imports Microsoft.Reporting.WinForms

Public Class FrmNotasView2026

    Private Sub CARREGAR_NOTA_DE_SERVICO()
        '-----------------INICIO DE VARIÀVEIS A SEREM PASSADAS PARA O TIPO DE BUSCA NA LISTA DE F.S--------------------------------
        Dim modelo As String = rodapeModelo.Text
        'ultimos dois digitos de uma string
        Dim vai As String = Strings.Right(modelo, 2)
        'pt/conversao string para inteiro
        Dim ultimosDigitosStringParaInteiro As Integer = CInt(vai)
        Dim tipoTiposDocumentoAcima14 As String = (UCase(Me.rodapeActividade.Text))
        ' Nothing converts to False for a Boolean, so the first argument of the query is False.
        Dim tipotiposDocumentoAcima18 As Boolean = Nothing
        '----------------------------------------FIM DE PARAMETROS A passar  PARA O TIPO DE BUSCA DE F.S----------------------------
        Dim accao As String = rodapeModelo.Text
        Dim codigoFactura As String = rodapeCodigoFactura.Text
        Dim via As String = rodapeVia.Text
        ' Assigning 1 to a Boolean gives True.
        Dim tamanhoImagem As Boolean = 1
        Dim EstouAImprimirPorDefeito As Boolean = 1
        Dim visivelItemDescrição As Boolean = True
        Dim listaDeProdutosRv = New List(Of FactServNotaProjectoRELATORIO)
        Dim datasetNotasProjecto As String = "DsServicoNotaProjecto01"
        Dim repordEmbeddedRoport As String = "PelvoBex.RGServicoNotaProjecto01.rdlc"
        listaDeProdutosRv = FactServNotaProjectoRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(
            tipotiposDocumentoAcima18, codigoFactura, via, 1, EstouAImprimirPorDefeito, visivelItemDescrição,
            tamanhoImagem, accao, True, False)


        ' Clearing first means a reload does not leave an earlier data source bound next to the
        ' new one.
        Me.ReportViewer1.LocalReport.DataSources.Clear()
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = repordEmbeddedRoport
        ' This name must match the dataset name declared in the embedded RDLC, or the report
        ' cannot find its rows.
        Dim datasource = New ReportDataSource(datasetNotasProjecto, listaDeProdutosRv)
        Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        Me.ReportViewer1.LocalReport.DataSources.Add(datasource)
        datasource.Value = listaDeProdutosRv
        Me.ReportViewer1.RefreshReport()

    End Sub

    Private Sub FrmNotasView2026_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The footer text is converted to Boolean, so any text other than "True", "False" or a
        ' number throws during Load.
        Dim estouAImprimirPorDefeito As Boolean = rodapeEstouProgramando.Text
        Dim accao As String = (UCase(Me.rodapeActividade.Text))

        CARREGAR_NOTA_DE_SERVICO()

    End Sub

    Private Sub botaoImprimir1_Click(sender As Object, e As EventArgs) Handles botaoImprimir1.Click
        Me.ReportViewer1.PrintDialog()
        ' The form closes once the dialog returns, whether or not the user printed.
        Me.Close()
    End Sub

    Private Sub botaoRecarregar1_Click(sender As Object, e As EventArgs) Handles botaoRecarregar1.Click
        CARREGAR_NOTA_DE_SERVICO()
    End Sub
End Class
