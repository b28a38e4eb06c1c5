Imports System.Windows.Forms
Imports PelvoBex
Imports Xunit

' What the services print (issue 22) on a copy of the jalnevan database the build makes, with its
' first-run print preferences as the login reads them, in the session, services and client of
' ServicosPeloMenuTests; the windows driven as VendasPeloMenuTests drives them.
Public Class ImpressaoServicosTests

    ' ORÇAMENTOS → Pró-Forma → the client → two services → Confirmar saves the quote (its print is
    ' closed); Gerar FT on it → Confirmar: the FT's invoice is shown in A4 with the two services.
    <Fact>
    Public Sub FacturaDeUmOrcamentoEhMostradaComAsSuasLinhas()
        Using Servicos As New ServicosPeloMenuTests()
            NAVEGANDO.NÓS_GOSTAMOS = New Lanrobex.Preferencias(Servicos.St)
            Dim Linhas As New List(Of String)
            Using Janela As New Form, Painel As New Fz013MenuPSUniversalPROF
                Painel.rodapeEhProForma.Text = "True"
                Painel.rodapeCodigoModulo.Text = "PS"
                Janela.Controls.Add(Painel)
                Janela.Show()
                VendasPeloMenuTests.Conduzir(AddressOf Painel.Button3.PerformClick, AddressOf Orcamento)
                Painel.Tabela.Rows.Cast(Of DataGridViewRow)().Single(Function(Linha) CStr(Linha.Cells(13).Value) = "OR").Selected = True
                VendasPeloMenuTests.Conduzir(AddressOf Painel.Button1.PerformClick,
                    Function(Ecra)
                        Dim Factura = TryCast(Ecra, FrmFacturaBig2023)
                        If Factura IsNot Nothing Then Linhas.AddRange(VendasPeloMenuTests.Linhas(Factura.ReportViewer1).Cast(Of FactServicoRELATORIO)().Select(Function(L) L.NomeServico))
                        Dim Conversao = TryCast(Ecra, FrmConvetePSProfParaReal)
                        Return Conversao IsNot Nothing AndAlso VendasPeloMenuTests.Depois(Conversao, AddressOf Conversao.botaoConfirmarSo.PerformClick)
                    End Function)
            End Using
            Assert.Equal({"Revisão geral", "Troca de óleo"}, Linhas)
        End Using
    End Sub

    ''' <summary>The quote's windows: Joana Silva in the first, then the two services, confirmed.</summary>
    Private Shared Function Orcamento(ByVal Ecra As Form) As Boolean
        If TypeOf Ecra Is FrmPreFactura Then
            Dim Escolha = CType(Ecra, FrmPreFactura)
            Return VendasPeloMenuTests.Depois(Escolha, Sub()
                                                           Escolha.comboClientes.SelectedIndex = Escolha.comboClientes.Items.IndexOf("Joana Silva")
                                                           Escolha.botaoContinuar.PerformClick()
                                                       End Sub)
        End If
        Dim Venda = TryCast(Ecra, FrmTelaDeVendaPS23)
        Return Venda IsNot Nothing AndAlso VendasPeloMenuTests.Depois(Venda, Sub()
                                                                                 For Each Nome As String In {"Revisão geral", "Troca de óleo"}
                                                                                     Venda.comboProduto.SelectedIndex = Venda.comboProduto.Items.IndexOf(Nome)
                                                                                     Venda.botaoAdicionarServico.PerformClick()
                                                                                 Next
                                                                                 Venda.botaoConfirmarSo.PerformClick()
                                                                             End Sub)
    End Function

End Class
