Imports System.Windows.Forms
Imports PelvoBex
Imports Xunit

' SERVIÇOS: a service (project)'s "Criar documento → Factura", and that FT turned into a confirmed
' invoice from the pro-formas, on a copy of the jalnevan database the build makes.
Public Class ProjectoFacturaTests

    ' Criar documento → Factura makes the service's FT among the pro-formas, its lines written as the
    ' service's (ServicosRealizadosDeUmaPSREAL.ADICIONAR, which leaves the discount rate to the
    ' column); PRÓ-FORMAS, Gerar FT on it lists both services and confirms the FT, numbered and signed.
    <Fact>
    Public Sub AFacturaCriadaNumServicoEhConfirmadaPelasProformas()
        HotelViagensPeloMenuTests.NaSessao(ServicosFeitosTests.Projecto, Sub(St)
            Using Janela As New Form, Painel As New Fz02MenuServicos114
                Janela.Controls.Add(Painel)
                Janela.Show()
                ServicosFeitosTests.UmServicoComDoisServicosFeitos(Painel)
                Painel.tabelaProdutos.Rows(0).Selected = True
                SplitFormsTests.FecharAvisosDurante(AddressOf Painel.FacturaToolStripMenuItem1.PerformClick)
            End Using
            Dim Factura As String = CStr(SplitFormsTests.Consultar(St, "SELECT CodigoVendaServico FROM tb011VendasServicosProf WHERE TipoDeEmissao = 'FT'")(0))
            ServicosFeitosTests.GerarFT(Factura, Sub(F)
                                                     Assert.Equal(2, F.tabelaProdutos.Rows.Count)
                                                     F.botaoConfirmarSo.PerformClick()
                                                 End Sub)
            Dim Confirmada As Object() = SplitFormsTests.Consultar(St, "SELECT ValorVenda, CodigoDoDocumentoNoSaft, QuatroDigitosDoHash FROM tb011VendasServicos WHERE Confirmada = 1 AND CodigoDaPreFactura = '" & Factura & "'")
            Assert.Equal(15000.0, CDbl(Confirmada(0)))
            Assert.StartsWith("FT " & Now.Year & "/", CStr(Confirmada(1)))
            Assert.NotEqual("", CStr(Confirmada(2)))
        End Sub)
    End Sub

End Class
