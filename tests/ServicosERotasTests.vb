Imports System.Windows.Forms
Imports PelvoBex
Imports Xunit

' The service form (F02Servicos13, a price-list service of tb011Servicos) as the menus open it for a
' new one, with the PS preferences left unread (its price box hidden): SERVIÇOS' window of the services done
' on a service makes two services and their category there, and AG. VIAGENS' new trip its route, on
' a copy of the jalnevan database the build makes.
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
                                                         Ligar(V.botaoNovaRota)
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

    ' SERVIÇOS, a service's "Serviço" (the services done on its pro-forma, as the panel opens it),
    ' "Novo serviço" twice: the first makes the category "Oficina" with the form's "+", and each
    ' service is saved in it and chosen in the window's list.
    <Fact>
    Public Sub DoisServicosNovosDaJanelaDosServicosFeitos()
        HotelViagensPeloMenuTests.NaSessao("SELECT 1", Sub(St)
            Using Ecra As New frm013AddServicoRealizado
                Ecra.rodapeEhProForma.Text = "True"
                Ecra.rodapeCodigoFactura.Text = "FP1"
                Ecra.Show()
                For Each Nome As String In {"Revisão geral", "Troca de óleo"}
                    HotelViagensPeloMenuTests.Conduzir(Sub() Ligar(Ecra.botaoAddNovoServico),
                        New Dictionary(Of Type, Action(Of Form)) From {
                            {GetType(F02Servicos13), Sub(F)
                                                         Dim S = CType(F, F02Servicos13)
                                                         If Nome = "Revisão geral" Then HotelViagensPeloMenuTests.Clicar(S.botaoAddServico)
                                                         S.comboCategoria.SelectedItem = "Oficina"
                                                         S.textoDesignacao.Text = Nome
                                                         S.comboImposto.SelectedItem = "IVA 14%"
                                                         S.comboCategoriaIPU.SelectedItem = "Imposto Industrial (prestação de serviços)"
                                                         Assert.True(S.botaoAdicionar.Enabled, S.legendaValidacao.Text)
                                                         S.botaoAdicionar.PerformClick()
                                                     End Sub},
                            {GetType(frmGeralCategoriaServico13), Sub(F)
                                                                      Dim C = CType(F, frmGeralCategoriaServico13)
                                                                      C.textoDesignacao.Text = "Oficina"
                                                                      C.botaoGuardar.PerformClick()
                                                                  End Sub}})
                    Assert.Equal(Nome, Ecra.comboServico.SelectedItem)
                Next
            End Using
            Assert.Equal("Revisão geral,Troca de óleo", SplitFormsTests.Consultar(St, "SELECT group_concat(Designacao) FROM (SELECT S.Designacao FROM tb011Servicos S, tb011CategoriaServicos C WHERE S.CodigoCategoriaServico = C.CodigoCategoriaServico AND C.Designacao = 'Oficina' ORDER BY S.Designacao)")(0))
        End Sub)
    End Sub

    ''' <summary>A click on a link (LinkLabel has no PerformClick).</summary>
    Friend Shared Sub Ligar(ByVal Link As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Link, {New LinkLabelLinkClickedEventArgs(Nothing)})
    End Sub

End Class
