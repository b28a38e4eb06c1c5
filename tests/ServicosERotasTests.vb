Imports System.Windows.Forms
Imports PelvoBex
Imports Xunit

' The service form (F02Servicos13, a price-list service of tb011Servicos) as the menus open it for a
' new one, with the default preference that hides its price: AG. VIAGENS' new trip makes its route
' there, on a copy of the jalnevan database the build makes.
Public Class ServicosERotasTests

    ' AG. VIAGENS, the travel panel's "Add novo", "Nova rota" between the chosen bases: the route
    ' is saved with its tax and bases (its discount left at 0) and becomes the new trip's route.
    <Fact>
    Public Sub NovaRotaDaViagemEhGravada()
        HotelViagensPeloMenuTests.NaSessao(HotelViagensPeloMenuTests.Viagem, Sub(St)
            Using Janela As New Form, Painel As New Fz02MenuViagens
                Janela.Controls.Add(Painel)
                Janela.Show()
                HotelViagensPeloMenuTests.Conduzir(Sub() Painel.botaoAddNovo.PerformClick(),
                    New Dictionary(Of Type, Action(Of Form)) From {
                        {GetType(FrmViagemDetalhes), Sub(F)
                                                         Dim V = CType(F, FrmViagemDetalhes)
                                                         V.comboBasePartida.SelectedItem = "Luanda"
                                                         V.comboBaseChegada.SelectedItem = "Benguela"
                                                         GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(V.botaoNovaRota, {New LinkLabelLinkClickedEventArgs(Nothing)})
                                                         Assert.Equal("Expresso do Lobito", V.comboRota.SelectedItem)
                                                         V.comboAutocarro.SelectedItem = "Macon 1"
                                                         V.comboMotorista.SelectedItem = "Carlos Mateus"
                                                         V.botaoGravar.PerformClick()
                                                     End Sub},
                        {GetType(F02Servicos13), Sub(F)
                                                     Dim S = CType(F, F02Servicos13)
                                                     S.textoDesignacao.Text = "Expresso do Lobito"
                                                     S.comboImposto.SelectedItem = "IVA 14%"
                                                     S.comboCategoriaIPU.SelectedItem = "Imposto Industrial (prestação de serviços)"
                                                     Assert.True(S.botaoAdicionar.Enabled, S.legendaValidacao.Text)
                                                     S.botaoAdicionar.PerformClick()
                                                 End Sub}})
            End Using
            Dim Rota As Object() = SplitFormsTests.Consultar(St, "SELECT S.CodigoServico, S.CodigoBasePartida, S.CodigoBaseChegada, S.TaxaDoImposto, V.CodigoServico FROM tb011Servicos S LEFT JOIN tb09Viagens V ON V.CodigoServico = S.CodigoServico WHERE S.Designacao = 'Expresso do Lobito'")
            Assert.Equal({"AG1", "AG2", "14"}, {CStr(Rota(1)), CStr(Rota(2)), CDbl(Rota(3)).ToString()})
            Assert.Equal(CStr(Rota(0)), CStr(Rota(4)))
        End Sub)
    End Sub

End Class
