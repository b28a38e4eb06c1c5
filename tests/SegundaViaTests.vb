Imports System.Windows.Forms
Imports PelvoBex
Imports Xunit

' What the sales panel (FACTURAS, Fz03MenuVendaAdinheiro) prints on the copy of the database the build
' makes, with its first-run print preferences: the FT's invoice when it is confirmed, the FT's
' 2ª Via, and the credit note's print. Driven as VendasPeloMenuTests drives the panel.
Public Class SegundaViaTests

    ''' <summary>The rows of each A4 invoice window (FrmFacturaBig2023) the job opens, with its copy label.</summary>
    Private Shared Function Facturas(ByVal Vistas As List(Of String), ByVal Passo As Func(Of Form, Boolean)) As Func(Of Form, Boolean)
        Return Function(Janela)
                   Dim Factura = TryCast(Janela, FrmFacturaBig2023)
                   If Factura Is Nothing Then Return Passo IsNot Nothing AndAlso Passo(Janela)
                   Vistas.Add(Factura.rodapeVia.Text & " " & String.Join(" ", VendasPeloMenuTests.Linhas(Factura.ReportViewer1).Cast(Of FactVendaRELATORIO)().Select(Function(L) L.NomeProduto & "x" & L.QtdProduto)))
                   Return False
               End Function
    End Function

    ' FACTURAS > Factura of two products to the client: once confirmed its invoice is shown in A4 with the
    ' two lines; 2ª Via on its row shows it again, labelled "2ª", with the same lines.
    <Fact>
    Public Sub FacturaConfirmadaEASuaSegundaViaMostramAsLinhas()
        VendasPeloMenuTests.NoPainel(Of Fz03MenuVendaAdinheiro)(AddressOf VendasPeloMenuTests.DasVendas, Sub(St, Painel)
            Dim Vistas As New List(Of String)
            VendasPeloMenuTests.Conduzir(AddressOf Painel.botaoFactura.PerformClick, Facturas(Vistas, AddressOf VendasPeloMenuTests.ParaOCliente))
            VendasPeloMenuTests.NaLinha(Painel.Tabela, "FT " & Now.Year & "/1", AddressOf Painel.botaoSegundaVia.PerformClick, Facturas(Vistas, Nothing))
            Assert.Equal({"1 Sumox2 Águax3", "2ª Sumox2 Águax3"}, Vistas)
        End Sub)
    End Sub

    ' FACTURAS > N. Crédito on the FT: the note of the first product's line, with its reason, is shown
    ' once saved, in the credit-note model the first run leaves, with that line.
    <Fact>
    Public Sub NotaDeCreditoEmitidaEhMostradaComASuaLinha()
        VendasPeloMenuTests.NoPainel(Of Fz03MenuVendaAdinheiro)(AddressOf VendasPeloMenuTests.DasVendas, Sub(St, Painel)
            VendasPeloMenuTests.Conduzir(AddressOf Painel.botaoFactura.PerformClick, AddressOf VendasPeloMenuTests.ParaOCliente)
            Dim Mostrada As String = ""
            VendasPeloMenuTests.NaLinha(Painel.Tabela, "FT " & Now.Year & "/1", AddressOf Painel.botaoNotaCredito.PerformClick,
                Function(Janela)
                    If TypeOf Janela Is FrmNCView2023 Then
                        Dim Vista = CType(Janela, FrmNCView2023)
                        Mostrada = Vista.rodapeModelo.Text & " " & String.Join(" ", VendasPeloMenuTests.Linhas(Vista.ReportViewer1).Cast(Of NotaCreditoRELATORIO)().Select(Function(L) L.NomeProduto))
                        Return False
                    End If
                    Dim Nota = TryCast(Janela, FrmNotaCredito10)
                    Return Nota IsNot Nothing AndAlso VendasPeloMenuTests.Depois(Nota, Sub()
                                                                                          Nota.tabelaFactura.Rows(0).Selected = True
                                                                                          Nota.Button4.PerformClick()
                                                                                          Nota.textoMotivo.SelectedIndex = Nota.textoMotivo.Items.IndexOf("Rectificação da factura")
                                                                                          Nota.botaoGravar.PerformClick()
                                                                                      End Sub)
                End Function)
            Assert.Equal("NC01 Sumo", Mostrada)
        End Sub)
    End Sub

    ' FACTURAS > Factura of the two products when both are exempt from VAT (M11): the invoice shown
    ' carries as its non-taxable total the sum of its lines, 2 x 1000 + 3 x 500 = 3500.
    <Fact>
    Public Sub FacturaDeProdutosIsentosMostraOTotalNaoTributavelDasDuasLinhas()
        VendasPeloMenuTests.NoPainel(Of Fz03MenuVendaAdinheiro)(AddressOf VendasPeloMenuTests.DasVendas, Sub(St, Painel)
            SplitFormsTests.Consultar(St, "UPDATE tb03Produtos SET TaxaDoImposto = 0, CodigoDoImposto = 'IMP04', CodigoDoImpostoAGT = 'ISE', NomeDoImposto = 'Isento', CodigoMotivo = 'M11', DesignacaoDoMotivo = 'Isento nos termos da alínea b) do nº1 do artigo 12.º do CIVA'")
            Dim Linhas As New List(Of FactVendaRELATORIO)
            VendasPeloMenuTests.Conduzir(AddressOf Painel.botaoFactura.PerformClick,
                Function(Janela)
                    If Not TypeOf Janela Is FrmFacturaBig2023 Then Return VendasPeloMenuTests.ParaOCliente(Janela)
                    Linhas.AddRange(VendasPeloMenuTests.Linhas(CType(Janela, FrmFacturaBig2023).ReportViewer1).Cast(Of FactVendaRELATORIO)())
                    Return False
                End Function)
            Assert.Equal({0.0, 3500.0}, {Linhas.Last().TotalTributavel, Linhas.Last().TotalNaoTributavel})
        End Sub)
    End Sub

End Class
