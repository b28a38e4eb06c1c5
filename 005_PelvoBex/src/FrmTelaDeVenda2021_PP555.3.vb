Imports System.Data.SqlClient
Imports Lanrobex.CONTROLER_SMART
Partial Public Class FrmTelaDeVenda2021_PP555
    Inherits System.Windows.Forms.Form

    '=======================================================================================
    Private Sub EFECTUAR_DESCONTO()
        Dim OBJECTO_ACORDOS As New FrmAcordos
        ' The dialog works on the sale by its code and receives the tax-inclusive total as text.
        OBJECTO_ACORDOS.rodapeCodigoVenda.Text() = rodapeCodigoFactura.Text
        OBJECTO_ACORDOS.rodapeValorDaVenda.Text() = rodapeTotalGeralComImposto.Text
        OBJECTO_ACORDOS.rodapeActividade.Text() = "PPVD"

        OBJECTO_ACORDOS.ShowDialog()

        ' The dialog is modal, so this revalidation and reload run only after it closes. The grid
        ' and totals then reflect any discount it applied.
        VALIDAR_VENDA()
        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text())

    End Sub
    '=======================================================================================
    Private Sub EDITAR_ENDERECO_DE_DESCARGA()
        Codigo_do_momento = "Vazio"
        String_do_momento = "Vazio"
        If UCase(Codigo_do_momento) <> "VAZIO" And UCase(Codigo_do_momento) <> "VAZIO" Then

            Dim OBJECTO As New Lanrobex.EnderecosDeCliente(dalbenia.String_de_Conexao, "Cliente")
            Dim ENDERECO_ESCOLHIDO As New Lanrobex.EnderecosDeCliente(dalbenia.String_de_Conexao, "Cliente")

            ENDERECO_ESCOLHIDO = OBJECTO.BUSCAR_UM_ENDERECO_POR_CODIGO(Codigo_do_momento)
            rodapeEnderecoDeDescargaXML.Text() = ENDERECO_ESCOLHIDO.EnderecoXML
            rodapeEnderecoLegivel.Text() = ENDERECO_ESCOLHIDO.EnderecoCompletoCALCULADO


        Else
            MessageBox.Show("O endereço Não foi alterado!", "JALNEVAN/Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub
    '=======================================================================================
    Private Sub ADICIONAR_ESTOQUE()

        ' The label text is converted to Boolean here, so it must hold "True" or "False". Any
        ' other text throws InvalidCastException before the permission check runs.
        Dim LOGICO_SIMULADO As Boolean = rodapeGereStock.Text
        If LOGICO_SIMULADO = True Then

            Dim CODIGO_REFERENTE_AO_NOME As String = rodapeCodigoDaVendaAberta.Text
            Dim NOME_DO_PRODUTO As String = rodapeCodigoProduto.Text
            DETALHAR_UM_PRODUTO(NOME_DO_PRODUTO, 1)

        Else

            Dim PARTE_1 As String = "Está tentando adicionar stock!"
            Dim PARTE_2 As String = "Mas, notamos que não tem permissão para isso."
            Dim PARTE_FINAL As String = _
                PARTE_1 & vbCrLf & _
                PARTE_2 & vbCrLf & vbCrLf & _
                "Por favor, contacte o administrador."

            MessageBox.Show(PARTE_FINAL, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub
    '=======================================================================================
    Private Function ESTE_PRODUTO_TA_NO_SEXTO(ByVal Nome_do_Produto50 As String) As Boolean

        Dim ESTILO_BONITO_do_grid As New DataGridViewCellStyle
        Dim Limite_das_linhas As Integer = tabelaProdutos.Rows.Count
        Dim total_de_itens_derivada_quantidade_e_taxa_imposto As Double = 0
        ' With an empty grid the loop does not run, the count stays 0 and the function returns
        ' False.
        For x As Integer = 0 To Limite_das_linhas - 1

            Dim Chave_Estrangeira = CStr(tabelaProdutos.Rows.Item(x).Cells(1).Value)
            ' The comparison uses UCase on both sides, so "Arroz" matches "ARROZ". Column 1 is
            ' compared with the product text the caller passes in.
            If UCase(Chave_Estrangeira) = UCase(Nome_do_Produto50) Then

                total_de_itens_derivada_quantidade_e_taxa_imposto = total_de_itens_derivada_quantidade_e_taxa_imposto + 1

            Else

            End If

        Next

        ' One match is enough. Two rows for the same product still return just True.
        If total_de_itens_derivada_quantidade_e_taxa_imposto > 0 Then
            Return True
        Else
            Return False
        End If

    End Function
    '=======================================================================================
    Private Sub EDITAR_PRODUTO()

        ' Edit permission comes from this label text, with the same rule that it must read "True"
        ' or "False".
        Dim STRING_SIMULADO As Boolean = rodapeEhChefeDeVendas.Text
        Dim CODIGO_REFERENTE_AO_NOME As String = Nothing
        Dim NOME_DO_PRODUTO As String = Nothing
        If STRING_SIMULADO = True Then

            CODIGO_REFERENTE_AO_NOME = rodapeCodigoFactura.Text
            NOME_DO_PRODUTO = rodapeCodigoProduto.Text
            ' This uses the combo text, not the code label above, so the basket check depends on
            ' what the combo shows at that moment.
            Dim produto_no_sexto As Boolean = ESTE_PRODUTO_TA_NO_SEXTO(comboProduto.Text)

            If produto_no_sexto = False Then

            Else

                Dim PARTE_1 As String = "O produto que pretende excluir está no cesto!"
                Dim PARTE_2 As String = "Exclua ele do cexto e tente novamente."
                Dim PARTE_FINAL As String = _
                    PARTE_1 & vbCrLf & _
                    PARTE_2

                MessageBox.Show(PARTE_FINAL, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If

        Else

            Dim PARTE_1 As String = "Está tentando Editar o produto!"
            Dim PARTE_2 As String = "Mas, notamos que não tem permissão para isso."
            Dim PARTE_FINAL As String = _
                PARTE_1 & vbCrLf & _
                PARTE_2 & vbCrLf & vbCrLf & _
                "Por favor, contacte o administrador."

            MessageBox.Show(PARTE_FINAL, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub
    Private Sub textoPrecoUnitarioVisulizacao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoPrecoUnitarioVisulizacao.Click
        EDITAR_PRODUTO()
    End Sub

    Private Sub botaoAdicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoAdicionar.Click
        String_do_momento = ""
        ' The shared code is cleared before the picker opens so that a code left over from an
        ' earlier pick is not loaded again if the picker closes without choosing.
        Codigo_do_momento = ""

        Dim tela_direita As New FrmClienteTelaDeVenda
        tela_direita.ShowInTaskbar = False
        tela_direita.rodapeEntidade.Text() = "Cliente"
        tela_direita.ShowDialog()


        ' A customer is loaded only when the picker set a non-empty code other than "VAZIO" in any
        ' letter case. Otherwise the current customer stays.
        If UCase(Codigo_do_momento) <> "VAZIO" And Codigo_do_momento <> "" Then

            BUSCAR_E_TETALHAR_CLIENTE(Codigo_do_momento)

        Else

        End If


    End Sub

    Private Sub botaoCambiarEndereco_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoCambiarEndereco.Click

        EDITAR_ENDERECO_DE_DESCARGA()

    End Sub


    Private Sub botaoDescontoGlobal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoDescontoGlobal.Click

        EFECTUAR_DESCONTO()

    End Sub

    Private Sub tabelaProdutos_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabelaProdutos.CellDoubleClick
        ALTERAR_PRECO_OU_QUANTIDADE()
    End Sub

    Private Sub textoAlertaStck_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ADICIONAR_ESTOQUE()

    End Sub

    Private Sub botaoAnular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoAnular.Click

        Dim STRING_SIMULADO As String = "Tem certeza de que deseja cancelar" & vbCrLf & "a emissão deste documento?"
        Dim resposta_ao_sim_e_nao As Boolean = MessageBox.Show _
                (STRING_SIMULADO, "Ango Gestão/Cancelando um documento", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = _
                        Windows.Forms.DialogResult.Yes
        Dim CODIGO_REFERENTE_AO_NOME As String = Nothing
        If resposta_ao_sim_e_nao = True Then

            ' The code is read only after the user answers Yes, so pressing No touches nothing.
            CODIGO_REFERENTE_AO_NOME = rodapeCodigoFactura.Text()
            ' The same flag is reused to hold the delete result. The form closes only when the
            ' delete returns True, so a failed cancel leaves the document open on screen.
            resposta_ao_sim_e_nao = vvvvv.EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA(CODIGO_REFERENTE_AO_NOME)
            If resposta_ao_sim_e_nao = True Then

                MessageBox.Show("A emissão do documento foi cancelada!", "SIGANATA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            Else

                MessageBox.Show("Falha: Não foi possívelmcancelar a venda!")

            End If


        Else


        End If

    End Sub


    Private Sub PausarAEmissãoDoDocumentoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim sim As String = "Esta opção permite manter o documento aberto"
        Dim perg As String = "E posteriormente poderá ser retomada!" & vbCrLf & vbCrLf & _
                "Deseja pausar a emissão do documento?"

        Dim resposta_ao_sim_e_nao As Boolean = _
        (MessageBox.Show((sim + perg), "Confirmação de reinício!", _
                         MessageBoxButtons.YesNo, MessageBoxIcon.Question)) = _
                Windows.Forms.DialogResult.Yes
        ' The form closes without calling the delete, so the open sale stays stored under its
        ' code.
        If resposta_ao_sim_e_nao = True Then
            Me.Close()
        End If

    End Sub

    Private Sub AdicionarComentárioNaFacturaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim OBJECTO As New FrmComentarioDeFT
        OBJECTO.rodapeActividade.Text() = "VD"
        ' The comment dialog is told the document is a proforma of activity "VD", linked by the
        ' open sale code.
        OBJECTO.rodapeEhProforma.Text() = "True"
        OBJECTO.rodapeCodigoVenda.Text() = rodapeCodigoFactura.Text()

        OBJECTO.ShowDialog()

    End Sub

    ''' <summary>
    ''' The callers set the document type ("PP"), the customer and the open pro-forma
    ''' (rodapeCodigoDaVendaAberta, "Vazio" for a new one) before showing the screen. A pro-forma
    ''' takes no payment, so there is no payment method to prepare.
    ''' </summary>
    Private Sub FrmTelaDeVenda2021_PP555_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.rodapeEhChefeDeVendas.Text = "true"
        EhVendaPadrao80 = Me.rodapeEhVendaPadrao.Text
        If EhVendaPadrao80 = True Then
            comboProduto.BackColor = Color.Black
            comboProduto.ForeColor = Color.White
            Me.legendaModoVendaPadrao.Visible = True
        End If
        Dim LADO_PAINEL As String = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.LADO_DO_PAINEL_NA_TELA_DE_VENDAS)
        If LADO_PAINEL = "ESQUERDO" Or LADO_PAINEL = "ESQUERDA" Then
            ContentorEsquerda.Dock = DockStyle.Left
        Else
            ContentorEsquerda.Dock = DockStyle.Right
        End If
        If NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda = True Then
            Me.tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else
            Me.tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        End If
        Me.rodapeCodigoCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa
        PREPARAR_AMBIENTE_AO_CARREGAR()
        LISTAR_PRODUTOS_NO_BOMBO_BOX()
        INICIALIZAR_VENDA()
    End Sub

    ' The minimum-stock indicator blinks while the timer runs.
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Me.indicadorMinimo.Visible = Not Me.indicadorMinimo.Visible
    End Sub

    Private Sub comboMoeda_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboMoeda.SelectedIndexChanged
        DEFINIR_MOEDA()
        CARREGAR_TODOS_DETALHES_DA_VENDA(Me.rodapeCodigoFactura.Text)
        VALIDAR_VENDA()
    End Sub

    ' Enter in the barcode box adds the product read.
    Private Sub TextBox8_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox8.KeyPress
        If e.KeyChar = Chr(13) Then ADICIONAR_PRODUTO_COM_O_LEITOR_DE_BARRAS1()
        VALIDAR_VENDA()
    End Sub

    Private Sub comboProduto_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboProduto.SelectedIndexChanged
        DETALHAR_UM_PRODUTO(pp.BUSCAR_CODIGO_DE_UM_PRODUTO_por_nome(Me.comboProduto.Text), 1)
    End Sub

    ' Enter in the code box looks the product up by its manual code.
    Private Sub textoPesquisaPorCodigo_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles textoPesquisaPorCodigo.KeyPress
        If e.KeyChar <> Chr(13) Then Exit Sub
        If pp.EXISTE_UM_PRODUTO_COM_ESTE_CODIGO_MANUAL(Me.textoPesquisaPorCodigo.Text) Then
            DETALHAR_UM_PRODUTO(Me.textoPesquisaPorCodigo.Text, 3)
        Else
            Me.textoDescricaoProduto.Text = "PRODUTO NÃO ENCONTRADO!"
        End If
    End Sub

    ' The product chosen goes into the pro-forma with the quantity typed, at its price without
    ' discount and tax.
    Private Sub botaoAddProduto_Click(sender As System.Object, e As System.EventArgs) Handles botaoAddProduto.Click
        Dim EscolheuProduto As Boolean = Me.comboProduto.Text.Length > 0 Or Me.textoPesquisaPorCodigo.Text.Length > 1
        If Me.rodapeCodigoProduto.Text = "Vazio" Or Not EscolheuProduto Then
            MessageBox.Show(EU2.Adjectivo & "POR FAVOR SELECCIONE UM PRODUTO", "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        Else
            ADICIONAR_PRODUTO_NO_CESTO(CDbl(Me.rodapePrecoSemDescontoSemImposto.Text), CDbl(Me.TextBox1.Text))
        End If
        VALIDAR_VENDA()
    End Sub

    Private Sub tabelaProdutos_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabelaProdutos.CellClick
        EXCLUIR_OU_VER_LOTEAMENTO()
    End Sub

    ' Confirms the pro-forma when its date is not before the last document's and it holds
    ' products; a pro-forma asks for no payment, so no credit is checked.
    Private Sub botaoConfirmarSo_Click(sender As System.Object, e As System.EventArgs) Handles botaoConfirmarSo.Click
        If CDate(Me.rodapeDataUltmoDocumento.Text) > Now Then
            Dim janela As New FrmRecuouDataBisbilhotando
            janela.ShowDialog()
        ElseIf Me.tabelaProdutos.Rows.Count = 0 Then
            Dim msg As String = EU2.Adjectivo & "Não existem produtos no cexto!" & vbNewLine & "Portanto, a venda não serã confirmada."
            MessageBox.Show(msg, "JALNEVAN/Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        Else
            CONTINUAR_COM_A_VENDA_NOVA()
        End If
    End Sub
End Class
