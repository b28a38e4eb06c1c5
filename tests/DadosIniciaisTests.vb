Imports System.Windows.Forms
Imports PelvoBex
Imports Xunit

' The first-run rows the built databases hold for the sale documents: the sizes and models that the
' sales settings screen offers (MenataSystem), the FR's model and the final consumer (jalnevan).
Public Class DadosIniciaisTests

    ' The settings screen offers the FT only A4, chosen and locked, and the FR A4 or small paper, each
    ' with template 01. It reads MenataSystem beside Application.StartupPath, the test host's folder
    ' under `dotnet test`: the built file is put there for the test when none is.
    <Fact>
    Public Sub ConfiguracaoDeVendasOfereceTamanhosEModelos()
        Dim Antes As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Dim Gostos As Lanrobex.Preferencias = NAVEGANDO.NÓS_GOSTAMOS
        Dim Menata As New MenataJuntoAoAnfitriao
        Try
            VendaFRTests.AbrirCaixa()
            Using Janela As New Form, Ecra As New FzConfigVendas
                Janela.Controls.Add(Ecra)
                Janela.Show()
                Assert.Equal({"A4"}, Ecra.comboTamanhoFTVendaMercadoria.Items.Cast(Of String)())
                Assert.Equal({"A4", "False"}, {Ecra.comboTamanhoFTVendaMercadoria.Text, CStr(Ecra.comboTamanhoFTVendaMercadoria.Enabled)})
                Assert.Equal({"FT01"}, Ecra.comboModeloFTVendaMercadoria.Items.Cast(Of String)())
                Assert.Equal({"A4", "AG08"}, Ecra.comboTamanhoFRVendaMercadoria.Items.Cast(Of String)())
                For Each Tamanho As String In {"A4", "AG08"}
                    Ecra.comboTamanhoFRVendaMercadoria.SelectedItem = Tamanho
                    Assert.Equal({"FR01"}, Ecra.comboModeloFRVendaMercadoria.Items.Cast(Of String)())
                Next
            End Using
        Finally
            VendaFRTests.FecharCaixa(Gostos, Antes)
            Menata.Dispose()
        End Try
    End Sub

    ' Gravar with the menu's product count emptied warns and saves nothing, not the sizes alone.
    <Fact>
    Public Sub ConfiguracaoDeVendasSemNumeroNoMenuNaoGravaMetade()
        Dim Antes As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Dim Gostos As Lanrobex.Preferencias = NAVEGANDO.NÓS_GOSTAMOS
        Dim Menata As New MenataJuntoAoAnfitriao
        Try
            Dim St As String = VendaFRTests.AbrirCaixa()
            Dim Tamanho As String = New Lanrobex.PreferenciasDeFacturas(St).BUSCAR_TODAS().TAMANHO_FR_MERCADORIA
            Using Janela As New Form, Ecra As New FzConfigVendas
                Janela.Controls.Add(Ecra)
                Janela.Show()
                Ecra.comboTamanhoFRVendaMercadoria.SelectedItem = If(Tamanho = "A4", "AG08", "A4")
                Ecra.textoNumProdNoMenu.Text = ""
                SplitFormsTests.FecharAvisosDurante(Sub() HotelViagensPeloMenuTests.Clicar(Ecra.botaoSalvar))
            End Using
            Assert.Equal(Tamanho, New Lanrobex.PreferenciasDeFacturas(St).BUSCAR_TODAS().TAMANHO_FR_MERCADORIA)
        Finally
            VendaFRTests.FecharCaixa(Gostos, Antes)
            Menata.Dispose()
        End Try
    End Sub

    ' A sale with no client chosen goes to the final consumer, client '0'; on A4 its FR prints in the
    ' model the first run leaves (FrmFacturaBig2023 reads the FR's model for an FR).
    <Fact>
    Public Sub VendaFRAoConsumidorFinalSaiEmA4NoModeloDaPrimeiraExecucao()
        Dim Fontes = ImpressaoVendaTests.Vender("FR", Function(Janela) If(TypeOf Janela Is FrmFacturaBig2023, CType(Janela, FrmFacturaBig2023).ReportViewer1, Nothing), "", "A4")
        Assert.Equal({"DsVendasFR01", "DsVendasQuadroIvaFR01", "DsVendasMotIseFR01", "DsVendasFormPamtoFR01"}, Fontes.Select(Function(F) F.Name))
        Dim Linha As FactVendaRELATORIO = Assert.Single(CType(Fontes(0).Value, List(Of FactVendaRELATORIO)))
        Assert.Equal({"Consumidor Final", "Sumo", "2.280,0000"}, {Linha.NomeCliente, Linha.NomeProduto, Linha.GlobalValorLiquidoTexto})
    End Sub

End Class
