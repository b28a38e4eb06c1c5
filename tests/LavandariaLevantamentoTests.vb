' Drives a laundry order end to end through the real forms, then checks the results straight in
' the database. A cash desk is opened on the test copy and two products are seeded.
' RHPeloMenuTests.Modais clicks a panel button and hands each modal form that opens to a callback,
' which answers it. The first round builds and confirms the order; the second turns it into an FR.
' The global preferences, connection and culture captured first are restored in Finally, so later
' tests start from the same shared state.
Imports System.Windows.Forms
Imports PelvoBex
Imports Xunit

' The laundry order's pickup: the LAVANDARIA tile's ENCOMENDAS panel (Fz03MenuEncomenda444 with the
' module LAVA), on the session VendaFRTests.AbrirCaixa opens on a copy of the built jalnevan database.
Public Class LavandariaLevantamentoTests

    ' Two laundry items (no stock), an order of both for the client paid in cash and confirmed (NE);
    ' at pickup "Gerar FR" on the order opens the conversion with both items and, the items carrying
    ' no stock, Confirmar is open once paid: the FR is saved and the order is marked as carried out.
    <Fact>
    Public Sub UmaEncomendaDeLavandariaPagaEhLevantadaPeloMenu()
        ' Captured before AbrirCaixa changes the globals, so the Finally block can put them back
        ' even when an assertion fails.
        Dim Gostos As Lanrobex.Preferencias = NAVEGANDO.NÓS_GOSTAMOS, Ligacao As Lanrobex.ApppConfig = VARIAVEIS_DE_CONEXAO.dalbenia
        Dim Antes As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Try
            Dim St As String = VendaFRTests.AbrirCaixa()
            ' The panels read the desk state and preferences from NAVEGANDO rather than from St,
            ' so they are rebuilt here from the copied database.
            NAVEGANDO.NÓS_A_MINHA_CAIXA.EstaAberto = True
            NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS_de_PS = New Lanrobex.PreferenciasDePS(St)
            NAVEGANDO.NÓS_GOSTAMOS.DE_TESOURARIA = New Lanrobex.ConstantesDeTesouraria(St).BUSCAR_TODAS_CONSTANTES()
            SplitFormsTests.Consultar(St, "UPDATE tb100FormasDePgmto SET Conta = 'Caixa', Comentario = '';")
            ' Prices of 1000 and 500 give the 1500 asserted at the end.
            VendaOutrasTests.Produto(St, "Lavar camisa", 1000)
            VendaOutrasTests.Produto(St, "Passar calça", 500)
            Dim Confirmar As Boolean
            Using Janela As New Form, Painel As New Fz03MenuEncomenda444
                Painel.rodapeCodigoModulo.Text = "LAVA"
                Painel.rodapeRequerente.Text = "PS1"
                Janela.Controls.Add(Painel)
                Janela.Show()
                RHPeloMenuTests.Modais(AddressOf Painel.botaoProforma.PerformClick,
                    Sub(Ecra As Form)
                        If TypeOf Ecra Is FrmPreFactura Then
                            Dim Cliente As FrmPreFactura = CType(Ecra, FrmPreFactura)
                            Cliente.comboClientes.SelectedIndex = Cliente.comboClientes.Items.IndexOf("Ana Kiala")
                            Cliente.botaoContinuar.PerformClick()
                        ElseIf TypeOf Ecra Is FrmTelaDeVenda2021_SelriZo Then
                            Dim Ordem As FrmTelaDeVenda2021_SelriZo = CType(Ecra, FrmTelaDeVenda2021_SelriZo)
                            ' Two clicks, one per item; each service dialog that opens is answered
                            ' by the FrmAddServicoEncoLava branch below.
                            Ordem.Button1.PerformClick()
                            Ordem.Button1.PerformClick()
                            ' Cash given equals the shown total, so no change is due.
                            Ordem.textoValorCaixa.Text = Ordem.rodapeTotalGeralaPagar.Text
                            Ordem.botaoConfirmarSo.PerformClick()
                        ElseIf TypeOf Ecra Is FrmAddServicoEncoLava Then
                            Dim Peca As FrmAddServicoEncoLava = CType(Ecra, FrmAddServicoEncoLava)
                            ' Before the first item is saved, tb03DetalheEncomendas is empty and
                            ' the query gives Nothing, so the first dialog picks "Lavar camisa"
                            ' and the second "Passar calça".
                            Peca.comboProduto.SelectedItem = If(SplitFormsTests.Consultar(St, "SELECT 1 FROM tb03DetalheEncomendas") Is Nothing, "Lavar camisa", "Passar calça")
                            Peca.TextBox1.Value = 1
                            Peca.botaoAddProduto.PerformClick()
                        End If
                    End Sub)
                ' Only a confirmed order with an NE code can be picked up in the next step.
                Assert.StartsWith("NE ", CStr(SplitFormsTests.Consultar(St, "SELECT CodigoDoDocumentoNoSaft FROM tb03Encomendas WHERE Confirmada")(0)))

                ' The order just created is the table's only row.
                Painel.Tabela.Rows(0).Selected = True
                Dim Abertas As List(Of String) = RHPeloMenuTests.Modais(AddressOf Painel.botaoFacturaRecibo3.PerformClick,
                    Sub(Ecra As Form)
                        Dim Levantamento As FrmConverterParaVENDA = TryCast(Ecra, FrmConverterParaVENDA)
                        ' Any other modal is left to Modais unanswered.
                        If Levantamento Is Nothing Then Return
                        Assert.Equal(2, Levantamento.tabelaProdutos.Rows.Count)
                        Levantamento.textoValorCaixa.Text = Levantamento.rodapeTotalGeralaPagar.Text
                        ' Read before the click, because the click may close the form. The value
                        ' is asserted after the Using block.
                        Confirmar = Levantamento.botaoConfirmarSo.Enabled
                        Levantamento.botaoConfirmarSo.PerformClick()
                    End Sub)
                Assert.Contains("FrmConverterParaVENDA", Abertas)
            End Using
            Assert.True(Confirmar)
            Assert.True(CBool(SplitFormsTests.Consultar(St, "SELECT FoiEfectivada FROM tb03Encomendas")(0)))
            Assert.StartsWith("FR ", CStr(SplitFormsTests.Consultar(St, "SELECT CodigoFacturaAGT FROM tb03Encomendas")(0)))
            ' 1000 + 500 = 1500, the FR value for both items.
            Assert.Equal(1500.0, CDbl(SplitFormsTests.Consultar(St, "SELECT ValorVenda FROM tb03VendasMercadoria WHERE TipoDeEmissao = 'FR' AND Confirmada")(0)))
        Finally
            VARIAVEIS_DE_CONEXAO.dalbenia = Ligacao
            VendaFRTests.FecharCaixa(Gostos, Antes)
        End Try
    End Sub

End Class
