' Builds and confirms a pro-forma on one screen. On load it reads display preferences and prepares
' the footer. It then fills the product combo and either creates a new pro-forma or reopens an
' open one, and reloads its lines and totals from the database. Hidden footer text boxes
' (rodape...) carry state between methods and dialogs: DETALHAR_UM_PRODUTO writes a product into
' them, and ADICIONAR_PRODUTO_NO_CESTO reads them back to add a line. After any change the sale is
' reloaded with CARREGAR_TODOS_DETALHES_DA_VENDA and checked with VALIDAR_VENDA, which enables
' confirmation. Confirming registers the document, confirms it with the returned number and closes
' the form.
Imports System.Data.SqlClient
Imports Lanrobex
Imports Lanrobex.CONTROLER_SMART
Partial Public Class FrmTelaDeVenda2021_PP555
    Inherits System.Windows.Forms.Form

    '=======================================================================================
    Private Sub EFECTUAR_DESCONTO()
        ' The agreements dialog gets the pro-forma code, its total with tax and the activity
        ' "PPVD" through its footer fields. Once it closes, the screen validates and reloads the
        ' sale so the totals show what the dialog saved.
        Dim OBJECTO_ACORDOS As New FrmAcordos
        OBJECTO_ACORDOS.rodapeCodigoVenda.Text() = rodapeCodigoFactura.Text
        OBJECTO_ACORDOS.rodapeValorDaVenda.Text() = rodapeTotalGeralComImposto.Text
        OBJECTO_ACORDOS.rodapeActividade.Text() = "PPVD"

        OBJECTO_ACORDOS.ShowDialog()

        VALIDAR_VENDA()
        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text())

    End Sub
    '=======================================================================================
    Private Sub EDITAR_ENDERECO_DE_DESCARGA()
        ' Both shared values start as "Vazio". The dialog writes its choice into
        ' Codigo_do_momento, so a value other than "Vazio" after it closes means an address was
        ' picked; otherwise the current address is kept and the message is shown.
        Codigo_do_momento = "Vazio"
        String_do_momento = "Vazio"
        Dim ESCOLHER_ENDERECO As New FrmEscolherEndereco
        ESCOLHER_ENDERECO.rodapeCodigoEntidade.Text() = "Cliente"
        ESCOLHER_ENDERECO.rodapeCodigoCliente.Text() = rodapeCodigoCliente.Text
        ESCOLHER_ENDERECO.ShowDialog()
        If UCase(Codigo_do_momento) <> "VAZIO" And UCase(Codigo_do_momento) <> "VAZIO" Then

            Dim OBJECTO As New Lanrobex.EnderecosDeCliente(dalbenia.String_de_Conexao, "Cliente")
            Dim ENDERECO_ESCOLHIDO As New Lanrobex.EnderecosDeCliente(dalbenia.String_de_Conexao, "Cliente")

            ' ENDERECO_ESCOLHIDO is replaced by the object the lookup returns for the chosen code.
            ENDERECO_ESCOLHIDO = OBJECTO.BUSCAR_UM_ENDERECO_POR_CODIGO(Codigo_do_momento)
            ' The XML form is what confirmation sends as the discharge address; the readable form
            ' is only for display.
            rodapeEnderecoDeDescargaXML.Text() = ENDERECO_ESCOLHIDO.EnderecoXML
            rodapeEnderecoLegivel.Text() = ENDERECO_ESCOLHIDO.EnderecoCompletoCALCULADO


        Else
            MessageBox.Show("O endereço Não foi alterado!", "JALNEVAN/Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub
    '=======================================================================================
    Private Sub ADICIONAR_ESTOQUE()

        ' The footer text becomes a Boolean by implicit conversion, so it must read "True",
        ' "False" or a number.
        Dim LOGICO_SIMULADO As Boolean = rodapeGereStock.Text
        If LOGICO_SIMULADO = True Then

            Dim CODIGO_REFERENTE_AO_NOME As String = rodapeCodigoDaVendaAberta.Text
            Dim NOME_DO_PRODUTO As String = rodapeCodigoProduto.Text
            ' The product in the footer is reloaded by its code (type 1), which refreshes its
            ' price, tax and stock display.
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

        ' Counts the basket rows whose column 1 (the product name) equals the given name, ignoring
        ' case. For example, "arroz" matches a row showing "ARROZ". Any match returns True; an
        ' empty grid returns False.
        Dim ESTILO_BONITO_do_grid As New DataGridViewCellStyle
        Dim Limite_das_linhas As Integer = tabelaProdutos.Rows.Count
        Dim total_de_itens_derivada_quantidade_e_taxa_imposto As Double = 0
        For x As Integer = 0 To Limite_das_linhas - 1

            Dim Chave_Estrangeira = CStr(tabelaProdutos.Rows.Item(x).Cells(1).Value)
            If UCase(Chave_Estrangeira) = UCase(Nome_do_Produto50) Then

                total_de_itens_derivada_quantidade_e_taxa_imposto = total_de_itens_derivada_quantidade_e_taxa_imposto + 1

            Else

            End If

        Next

        If total_de_itens_derivada_quantidade_e_taxa_imposto > 0 Then
            Return True
        Else
            Return False
        End If

    End Function
    '=======================================================================================
    Private Sub EDITAR_PRODUTO()

        ' The permission comes from rodapeEhChefeDeVendas, which the load handler fills from
        ' EUPOSSO.GERIR_PRODUTO as text.
        Dim STRING_SIMULADO As Boolean = rodapeEhChefeDeVendas.Text
        Dim CODIGO_REFERENTE_AO_NOME As String = Nothing
        Dim NOME_DO_PRODUTO As String = Nothing
        If STRING_SIMULADO = True Then

            CODIGO_REFERENTE_AO_NOME = rodapeCodigoFactura.Text
            NOME_DO_PRODUTO = rodapeCodigoProduto.Text
            ' The combo's text is compared with the product names in column 1, not with product
            ' codes.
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
    ''' <summary>
    ''' Clicking the unit price shown runs the product-edit permission and basket check.
    ''' </summary>
    Private Sub textoPrecoUnitarioVisulizacao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoPrecoUnitarioVisulizacao.Click
        EDITAR_PRODUTO()
    End Sub

    Private Sub botaoAdicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoAdicionar.Click
        ' The shared values are cleared to "" before the customer dialog. Both "" and "Vazio"
        ' afterwards mean no customer was chosen.
        String_do_momento = ""
        Codigo_do_momento = ""

        Dim tela_direita As New FrmClienteTelaDeVenda
        tela_direita.ShowInTaskbar = False
        tela_direita.rodapeEntidade.Text() = "Cliente"
        tela_direita.ShowDialog()


        If UCase(Codigo_do_momento) <> "VAZIO" And Codigo_do_momento <> "" Then

            ' This changes only the footer fields. The stored pro-forma gets the new customer at
            ' confirmation, which reads these fields.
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

    ''' <summary>
    ''' The column double-clicked decides what ALTERAR_PRECO_OU_QUANTIDADE does.
    ''' </summary>
    Private Sub tabelaProdutos_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabelaProdutos.CellDoubleClick
        ALTERAR_PRECO_OU_QUANTIDADE()
    End Sub

    Private Sub textoAlertaStck_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ADICIONAR_ESTOQUE()

    End Sub

    Private Sub botaoAnular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoAnular.Click

        Dim STRING_SIMULADO As String = "Tem certeza de que deseja cancelar" & vbCrLf & "a emissão deste documento?"
        ' Only a Yes answer goes on. The same variable then holds whether deleting the unconfirmed
        ' sale worked.
        Dim resposta_ao_sim_e_nao As Boolean = MessageBox.Show _
                (STRING_SIMULADO, "Ango Gestão/Cancelando um documento", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = _
                        Windows.Forms.DialogResult.Yes
        Dim CODIGO_REFERENTE_AO_NOME As String = Nothing
        If resposta_ao_sim_e_nao = True Then

            CODIGO_REFERENTE_AO_NOME = rodapeCodigoFactura.Text()
            resposta_ao_sim_e_nao = vvvvv.EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA(CODIGO_REFERENTE_AO_NOME)
            If resposta_ao_sim_e_nao = True Then

                MessageBox.Show("A emissão do documento foi cancelada!", "SIGANATA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The form closes only after a successful delete; on failure it stays open on the
                ' same pro-forma.
                Me.Close()
            Else

                MessageBox.Show("Falha: Não foi possívelmcancelar a venda!")

            End If


        Else


        End If

    End Sub


    Private Sub PausarAEmissãoDoDocumentoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Closing without deleting leaves the pro-forma unconfirmed in the database. It can be
        ' resumed by opening this screen with its code in rodapeCodigoDaVendaAberta.
        Dim sim As String = "Esta opção permite manter o documento aberto"
        Dim perg As String = "E posteriormente poderá ser retomada!" & vbCrLf & vbCrLf & _
                "Deseja pausar a emissão do documento?"

        Dim resposta_ao_sim_e_nao As Boolean = _
        (MessageBox.Show((sim + perg), "Confirmação de reinício!", _
                         MessageBoxButtons.YesNo, MessageBoxIcon.Question)) = _
                Windows.Forms.DialogResult.Yes
        If resposta_ao_sim_e_nao = True Then
            Me.Close()
        End If

    End Sub

    Private Sub AdicionarComentárioNaFacturaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim OBJECTO As New FrmComentarioDeFT
        ' The comment dialog receives the activity "VD" and the pro-forma flag as the text "True",
        ' plus this document's code.
        OBJECTO.rodapeActividade.Text() = "VD"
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
        ' The permission is stored as text so EDITAR_PRODUTO can convert it back to Boolean.
        Me.rodapeEhChefeDeVendas.Text = CStr(EUPOSSO.GERIR_PRODUTO)
        EhVendaPadrao80 = Me.rodapeEhVendaPadrao.Text
        If EhVendaPadrao80 = True Then
            comboProduto.BackColor = Color.Black
            comboProduto.ForeColor = Color.White
            Me.legendaModoVendaPadrao.Visible = True
        End If
        ' "ESQUERDO" or "ESQUERDA", in any case, docks the panel left; any other value docks it
        ' right.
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
        ' The order matters. INICIALIZAR_VENDA reads rodapeCodigoCaixa set above and the CAE,
        ' series and currency that PREPARAR_AMBIENTE_AO_CARREGAR fills.
        PREPARAR_AMBIENTE_AO_CARREGAR()
        LISTAR_PRODUTOS_NO_BOMBO_BOX()
        INICIALIZAR_VENDA()
    End Sub

    ' The minimum-stock indicator blinks while the timer runs.
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Me.indicadorMinimo.Visible = Not Me.indicadorMinimo.Visible
    End Sub

    Private Sub comboMoeda_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboMoeda.SelectedIndexChanged
        ' DEFINIR_MOEDA writes the new code and rate first, because the reload reads
        ' rodapeCodigoMoeda and rodapeTaxaCambio to build the totals.
        DEFINIR_MOEDA()
        CARREGAR_TODOS_DETALHES_DA_VENDA(Me.rodapeCodigoFactura.Text)
        VALIDAR_VENDA()
    End Sub

    ' Enter in the barcode box adds the product read.
    Private Sub TextBox8_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox8.KeyPress
        ' Only Enter adds the product, but validation runs on every key press.
        If e.KeyChar = Chr(13) Then ADICIONAR_PRODUTO_COM_O_LEITOR_DE_BARRAS1()
        VALIDAR_VENDA()
    End Sub

    Private Sub comboProduto_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboProduto.SelectedIndexChanged
        ' The name chosen is turned into a product code, and the product is then detailed by code
        ' (type 1).
        DETALHAR_UM_PRODUTO(pp.BUSCAR_CODIGO_DE_UM_PRODUTO_por_nome(Me.comboProduto.Text), 1)
    End Sub

    ' Enter in the code box looks the product up by its manual code.
    Private Sub textoPesquisaPorCodigo_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles textoPesquisaPorCodigo.KeyPress
        If e.KeyChar <> Chr(13) Then Exit Sub
        ' The text is checked first, so an unknown code only changes the description instead of
        ' loading a product.
        If pp.EXISTE_UM_PRODUTO_COM_ESTE_CODIGO_MANUAL(Me.textoPesquisaPorCodigo.Text) Then
            DETALHAR_UM_PRODUTO(Me.textoPesquisaPorCodigo.Text, 3)
        Else
            Me.textoDescricaoProduto.Text = "PRODUTO NÃO ENCONTRADO!"
        End If
    End Sub

    ' The product chosen goes into the pro-forma with the quantity typed, at its price without
    ' discount and tax.
    Private Sub botaoAddProduto_Click(sender As System.Object, e As System.EventArgs) Handles botaoAddProduto.Click
        ' A product counts as chosen when the combo has text or the code box holds more than one
        ' character. "Vazio" in rodapeCodigoProduto means nothing has been detailed yet.
        Dim EscolheuProduto As Boolean = Me.comboProduto.Text.Length > 0 Or Me.textoPesquisaPorCodigo.Text.Length > 1
        If Me.rodapeCodigoProduto.Text = "Vazio" Or Not EscolheuProduto Then
            MessageBox.Show(EU2.Adjectivo & "POR FAVOR SELECCIONE UM PRODUTO", "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        Else
            ' TextBox1 must hold a number, since it is converted with CDbl as the quantity.
            ADICIONAR_PRODUTO_NO_CESTO(CDbl(Me.rodapePrecoSemDescontoSemImposto.Text), CDbl(Me.TextBox1.Text))
        End If
        VALIDAR_VENDA()
    End Sub

    Private Sub tabelaProdutos_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabelaProdutos.CellClick
        ' Every cell click goes through; only column 6 acts.
        EXCLUIR_OU_VER_LOTEAMENTO()
    End Sub

    ' Confirms the pro-forma when its date is not before the last document's and it holds
    ' products; a pro-forma asks for no payment, so no credit is checked.
    Private Sub botaoConfirmarSo_Click(sender As System.Object, e As System.EventArgs) Handles botaoConfirmarSo.Click
        ' A last-document date later than now stops confirmation and opens the
        ' FrmRecuouDataBisbilhotando window. For example, a last document dated tomorrow blocks
        ' any pro-forma today.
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
    ''' <summary>
    ''' Footer fields show only in test mode; the pro-forma's date, series (of its document type),
    ''' currency, activity and the date of the last document (which confirmation checks) are set.
    ''' </summary>
    Private Sub PREPARAR_AMBIENTE_AO_CARREGAR()
        Dim EstamosEmTeste As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        ' The hidden footer boxes remain in use while invisible; only their panel is hidden
        ' outside test mode.
        ContentorMeusRodape.Visible = EstamosEmTeste
        rodapeData.Text = Now.Date
        ' The series depends on rodapeCodigoTipoDocumento, which must already be set when the form
        ' loads.
        rodapeCodigoSerie.Text = Seriedor.BUSCAR_SERIE_LOCAL_DESTE_DOCUMENTO(dalbenia.String_de_Conexao, rodapeCodigoTipoDocumento.Text)
        ' The combo is filled after its text is set, so no currency change runs before the pro-forma exists.
        comboMoeda.Text = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda
        rodapeCodigoMoeda.Text = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda
        rodapeTaxaCambio.Text = NAVEGANDO.NÓS_MOEDAS.TaxaDeCambio
        comboMoeda.Items.AddRange(xx1.LISTAR_TODOS_CODIGOS().ToArray())
        rodapeCAE.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Codigo_CAE
        ' Confirmation compares this date with the current time.
        rodapeDataUltmoDocumento.Text = MODULOSAFT.Data_do_Ultimo_documento
    End Sub

    Private Sub LISTAR_PRODUTOS_NO_BOMBO_BOX()
        ' The list is cleared first so repeated calls do not duplicate names.
        comboProduto.Items.Clear()
        comboProduto.Items.AddRange(pp.LISTAR_TODOS_NOMES_DOS_PRODUTOS(False).ToArray())
    End Sub

    ''' <summary>
    ''' A new pro-forma ("Vazio" in rodapeCodigoDaVendaAberta) is created for the customer in the
    ''' footer and its code goes to rodapeCodigoFactura; an open one comes back with its customer.
    ''' </summary>
    Private Sub INICIALIZAR_VENDA()
        ' "Vazio" (in any case) or an empty code means a new pro-forma.
        If UCase(rodapeCodigoDaVendaAberta.Text) = "VAZIO" Or rodapeCodigoDaVendaAberta.Text = "" Then
            ' The customer is detailed first because the creation call reads the name, NIF, phone
            ' and address from the footer.
            BUSCAR_E_TETALHAR_CLIENTE(rodapeCodigoCliente.Text)
            ' The creation call returns the new pro-forma's code. Every later call uses that code
            ' from rodapeCodigoFactura.
            rodapeCodigoFactura.Text = vvvvv.ADICIONAR_VENDA_INICIALIZADA(rodapeCodigoCaixa.Text, NAVEGANDO.NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual, NAVEGANDO.NÓS_GOSTAMOS.DE_GLOBAIS.Ano_Economico_Actual,
                rodapeCodigoCliente.Text, rodapeApelido.Text, Now, rodapeCodigoTipoDocumento.Text, rodapeNIFCli.Text, rodapeTelefoneCliente.Text, "P",
                NAVEGANDO.NÓS_SOMOS.EnderecoXML, rodapeMoradaDoClienteXML.Text, EU2.USER_NAME, EU2.USER_NAME, EU2.NOME_COMPLETO, rodapeCAE.Text, "Aqui")
        Else
            rodapeCodigoFactura.Text = rodapeCodigoDaVendaAberta.Text
            ' A reopened pro-forma keeps its stored customer rather than the one passed in the
            ' footer.
            BUSCAR_E_TETALHAR_CLIENTE(vvvvv.BUSCAR_UMA_VENDA(rodapeCodigoDaVendaAberta.Text).Codigo_Cliente)
        End If
        ' Both branches end by loading lines and totals, so the grid and validation start from the
        ' database.
        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
    End Sub

    ' A pro-forma asks for no payment, so the customer's credit is not shown.
    Private Sub BUSCAR_E_TETALHAR_CLIENTE(ByVal Codigo_do_Cliente50 As String)
        ' Looks the customer up by code under the "Cliente" entity and copies its fields into the
        ' footer.
        Dim CLIE As Cliente = New Cliente(dalbenia.String_de_Conexao, "Cliente").BUSCAR_UM_CLIENTE_POR_CODIGO("Cliente", Codigo_do_Cliente50)
        rodapeCodigoCliente.Text = CLIE.Codigo_Cliente
        rodapeApelido.Text = CLIE.Nome_Cliente
        rodapeApelido2.Text = CLIE.Nome_Cliente
        rodapeMoradaDoClienteXML.Text = CLIE.MoradaDoClienteXML
        ' The discharge address is reset to the customer's address whenever a customer is
        ' detailed, replacing any address chosen earlier.
        rodapeEnderecoDeDescargaXML.Text = CLIE.MoradaDoClienteXML
        rodapeNIFCli.Text = CLIE.Contribuinte
        rodapeTelefoneCliente.Text = CLIE.Telefones_Todos
        rodapeNumeroDeCompras.Text = CLIE.NumeroTotalDeComprasGERAL
    End Sub

    ''' <summary>
    ''' Loads one product (1 by its code, 2 by barcode, 3 by manual code) into the footer the basket
    ''' reads; the stock there is now is only shown, as a pro-forma takes none.
    ''' </summary>
    Private Sub DETALHAR_UM_PRODUTO(ByVal Codigo_do_Produto_Informado50 As String, ByVal Tipo_1Codigo_2Barcode_3ManualCode50 As Integer)
        ' Type 2 searches by barcode and 3 by manual code. Any other number, including 1, searches
        ' by product code.
        Dim produto As Produto = If(Tipo_1Codigo_2Barcode_3ManualCode50 = 2, pp.BUSCAR_UM_PRODUTO_POR_CODIGO_DE_BARRAS(Codigo_do_Produto_Informado50, False),
            If(Tipo_1Codigo_2Barcode_3ManualCode50 = 3, pp.BUSCAR_UM_PRODUTO_POR_CODIGO_MANUAL(Codigo_do_Produto_Informado50, False), pp.BUSCAR_UM_PRODUTO_POR_CODIGO_PRODUTO(Codigo_do_Produto_Informado50, False)))
        With produto
            textoDescricaoProduto.Text = .Designacao
            rodapeCodigoProduto.Text = .CodigoProduto
            rodapePrecoSemDescontoSemImposto.Text = .Preco_de_Venda_sem_Desconto_Sem_Imposto
            rodapeDescontodeUmProduto.Text = .Desconto_Comercial_de_Promocao
            rodapeTaxaDesconto.Text = .TaxaDesconto_de_Promocao
            rodapePrecoComDescontoSemIVA.Text = .Preco_de_Venda_com_Desconto_Sem_Imposto
            rodapeTaxaDoIVA.Text = .Taxa_do_IVA
            rodapeIVA.Text = .Imposto_de_Consumo
            rodapePrecoComDescontoComIVA.Text = .Preco_de_Venda_Com_Desconto_Com_Imposto
            ' Only this display is formatted, with group separators and two decimals; the footer
            ' keeps the raw values the basket reads.
            textoPrecoUnitarioVisulizacao.Text = .Preco_de_Venda_Com_Desconto_Com_Imposto.ToString("#,##0.00")
            rodapeValeIva.Text = .Vale_IVA
            rodapeCodigoMotivo.Text = .CodigoMotivo
            rodapeMotivo.Text = .Nome_motivo
            rodapeUnidade.Text = .Nome_Unidade
            rodapeTempodeGarantia.Text = .TempoDeGarantia
            rodapeCodigoImposto.Text = .CodigoDoImpostoAGT
            rodapeNomeImposto.Text = .NomeDoImposto
            rodapeCodigoCategoriaImposto.Text = .CodigoCategoriaImposto
        End With
        ' The stock figure is read at the moment of detailing and is only displayed.
        textoStockExistente.Text = "Stock: " & st.BUSCAR_QUANTIDADE_EXISTENTE_NO_ESTOQUE_DESTE_PRODUTO_AGORA(produto.CodigoProduto)
    End Sub

    ''' <summary>
    ''' The product in the footer goes on the pro-forma at the price given: a new line, or more of
    ''' the line it already has.
    ''' </summary>
    Private Sub ADICIONAR_PRODUTO_NO_CESTO(ByVal NovoPreco50 As Double, ByVal Quantidade50 As Double)
        ' A zero or negative quantity is rejected before anything is written.
        If Quantidade50 <= 0 Then
            MessageBox.Show("A quantidade deve ser maior que zero!")
            Exit Sub
        End If
        Dim CodigoProforma As String = rodapeCodigoFactura.Text
        Dim CodigoProduto As String = rodapeCodigoProduto.Text
        ' Each product has one line per pro-forma. An existing line only gets more quantity, so
        ' NovoPreco50 is used only when a new line is created.
        If dv.JA_EXISTE_ESTE_PRODUTO_NO_SEXTO(CodigoProforma, CodigoProduto) Then
            dv.INCREMENTAR_QUANTIDADE(dv.BUSCAR_CODIGO_ITEM_DESTE_PRODUTO_E_DESTA_VENDA(CodigoProforma, CodigoProduto), CodigoProforma, CodigoProduto, Quantidade50)
        Else
            ' The VAT rate is passed only when rodapeValeIva is True; otherwise the rate sent is
            ' 0.
            dv.ADICIONAR1(CodigoProforma, CodigoProduto, textoDescricaoProduto.Text, NovoPreco50, Quantidade50, CDbl(rodapeIVA.Text),
                          If(CBool(rodapeValeIva.Text), CDbl(rodapeTaxaDoIVA.Text), 0), CDate(rodapeData.Text), rodapeDescontodeUmProduto.Text, rodapeUnidade.Text,
                          rodapeMotivo.Text, rodapeCodigoMotivo.Text, rodapeTempodeGarantia.Text, rodapeCodigoImposto.Text, rodapeNomeImposto.Text,
                          rodapeCodigoCategoriaImposto.Text, CDbl(rodapeTaxaDesconto.Text))
        End If
        ' The financial discount is cleared here; the reload then writes the stored value back.
        rodapeTotalGeralDescontoFinanceiro.Text = "0"
        CARREGAR_TODOS_DETALHES_DA_VENDA(CodigoProforma)
    End Sub

    ' The barcode read in TextBox8 adds one unit of its product.
    Private Sub ADICIONAR_PRODUTO_COM_O_LEITOR_DE_BARRAS1()
        ' An empty code from the barcode lookup means no product has that barcode.
        If pp.BUSCAR_CODIGO_DE_UM_PRODUTO_por_CODIGO_DE_BARRAS(TextBox8.Text) <> "" Then
            DETALHAR_UM_PRODUTO(TextBox8.Text, 2)
            ADICIONAR_PRODUTO_NO_CESTO(CDbl(rodapePrecoSemDescontoSemImposto.Text), 1)
        Else
            textoDescricaoProduto.Text = "PRODUTO NÃO ENCONTRADO!"
        End If
        ' The box is emptied in both cases so the next scan starts clean.
        TextBox8.Text = ""
    End Sub

    ''' <summary>
    ''' The pro-forma's lines (0 number, 1 product, 2 unit price, 3 quantity, 4 total, 5 item, 8
    ''' product code) and its totals, in the document's currency.
    ''' </summary>
    Private Sub CARREGAR_TODOS_DETALHES_DA_VENDA(ByVal Codigo_Venda50 As String)
        Dim Moeda As String = rodapeCodigoMoeda.Text
        ' Formatar keeps the currency read above, so all legends use the same code even if the
        ' footer changes later.
        Dim Formatar = Function(Valor As Double) Converter.COLOCAR_NO_FORMATO_CLIENTE(Valor, True, Moeda, 4)
        ' The totals are calculated for this pro-forma in the chosen currency, with the rate
        ' rounded to four decimals.
        Dim Totais As New VendaDetalheProfResumoGeral2(dalbenia.String_de_Conexao, Codigo_Venda50, Moeda, Converter.DEFINIR_PRECISAO_DECIMAL(rodapeTaxaCambio.Text, 4))
        ' The grid is rebuilt from the database on every load instead of being edited in place.
        tabelaProdutos.Rows.Clear()
        For Each Item As ProformaDetalhes555 In dv.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_Venda50)
            tabelaProdutos.Rows.Add(tabelaProdutos.Rows.Count + 1, Item.NomeDoProduto, Converter.COLOCAR_NO_FORMATO_CLIENTE(Item.PU_Comm_Imposto, False, Moeda, 4),
                                    Item.Quantidade, Converter.COLOCAR_NO_FORMATO_CLIENTE(Item.PT_com_IMposto, False, Moeda, 4), Item.CodigoItem, Nothing, "Lotes", Item.CodigoProduto)
        Next
        tabelaProdutos.ClearSelection()
        rodapeTotalDeItens.Text = tabelaProdutos.Rows.Count
        With Totais
            rodapeTotalGeralCMV.Text = .TotalCurstoDasExistencias
            rodapeTotalGeralSemDesconto.Text = .TotalSemDescontos
            rodapeTotalGeralDescontoComercial.Text = .TotalDescontoComercial
            rodapeTotalGeralDescontoFinanceiro.Text = .TotalDescontoFinanceiro
            rodapeTotalGeralComImposto.Text = .TotalComDescontoComercialComIva
            rodapeTotalGeralComDescontoFinanceiro.Text = .TotalComDescontoFinanceiro
            rodapeTotalGeralDebitoOuCredito.Text = .ValorDebitoOuCredito
            rodapeTotalGeralTributavel.Text = .TotalTributavel
            rodapeTotalGeralIva.Text = .TotalDoIva
            rodapeValorAdiantado.Text = .ValorAdiantado
            rodapeAcordosXML.Text = CStr(.AcordosXML)
            rodapeTotalGeralaPagar.Text = .TotalFinalaPagarAOA
            rodapeTotalGeralaPagarUSD.Text = .TotalFinalaPagarUSD
            legendaPrecoTotal.Text = Formatar(.TotalSemDescontos)
            legendaDesconto.Text = Formatar(.TotalDescontoComercial)
            legendaIVA.Text = Formatar(.TotalDoIva)
            legendaDescontoGlobal.Text = Formatar(.TotalDescontoFinanceiro)
            ' With AOA as the currency (in any case) the AOA total is shown; any other currency
            ' shows the USD total.
            legendaPrecoFinal2.Text = Formatar(If(UCase(Moeda) = "AOA", .TotalFinalaPagarAOA, .TotalFinalaPagarUSD))
        End With
        ' The currency XML is built after the totals so it uses the freshly loaded USD total.
        DEFINIR_MOEDA()
    End Sub

    Private Sub DEFINIR_MOEDA()
        ' The combo's code is used when it has text; otherwise the footer's code is used. The
        ' lookup returns a Moeda for that code.
        Dim Escolhida As Moeda = xx1.BUSCAR_UM_IMPOSTO_POR_CODIGO(If(comboMoeda.Text = "", rodapeCodigoMoeda.Text, comboMoeda.Text))
        rodapeCodigoMoeda.Text = Escolhida.CodigoMoeda
        rodapeTaxaCambio.Text = Escolhida.TaxaDeCambio
        ' The XML takes the currency code, the USD total rounded to four decimals and the rate.
        rodapeMoedaXML.Text = MoedaAGT.CRIAR_MOEDA_XML(Escolhida.CodigoMoeda, Converter.DEFINIR_PRECISAO_DECIMAL(rodapeTotalGeralaPagarUSD.Text, 4), Escolhida.TaxaDeCambio)
    End Sub

    ' Column 6 of a line takes it off the pro-forma; its lines have no lots (column 7).
    Private Sub EXCLUIR_OU_VER_LOTEAMENTO()
        ' Nothing happens unless a cell in column 6 is selected.
        If tabelaProdutos.SelectedCells.Count = 0 OrElse tabelaProdutos.SelectedCells(0).ColumnIndex <> 6 Then Exit Sub
        Dim Linha As DataGridViewRow = tabelaProdutos.Rows(tabelaProdutos.SelectedCells(0).RowIndex)
        ' The line is removed by its product code (column 8) and item code (column 5).
        If Not ff1.EXCLUIR_ITEM1(CStr(Linha.Cells(8).Value), CStr(Linha.Cells(5).Value), EU2.USER_NAME, EU2.USER_NAME, False) Then
            MessageBox.Show("Não foi possível excluir este item!" & vbNewLine & "Por favor, tente novamente", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ' The sale is reloaded even after a failed delete, so the grid always matches the
        ' database.
        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
        VALIDAR_VENDA()
    End Sub

    ' Column 1 opens the product to edit it, column 3 asks for a new quantity; the line is then
    ' written again at the product's price.
    Private Sub ALTERAR_PRECO_OU_QUANTIDADE()
        If tabelaProdutos.SelectedCells.Count = 0 Then Exit Sub
        Dim Coluna As Integer = tabelaProdutos.SelectedCells(0).ColumnIndex
        Dim Linha As DataGridViewRow = tabelaProdutos.Rows(tabelaProdutos.SelectedCells(0).RowIndex)
        ' The current quantity is kept in case column 1 is chosen, since re-adding the line needs
        ' it.
        Dim Quantidade As String = CStr(Linha.Cells(3).Value)
        If Coluna = 1 And EUPOSSO.GERIR_PRODUTO Then
            Dim Editor As New F02ProdutosPro
            Editor.rodapeCodigoProduto.Text = CStr(Linha.Cells(8).Value)
            Editor.ShowDialog()
        ElseIf Coluna = 3 Then
            ' An InputBox that is cancelled returns "". That fails IsNumeric below, so the line is
            ' left as it was.
            Quantidade = InputBox("DIGITE A QUANTIDADE:", "Alterando a quantidade:")
        End If
        ' And binds tighter than Or, so the test reads (column 1 with permission) or column 3. The
        ' numeric, positive and delete tests follow, and the old line is deleted only when all of
        ' them pass.
        If (Coluna = 1 And EUPOSSO.GERIR_PRODUTO Or Coluna = 3) AndAlso IsNumeric(Quantidade) AndAlso CDbl(Quantidade) > 0 AndAlso
           ff1.EXCLUIR_ITEM1(CStr(Linha.Cells(8).Value), CStr(Linha.Cells(5).Value), EU2.USER_NAME, EU2.USER_NAME, False) Then
            ' The product is detailed again from the database, so a price or tax changed in the
            ' editor reaches the new line.
            DETALHAR_UM_PRODUTO(CStr(Linha.Cells(8).Value), 1)
            ADICIONAR_PRODUTO_NO_CESTO(CDbl(rodapePrecoSemDescontoSemImposto.Text), CDbl(Quantidade))
        End If
        VALIDAR_VENDA()
    End Sub

    ' A pro-forma may be confirmed when it holds products and its discount is not negative.
    Private Sub VALIDAR_VENDA()
        ' A discount that is not numeric counts as 0.
        Dim Desconto As Double = If(IsNumeric(rodapeTotalGeralDescontoFinanceiro.Text), CDbl(rodapeTotalGeralDescontoFinanceiro.Text), 0)
        ' A negative discount is checked first. For example, -5 with an empty basket shows the
        ' negative-discount message.
        Dim Aviso As String = If(Desconto < 0, "O valor do desconto informado é negativo!", If(tabelaProdutos.Rows.Count = 0, "Não existe produtos no cexto!", "Correcto!"))
        ' The button is enabled only when the message is "Correcto!".
        botaoConfirmarSo.Enabled = Aviso = "Correcto!"
        legendaValidaPagamento.Text = Aviso
        legendaValidaPagamento.ForeColor = If(botaoConfirmarSo.Enabled, Color.Green, Color.Red)
        legendaValidaPagamento.Visible = True
    End Sub

    ''' <summary>
    ''' The pro-forma goes to the AGT register, which numbers and signs it, and is confirmed with that
    ''' number and its totals (nothing is paid on a pro-forma); the screen then closes.
    ''' </summary>
    Private Sub CONTINUAR_COM_A_VENDA_NOVA()
        ' Valor turns footer text that is not numeric into 0, so empty totals are sent as zero.
        Dim Valor = Function(Texto As String) If(IsNumeric(Texto), CDbl(Texto), 0)
        ' There is no payment on a pro-forma: the payment XML is "Vazio", debit is 0 and the
        ' debit-or-credit total goes in as credit.
        Dim Proforma As New FinalizacaoDeVenda With {
            .CodigoVenda = rodapeCodigoFactura.Text, .CodigoCliente = rodapeCodigoCliente.Text, .NomeCliente = rodapeApelido.Text, .NIF = rodapeNIFCli.Text,
            .TelefoneCliente = rodapeTelefoneCliente.Text, .CodigoTipoDoc = rodapeCodigoTipoDocumento.Text, .CaeAGT = rodapeCAE.Text, .Serie = rodapeCodigoSerie.Text,
            .Username = EU2.USER_NAME, .DataVenda = Now.Date, .DataHoraVenda = Now, .DataDataEntrega = Now, .EhProForma50 = True,
            .EnderecoCargaXML = NAVEGANDO.NÓS_SOMOS.EnderecoXML, .EnderecoDescargaXML = rodapeEnderecoDeDescargaXML.Text, .FormasDePagamentoAgtXML = "Vazio",
            .MoedaXML = rodapeMoedaXML.Text, .AcordosXML = rodapeAcordosXML.Text, .OrderReferencesXML50 = "Vazio", .ReferencesXML50 = "Vazio",
            .TotalBrutoSemDescontoComercial = Valor(rodapeTotalGeralSemDesconto.Text), .TotalDescontoComercial = Valor(rodapeTotalGeralDescontoComercial.Text),
            .TotalBrutoComDescontoComercial = Valor(rodapeTotalGeralSemDesconto.Text) - Valor(rodapeTotalGeralDescontoComercial.Text),
            .TotalIVA = Valor(rodapeTotalGeralIva.Text), .TotalBrutoComIVA = Valor(rodapeTotalGeralComImposto.Text), .Debito = 0, .Credito = Valor(rodapeTotalGeralDebitoOuCredito.Text),
            .Dalbenia_NsabiYeto50 = dalbenia.NsabiYamePrivada}
        ' Registering runs first because confirmation needs the document code and the four
        ' characters it returns.
        Dim Assinatura As PreAssinatura = gggg.ADICIONAR_VENDA(Proforma)
        ' The payment positions are sent as zeros, and the term and instalments come from the
        ' footer.
        If vvvvv.CONFIRMAR_VENDA_ACTUALIZANDO_A2(rodapeCodigoCaixa.Text, NAVEGANDO.NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual, Assinatura.Codigo_do_documentoAgt, Proforma.CodigoVenda,
                Proforma.CodigoCliente, Proforma.NomeCliente, Proforma.TotalBrutoSemDescontoComercial, Proforma.TotalIVA, CInt(Valor(rodapePrazo.Text)), 0, 0, 0, 0, 0,
                CInt(Valor(rodapeNumeroPrestacoes.Text)), Valor(rodapeTotalGeralCMV.Text), Proforma.TotalDescontoComercial, Valor(rodapeTotalGeralDescontoFinanceiro.Text),
                Proforma.CodigoTipoDoc, Proforma.NIF, Proforma.TelefoneCliente, Valor(rodapeTotalGeralTributavel.Text), Assinatura.Quatro_caracteres, Now, "Vazio",
                Proforma.EnderecoDescargaXML, rodapeMoradaDoClienteXML.Text, "P", EU2.USER_NAME, EU2.USER_NAME, False, rodapeCodigoMoeda.Text, Valor(rodapeTaxaCambio.Text),
                "Vazio", "Vazio", rodapeCAE.Text, "Aqui") Then
            MessageBox.Show("Documento emitido: " & Assinatura.Codigo_do_documentoAgt, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The screen closes only on success; on failure it stays open with the pro-forma still
            ' unconfirmed.
            Me.Close()
        Else
            MessageBox.Show("Falha: Não foi possível concluir a pró-forma!", "JALNEVAN/Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
End Class
