Imports Lanrobex
Imports Bunifu.Framework.UI
Imports System.Data.SqlClient
Imports System.Math


Partial Public Class F02TelaDeVendaMBrisalor
    Inherits System.Windows.Forms.Form


    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        If NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda Then
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        End If
        ' The type is compared in upper case, so "ft" also matches. Any type other than FT or FR
        ' gets the VD series.
        If UCase(rodapeCodigoTipoDocumento.Text) = "FT" Then
            rodapeCodigoSerie.Text = Seriedor.BUSCAR_SERIE_LOCAL_DESTE_DOCUMENTO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "FT")
        ElseIf UCase(rodapeCodigoTipoDocumento.Text) = "FR" Then
            rodapeCodigoSerie.Text = Seriedor.BUSCAR_SERIE_LOCAL_DESTE_DOCUMENTO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "FR")
        Else
            rodapeCodigoSerie.Text = Seriedor.BUSCAR_SERIE_LOCAL_DESTE_DOCUMENTO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "VD")
        End If
        ContraRelatorio.Dock = DockStyle.Fill
        rodapeCodigoCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa
        PREPARAR_AMBIENTE_AO_CARREGAR()
        LISTAR_PRODUTOS_NO_BOMBO_BOX()
        INICIALIZAR_VENDA()
        CARREGAR_factura_de_venda()

    End Sub

    Private Function REGISTAR_DOCUMENTO_NA_AGT1(Codigo_da_Venda50 As String, Codigo_Cli80 As String, TotalSemDesconto50 As Double, TotalDeconto50 As Double,
                                                TotalImposto50 As Double, Valor_Debito80 As Double, Valor_Credito80 As Double, Data_Envio50 As DateTime, Formas_de_Pagamento50 As String) As Lanrobex.PreAssinatura
    End Function


    Private Sub CONTINUAR_COM_A_VENDA_NOVA()

        Dim CodigoConstaEDebito As Double = CDbl(rodapeDebitoOuCredito.Text)
        Dim Valor_Credito As Double = 0
        Dim Valor_Debito As Double = CodigoConstaEDebito

        Dim vc = "P"

    End Sub

    Private Sub CONFIRMAR_PAGAMENTO()

    End Sub


    Private Sub botaoAddProduto_Click(sender As System.Object, e As System.EventArgs) Handles botaoAddProduto.Click

        ' "Vazio" is the product code label while no product has been picked.
        If textoCodigoProduto.Text <> "Vazio" And comboProduto.Text.Length > 0 Then 'para evitar que botao de adicao seja accionado estando vazio
            ADICIONAR_PRODUTO_NO_CESTO()
        Else
            Dim Combinador As String = EU2.Adjectivo + "POR FAVOR SELECCIONE UM PRODUTO"
            MessageBox.Show(Combinador, "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub textoCodigoScanneado_KeyPress(sender As Object, e As KeyPressEventArgs) Handles textoCodigoScanneado.KeyPress

        ' The scanner ends each code with Enter, so only that key adds the product.
        If e.KeyChar = ChrW(13) Then 'considerando recebe a tecla enter 
            ADICIONAR_PRODUTO_COM_O_LEITOR_DE_BARRAS()
        End If

    End Sub

    Private Sub comboProduto_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboProduto.SelectedIndexChanged

        ' This goes through pp, the shared Produto object, so pp must be set before the list can
        ' change selection.
        Dim Codigo_produto As String = pp.BUSCAR_CODIGO_DE_UM_PRODUTO_por_nome(comboProduto.Text)
        DETALHAR_UM_PRODUTO(Codigo_produto)

    End Sub

    Private Sub ExcluirEsteProdutoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExcluirEsteProdutoToolStripMenuItem.Click

        ' Column 1 holds the product code and column 3 the quantity. With no row selected,
        ' SelectedRows(0) throws, and a quantity that is not a whole number makes CInt throw.
        Dim CODIGO As String = tabelaProdutos.SelectedRows(0).Cells(1).Value
        Dim QTD1 As String = tabelaProdutos.SelectedRows(0).Cells(3).Value
        ECLUIR_ITEM_DA_LISTA(CODIGO, CInt(QTD1))

    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick

        ' Each tick flips the visibility, so the indicator blinks at the timer interval.
        If indicadorMinimo.Visible Then
            indicadorMinimo.Visible = False
        Else
            indicadorMinimo.Visible = True
        End If
    End Sub

    Private Sub textoNome_OnValueChanged(sender As System.Object, e As System.EventArgs) Handles textoNome.OnValueChanged

        rodapeApelido.Text = textoNome.Text
    End Sub


    Private Sub botaoImprimir_Click(sender As System.Object, e As System.EventArgs) Handles botaoImprimir.Click

        ' The form closes after the dialog whether or not anything was printed.
        Relatorio.PrintDialog()

        Me.Close()
    End Sub

    Private Sub botaoVender_Click(sender As System.Object, e As System.EventArgs) Handles botaoVender.Click

        CONFIRMAR_PAGAMENTO()

    End Sub

    Private Sub botaoNaoImprimir_Click(sender As System.Object, e As System.EventArgs) Handles botaoNaoImprimir.Click

        Me.Close()

    End Sub

    Private Sub botaoCancelarVenda_Click(sender As System.Object, e As System.EventArgs) Handles botaoCancelarVenda.Click

        ' The unconfirmed sale is only deleted once the basket is empty. Products still in the
        ' basket keep the screen open.
        If tabelaProdutos.RowCount > 0 Then
            MessageBox.Show("Não é possível sair desta tela, porque existem produtos no sexto" + vbNewLine +
                            "Remova primeiro os produtos do cesto e tente novamente",
                            "Confrmação de saída", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else

            Dim Codigo_Fact = rodapeCodigoFactura.Text
            vv.EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA(Codigo_Fact)
            Me.Close()
        End If

    End Sub

    Private Sub botaoVerLotes_Click(sender As System.Object, e As System.EventArgs) Handles botaoVerLotes.Click


    End Sub


    ''' <summary>
    ''' Recomputes the amount to pay and the change from the footer values. It runs each time the
    ''' cash or the discount changes. Example: total 1000, discount 150 and cash 1000 give 850 to
    ''' pay and 150 change.
    ''' </summary>
    Private Sub CALCULAR_VALORES_FINAIS()


        'OPERACOES NECESSARIAS PARA O RODAPE
        Dim Desconto = 0.0
        If rodapeDescontoFinanceiro.Text <> "" Then Desconto = CDbl(rodapeDescontoFinanceiro.Text) 'quando não ha desconto
        Dim ValorDoCaixa = 0.0
        If textoValorCaixa.Text <> "" Then ValorDoCaixa = CDbl(textoValorCaixa.Text) 'quando não foi digitado valor no preço a pagar
        ' The total has no empty check, unlike the discount and the cash. It must always hold a
        ' number, or CDbl throws.
        Dim PrecoComIVAOriginal = CDbl(rodapeTotalBrutoComIVA.Text)
        Dim PrecoAPagar As Double = PrecoComIVAOriginal - Desconto 'redefinir o valor total a apagar apos desconto

        ' A discount larger than the total makes the amount to pay zero, so the amount to pay is
        ' never negative.
        If Desconto > PrecoComIVAOriginal Then
            PrecoAPagar = 0
        End If

        ' This goes negative when the cash is less than the amount to pay. It is shown as it is.
        Dim ValorDoTroco = ValorDoCaixa - PrecoAPagar

        rodapeValorEntregue.Text = ValorDoCaixa
        rodapeValorTroco.Text = ValorDoTroco 'carrega o valor que resultou da conta para troco
        rodapeValorCaixa.Text = PrecoAPagar 'carrega o valor que resultou da conta para valor total a apagar
        ' With the "#,###.00" pattern, 1234.5 shows as "1,234.50 KZ", with separators following
        ' the current culture.
        legendaTroco.Text = ValorDoTroco.ToString("#,###.00 KZ")

        rodapeValorApagar.Text = PrecoAPagar
        textoPrecoAPagarlVisualizacao.Text = PrecoAPagar.ToString("#,###.00 KZ")
    End Sub

    Private Sub textoValorCaixa_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoValorCaixa.TextChanged
        CALCULAR_VALORES_FINAIS()

    End Sub

    Private Sub textoDesconto_OnValueChanged(sender As System.Object, e As System.EventArgs) Handles textoDesconto.OnValueChanged

        ' The footer is copied first because CALCULAR_VALORES_FINAIS reads the discount from the
        ' footer, not from this textbox.
        rodapeDescontoFinanceiro.Text = textoDesconto.Text
        CALCULAR_VALORES_FINAIS()
    End Sub

End Class
