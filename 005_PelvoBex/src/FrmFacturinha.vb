Imports Microsoft.Reporting.WinForms
Public Class FrmFacturinha
    ''' <summary>
    ''' Função responsavel por carregar a data de factura
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CARREGAR_FACUTA_MESMO()
        '///CARREGAR DADOS A SEREM APRESENTADPOS PARA PODER EXIBIR O RELATORIO
        '///Carregando em uma variavel o modelo de reltorio
        Dim tipoDocumento As String = Me.rodapeCodigoTipoDocumento.Text
        ' The footer labels act as this form's inputs, so the caller must set them before the form
        ' is shown, since Load reads them at once.
        Dim tiporelatorio As String = Me.rodapeModelo.Text

        '///Definir o tipo de relatorio
        Dim tamanho As String = Microsoft.VisualBasic.Left(Me.rodapeTamanho.Text, 1)

        '///Carregar os dados necessários para a exibição do nosso relatorio
        Dim report As String = "R" & tamanho & "Facturinha" & tipoDocumento & "0" & tiporelatorio
        ' The dataset name must match the one declared in the report. With the designer defaults
        ' ("M", "0") this gives "DsRVendasM00" and a report name of "RMFacturinhaVazio00".
        Dim nomeDataSet As String = "DsRVendas" & tamanho & "0" & tiporelatorio
        Dim codigoNumeroFactura As String = Me.rodapeCodigoFactura.Text
        Dim via As String = Me.rodapeVia.Text

        '////Esta variavel dira se na tabela existe ou nao as colunas de IVA e codtaxamoeda...
        Dim temIvaTaxaMoeda As Boolean = True
        Dim taxaMoedaEstrangeira As Boolean = True
        Dim switchImpostoSelo As Boolean = True

        ' The full report name goes in the footer so that a missing layout can be identified in
        ' test mode.
        Me.rodapeModeloCompleto.Text = report

        '///Agora procedemos a carga de dados...
        Dim lista As New List(Of FactVendaRELATORIO)

        '////Fromos nos dados...
        lista = FactVendaRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(codigoNumeroFactura, via, 1, _
                                                                      taxaMoedaEstrangeira, temIvaTaxaMoeda, switchImpostoSelo, tiporelatorio, "AOA", False)

        '///expurgamos os dados anteriores... para caso de reabertura nao acumular lixo...
        Me.ReportViewer1.LocalReport.DataSources.Clear()

        '///Carregando o report path... rdlc em running!!
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        ' A wrong resource name only fails when the report is refreshed.
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex." & report & ".rdlc"

        '///Carregandoo Datasource...
        Dim rdc As New ReportDataSource(nomeDataSet, lista)

        '///change of displaymode:
        Me.ReportViewer1.SetDisplayMode(Global.Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)

        '///Entrada em cena do datasource...
        Me.ReportViewer1.LocalReport.DataSources.Add(rdc)
        rdc.Value = lista

        '///Refreshamos o report
        Me.ReportViewer1.RefreshReport()
    End Sub
    ''' <summary>
    ''' Responsavel por carregar a data de venda e os dados correspondes a ela, obviamente que o foco principal em relatorios
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FrmFacturinha_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The footer is hidden outside test mode, but its labels still carry the inputs.
        Me.rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        '////Carregar relatorio de vendas
        CARREGAR_FACUTA_MESMO()
    End Sub
End Class
