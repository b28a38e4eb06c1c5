Imports System.Windows.Forms
Imports PelvoBex
Imports Xunit

' The documents a sale prints at its end, on a copy of the jalnevan database the build makes: the
' Report Viewer is a stand-in, so a test reads the data sources the print screen hands it.
Public Class ImpressaoVendaTests

    ' The FR sale screen ends a confirmed sale by opening its receipt on small paper (the first run
    ' leaves no size, so not "A4"): the receipt gets the sale's header, its line and its totals.
    <Fact>
    Public Sub ReciboDaVendaConfirmadaRecebeCabecalhoLinhasETotais()
        Dim Antes As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Dim Gostos As Lanrobex.Preferencias = NAVEGANDO.NÓS_GOSTAMOS
        Try
            Dim St As String = VendaFRTests.AbrirCaixa()
            ' The groups the start's preferences also load, which the receipt reads.
            NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO = New Lanrobex.ConstantesDoEstado(St).BUSCAR_TODAS_CONSTANTES()
            NAVEGANDO.NÓS_GOSTAMOS.DE_AGT = New Lanrobex.PreferenciasDocAGT(St).BUSCAR_TODAS()
            NAVEGANDO.NÓS_GOSTAMOS.DE_BANCOS = New Lanrobex.ContaBancariaINF(St).buscar()
            NAVEGANDO.NÓS_GOSTAMOS.LISTA_DE_BANCOS = New Lanrobex.ContaBancariaINF(St).LISTAR_BANCOS()
            Dim Fontes As New List(Of Microsoft.Reporting.WinForms.ReportDataSource)
            Using Ecra As New FrmTelaDeVenda2021_FR, Relogio As New Timer With {.Interval = 200}
                ' The receipt's data sources are taken as it shows; it and any message box are closed.
                AddHandler Relogio.Tick, Sub()
                                             For Each Janela As Form In Application.OpenForms.Cast(Of Form)().Where(Function(J) J.Modal).ToList()
                                                 If TypeOf Janela Is FrmFacturaVendaShortNoShow23 Then Fontes.AddRange(CType(Janela, FrmFacturaVendaShortNoShow23).ReportViewer1.LocalReport.DataSources)
                                                 Janela.Close()
                                             Next
                                         End Sub
                Relogio.Start()
                Ecra.rodapeCodigoCliente.Text = "CLX1"
                Ecra.rodapeCodigoTipoDocumento.Text = "FR"
                Ecra.rodapeCodigoFactura.Text = "Novo"
                Ecra.Show()
                Ecra.comboProduto.SelectedIndex = Ecra.comboProduto.Items.IndexOf("Sumo")
                Ecra.TextBox1.Value = 2
                Ecra.botaoAddProduto.PerformClick()
                Ecra.textoValorCaixa.Text = "3000"
                Ecra.botaoConfirmarSo.PerformClick()
            End Using

            Assert.Equal({"DsFacturinhas"}, Fontes.Select(Function(F) F.Name))
            Dim Linha As FacturinhasRELATORIO = Assert.Single(CType(Fontes(0).Value, List(Of FacturinhasRELATORIO)))
            Assert.Equal({"FACTURA RECIBO", "Ana Kiala"}, {Linha.NomeTipoDocumento, Linha.NomeCliente})
            Assert.StartsWith("FR ", Linha.NumeroDaFacturaAGT)
            Assert.Equal({"Sumo", "2,0000", "2.280,0000"}, {Linha.NomeProduto, Linha.QtdProdutoTexto, Linha.PTotalComDescontoComIcTexto})
            Assert.Equal({"280,0000", "2.280,0000", "720,0000"}, {Linha.GlobalImpostoConsumoTexto, Linha.GlobalValorLiquidoTexto, Linha.GlobalTrocoAOATexto})
        Finally
            VendaFRTests.FecharCaixa(Gostos, Antes)
        End Try
    End Sub

End Class
