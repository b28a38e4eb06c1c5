' Shows a sales invoice in a ReportViewer, using values the form reads from its footer text boxes.
' CARREGAR_FACUTA_MESMO picks the window title from the activity. It builds the report resource
' name from the size and model, and the data source name from the document type, size and model.
' It fetches the invoice rows through FacturinhasRELATORIO and binds them to the viewer. The
' method runs on load and again on reload.
Imports NAVEGANDO.NÓS_GOSTAMOS.FICHEIROS


Public Class FrmFacturaVendaShort23
    Private Sub CARREGAR_FACUTA_MESMO()
        Dim tipoDocumento As String = UCase(rodapeCodigoTipoDocumento.Text)
        Dim ActividadeFaturada As String = rodapeActividade.Text
        Dim modeloVendido As String = rodapeModelo.Text
        Dim tamanhoTrabalhado As String = rodapeTamanho.Text
        Dim pequeno As String = ""
        Dim via As String

        ' The activity is compared in upper case. An unknown activity only shows a message, leaves
        ' the title empty, and loading goes on.
        If UCase(ActividadeFaturada) = "VD" Or UCase(ActividadeFaturada) = "VENDA" Or UCase(ActividadeFaturada) = "VENDAS" Then
            pequeno = "ANGO GESTÃO/Visualizando Factura Recibo [Venda de Produtos] - Tamanho: " & tamanhoTrabalhado & "  Modelo: " & modeloVendido

        ElseIf UCase(ActividadeFaturada) = "PS" Or UCase(ActividadeFaturada) = "SERVICO" Or UCase(ActividadeFaturada) = "SERVICOS" Or UCase(ActividadeFaturada) = "SERVIÇOS" Then
            pequeno = "ANGO GESTÃO/Visualizando Factura Recibo[Venda de Serviços] - Tamanho: " & tamanhoTrabalhado & "  Modelo: " & modeloVendido
        Else
            MessageBox.Show("A actividade definida é inválida!")

        End If

        Dim tamanhoTrabalhado_PrincipalSecundario As String = tamanhoTrabalhado

        ' Document type FT always uses the AG08 data source suffix. Otherwise AG04 becomes AG05,
        ' and any other size is kept. For example, size AG04, type FR and model M give report
        ' FacturinhasAG04M and data source DsFacturinhasAG05M.
        If tipoDocumento = "FT" Then
            tamanhoTrabalhado_PrincipalSecundario = "AG08"
        ElseIf tamanhoTrabalhado = "AG04" Then
            tamanhoTrabalhado_PrincipalSecundario = "AG05"

        Else
        End If

        Me.Text = pequeno
        Dim codigoMoeda As String = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda
        Dim NOME_SENGA_HAHAH As String = "Facturinhas" & tamanhoTrabalhado & modeloVendido
        Dim NOME_DESPE_BUSULU_AI_BA_HAHAH As String = "DsFacturinhas" & tamanhoTrabalhado_PrincipalSecundario & modeloVendido
        ' CType throws if the duplicate text is not a valid integer.
        Dim numeroDupl As Integer = CType(rodapeDuplicidade.Text, Integer)
        Dim codFactura As String = rodapeCodigoFactura.Text
        via = rodapeVia.Text

        Dim apagar_cache As Boolean = False
        Dim localImagens As Boolean = True
        Dim mostrarNIF As Boolean = True
        Dim conteudoResltados As List(Of FacturinhasRELATORIO)
        conteudoResltados = New List(Of FacturinhasRELATORIO)

        conteudoResltados = FacturinhasRELATORIO.LISTAR_TODOS_SERVICOS_DE_UMA_VENDA(ActividadeFaturada, codFactura, via, 1, localImagens, apagar_cache, mostrarNIF, modeloVendido, codigoMoeda, False)

        ' Clearing first stops a reload from adding a second data source next to the old one.
        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex." & NOME_SENGA_HAHAH & ".rdlc"
        ' This name must match the dataset name defined inside the chosen report.
        Dim rptDataSource2 As New Microsoft.Reporting.WinForms.ReportDataSource(NOME_DESPE_BUSULU_AI_BA_HAHAH, conteudoResltados)
        Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        Me.ReportViewer1.LocalReport.DataSources.Add(rptDataSource2)
        rptDataSource2.Value = conteudoResltados
        Me.ReportViewer1.RefreshReport()
    End Sub
    Private Sub CARREGAR_PREFERENCIAS()

    End Sub

    Private Sub FrmFacturaVendaShort23_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' The number of copies is filled before the report loads.
        rodapeNumeroDeCopias.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_AGT.FACTURA_Numero_De_Copias
        CARREGAR_PREFERENCIAS()
        CARREGAR_FACUTA_MESMO()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
    End Sub

    Private Sub botaoImprimir1_Click(sender As Object, e As EventArgs) Handles botaoImprimir1.Click
        ' The form closes after the dialog whatever the user chose.
        ReportViewer1.PrintDialog()
        Me.Close()
    End Sub

    Private Sub botaoRecarregar1_Click(sender As Object, e As EventArgs) Handles botaoRecarregar1.Click
        CARREGAR_FACUTA_MESMO()
    End Sub
End Class
