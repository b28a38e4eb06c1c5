Imports PelvoBex.NAVEGANDO

Public Class FrmFtPsA07


    ''' <summary>
    ''' The footer labels act as input here: the model number must parse as an integer and the
    ''' proforma flag as a boolean, or the conversions throw.
    ''' </summary>
    Private Sub CARREGAR_RELATORIO()

        Dim NumeroModeloFormulario As Integer
        Dim FM As Integer

        'Vamos verificar o tipo de formulario
        NumeroModeloFormulario = CInt(Me.rodapeNumeroModelo.Text)
        FM = NumeroModeloFormulario

        ' Hiding the strip only affects display; the code still reads its labels.
        StatusStrip1.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        Dim quantidade As Integer = FM


        Dim CodFormulario As String = quantidade
        Dim CodFactura As String
        CodFactura = Me.rodapeCodigoFactura.Text
        Dim EhProforma As Boolean
        EhProforma = CBool(Me.rodapeEhProforma.Text)

        'Vamos iniciar as variaveis das colunas

        Dim Via As String = "1"
        Dim MostrarApenasFactura As Boolean = True
        Dim PrimeiraVez As Boolean = True


        'Vamos armazenar o valor do espacamento antes de qualquer coisa 
        Dim OEspacamento As Integer

        OEspacamento = CInt(Me.textoEspacamento.Text)


        Dim ListaNormal As New List(Of FactPsRELATORIO013)

        'Listar Factura normal
        Dim DadosDaViatura As String = "DADOS DA VIATURA"
        Dim Avarias As String = "AVARIA"
        Dim OutrosDados As String = "OUTROS DADOS"

        Dim OTipoMoeda As String = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda

        Dim MostrarColunaDocumento As Boolean = True
        Dim AFactura As Boolean = True

        'Vamos carregar a lista: Codigo da Factura, Via, PrimeiraVez, MostrarApenasFactura, MostrarColunaDocumento, Numero do modelo, Codigo da moeda, AFactura
        ListaNormal = FactPsRELATORIO013.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(CodFactura, Via, PrimeiraVez, MostrarApenasFactura, MostrarColunaDocumento, CodFormulario, OTipoMoeda, AFactura)

        ' Report and data set names both come from the model number: 3 gives
        ' "PelvoBex.FacturaPeqA07PsGeralFR03.rdlc" and "DsFacturaPeqPsGeralFR03", so each model
        ' needs an embedded layout whose data set carries that exact name.
        Dim NomeDoRelatorio As String = "PelvoBex.FacturaPeqA07PsGeralFR0" & FM & ".rdlc"

        ' Clearing first means reloading leaves only the one data source for the current layout.
        ReportViewer1.LocalReport.DataSources.Clear()
        ReportViewer1.LocalReport.EnableExternalImages = True
        ReportViewer1.LocalReport.ReportEmbeddedResource = NomeDoRelatorio

        Dim NomeDaBaseDeDados As String = "DsFacturaPeqPsGeralFR0" & FM
        Dim Reportdatasource As New Microsoft.Reporting.WinForms.ReportDataSource(NomeDaBaseDeDados, ListaNormal)

        Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(Reportdatasource)
        Reportdatasource.Value = ListaNormal
        ReportViewer1.RefreshReport()

    End Sub

    Private Sub FrmFtPsA07_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub

    Private Sub textoEspacamento_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoEspacamento.ValueChanged

    End Sub

    ''' <summary>
    ''' Hides this form while the A4 dialog runs and closes it once that dialog returns.
    ''' </summary>
    Private Sub botaoNovo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles botaoNovo.Click
        Dim frm As New FrmFtPsA04
        frm.rodapeCodigoFactura.Text = Me.rodapeCodigoFactura.Text
        frm.rodapeCodigoCliente.Text = Me.rodapeCodigoCliente.Text
        frm.rodapeEhProforma.Text = Me.rodapeEhProforma.Text
        frm.rodapeNumeroModelo.Text = Me.rodapeNumeroModelo.Text
        frm.rodapeVia.Text = Me.rodapeVia.Text


        Me.Hide()

        frm.ShowDialog()
        frm.Dispose()
        Me.Close()


    End Sub
End Class
