' Event handlers and helpers of a room sale form. On load it fills the payment forms, currencies,
' rooms and the chosen room's services, runs cadastrar_novo, sets the window title by document
' type and loads the sale's lines. Choosing a room lists its category's services, and choosing a
' service looks up its code and details before Button1 adds it. The footer labels (sale code,
' document type, credit, term, payment form) hold the state that confirmation, cancellation and
' each reload read. Payment, currency and payments-grid changes rewrite those labels and rerun
' ENTREGAR_VALOR.
Imports Lanrobex
Imports PelvoBex.NAVEGANDO

Partial Public Class FrmTelaDeVendaQuarto

    Inherits System.Windows.Forms.Form

    Private Sub SELECCIONAR_FORMA()
        ' Each change of payment form disables confirmation and zeroes the delivered value;
        ' nothing in this method enables the button again.
        botaoConfirmarSo.Enabled = False
        rodapeValorEntregue.Text = "0"

        If ComboFormaDePagamento.Text <> "Múltiplas Formas" Then

            PanelMultiplosPagamentos.Visible = False
            PanelEsquerdaCaixa.Visible = True

            Dim b As New FormasDePagamentoBD(dalbenia.String_de_Conexao)
            Dim a As String = ComboFormaDePagamento.Text
            ' An empty choice or a single space falls back to Numerário; two spaces would be
            ' looked up as typed.
            If (ComboFormaDePagamento.Text = "") Or (ComboFormaDePagamento.Text = " ") Then
                a = "Numerário"
            End If
            ' The result of dd.BUSCAR_UMA_FORMA replaces the object built above, and its
            ' designation, account and AGT code fill the footer.
            b = dd.BUSCAR_UMA_FORMA(a)
            rodapeFormasDePagamento.Text = b.Designacao
            rodapeContaFormaPagamento.Text = b.ContaRelacionada
            rodapeCodigoForma.Text = b.CodigoAGT

            Dim t As FormaDePgmtDaFacturaresumo
            t = New FormaDePgmtDaFacturaresumo
            ' Builds a summary from the form and the total to pay; its Texto overwrites the plain
            ' designation just written to the footer.
            t = ModoPgmtoConverter.DE_NUMEROS_PARA_XML_E_TOTAIS(b.Designacao, b.CodigoAGT, b.ContaRelacionada, rodapeTotalGeralaPagar.Text)
            rodapeFormasDePagamento.Text = t.Texto

            Dim valor As Double = 0
            ' Non-numeric cash text counts as 0, so "abc" gives a delivered value of 0 while
            ' "1500" gives 1500.
            If IsNumeric(textoValorCaixa.Text) Then
                valor = textoValorCaixa.Text
            End If
            rodapeValorEntregue.Text = valor

        Else

            ' Multiple forms swap the cash panel for the payments grid and mark all three footer
            ' payment fields as Múltiplas.
            PanelMultiplosPagamentos.Visible = True
            PanelEsquerdaCaixa.Visible = False
            rodapeFormasDePagamento.Text = "Múltiplas"
            rodapeContaFormaPagamento.Text = "Múltiplas"
            rodapeCodigoForma.Text = "Múltiplas"

            textoValorCaixa.Text = ""
            rodapeValorEntregue.Text = "0"
        End If


        ' The sale is reloaded first and visibility applied last, so for FT, PP and OR the
        ' document-type rule hides the cash fields again and resets them, whatever was set above.
        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
        CONTROLAR_VISIBILIDADE()
    End Sub

    Private Sub DEFINIR_TITULO_DO_RELATORIO()
        Dim tipoDeDocumento As String = "DOCUMENTO"
        Dim mm As String = rodapeCodigoTipoDocumento.Text

        ' The type code is compared upper-cased, so "fr" gives FACTURA RECIBO; PP uses the
        ' configured proforma name, and any other code keeps DOCUMENTO.
        If UCase(mm) = "FT" Then
            tipoDeDocumento = "FACTURA"

        ElseIf UCase(mm) = "FR" Then
            tipoDeDocumento = "FACTURA RECIBO"

        ElseIf UCase(mm) = "PP" Then
            tipoDeDocumento = UCase(NÓS_GOSTAMOS.DE_FACTURAS_de_PS.NomeDaProforma)

        End If

        Dim titulo1 As String = "ANGO GESTÃO/EMITINDO  " & "[" & tipoDeDocumento & "]"
        Me.Text = titulo1

    End Sub
    Private Sub FrmTelaDeVendaQuarto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Order matters: initial loading creates the sale and fills the footer codes that the
        ' title and the final reload of lines read.
        CARREGAMENTO_INICIAL()
        PREPARAR_PAGAMENTOS()
        DEFINIR_TITULO_DO_RELATORIO()
        ' Runs last, so the lines and delivered value reflect everything set during loading.
        adicionar_item_de_facto()

    End Sub

    Private Sub ExcluirEsteProdutoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExcluirEsteProdutoToolStripMenuItem.Click
        ECLUIR_ITEM_DA_LISTA()
    End Sub

    Private Sub ComboFormaDePagamento_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboFormaDePagamento.SelectedIndexChanged
        SELECCIONAR_FORMA()
    End Sub

    Private Sub comboMoeda_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboMoeda.SelectedIndexChanged
        DEFINIR_MOEDA()
        ' Reloads after changing currency so the listed amounts are recomputed for it.
        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
    End Sub

    Private Sub textoValorCaixa_TextChanged(sender As Object, e As EventArgs) Handles textoValorCaixa.TextChanged
        ENTREGAR_VALOR()
    End Sub

    Private Sub TabelaPagamentos2_MouseLeave(sender As Object, e As EventArgs) Handles TabelaPagamentos2.MouseLeave
        ' Several grid events rerun ENTREGAR_VALOR so the delivered value follows every edit,
        ' including mid-validation; one edit can trigger it more than once.
        ENTREGAR_VALOR()
    End Sub

    Private Sub TabelaPagamentos2_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles TabelaPagamentos2.CellValueChanged
        ENTREGAR_VALOR()
    End Sub

    Private Sub TabelaPagamentos2_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles TabelaPagamentos2.CellValidating
        ENTREGAR_VALOR()
    End Sub

    Private Sub TabelaPagamentos2_CellValidated(sender As Object, e As DataGridViewCellEventArgs) Handles TabelaPagamentos2.CellValidated
        ENTREGAR_VALOR()
    End Sub

    Private Sub botaoConfirmarSo_Click(sender As Object, e As EventArgs) Handles botaoConfirmarSo.Click
        ' CDate throws if the footer date text is not a date; a last-document date later than now
        ' opens a separate dialog instead of selling.
        If CDate(rodapeDataUltmoDocumento.Text) <= Now Then
            Dim Impor_limite As Boolean
            Impor_limite = NÓS_GOSTAMOS.DE_EXPOSICAO.Impor_limite_de_credito

            If tabelaProdutos.Rows.Count > 0 Then
                ' Implicit conversion of footer text to Double throws on non-numeric text.
                Dim controcaoEspantosa120 As Double = rodapeCreditoClienteDisponivel.Text
                Dim controcaoEspantosa12070 As Double = rodapeValorPrazo.Text

                Dim verdadeCredito As Boolean
                ' The sale goes on when credit covers the term value, the type is not FT, or no
                ' limit is imposed; e.g. 50000 available against 60000 on an FT with the limit on
                ' is refused, while the same values on an FR continue.
                verdadeCredito = (controcaoEspantosa120 >= controcaoEspantosa12070) Or UCase(comboTipoDocumento.Text) <> "FT" Or Impor_limite = False

                If verdadeCredito Then
                    Call CONTINUAR_COM_A_VENDA_NOVA()
                Else
                    Dim ola As String = "NÃO É POSSÍVEL CONTINUAR COM A EMISÃO DA FACTURA!"
                    Dim comentario As String = "Porque excedeu o limite máximo de crédito do cliente."
                    Dim msg As String = ola & vbCrLf & comentario
                    MessageBox.Show(msg, "JALNEVAN/Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If

            Else
                Dim ola As String = EU2.Adjectivo & "Não existem produtos no cexto!"
                Dim comentario As String = "Portanto, a venda não serã confirmada."
                Dim msg As String = ola & vbCrLf & comentario
                MessageBox.Show(msg, "JALNEVAN/Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If

        Else
            Dim ai As New FrmRecuouDataBisbilhotando
            ai.ShowDialog()
        End If

    End Sub

    Private Sub botaoAnular_Click(sender As Object, e As EventArgs) Handles botaoAnular.Click

        Dim msg2 As String = "Tem certeza de que deseja cancelar" & vbCrLf & "a emissão deste documento?"
        If MessageBox.Show(msg2, "Ango Gestão/Cancelando a venda", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' The text must read as a Boolean, such as "True" or "False"; other text throws.
            Dim esteEh_Proforma As Boolean = (rodapeEhProforma.Text)
            Dim deletandoAVenda As New VendaServicoMecanico013REAL23(dalbenia.String_de_Conexao, esteEh_Proforma)
            Dim esteFactura As String = rodapeCodigoFactura.Text
            ' The form closes only if the delete succeeds; on failure it stays open with a
            ' warning.
            If deletandoAVenda.EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA(esteFactura) = True Then
                MessageBox.Show("A FACTURA FOI CANCELADA!", "SIGANATA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Close()
            Else
                Dim msg11 As String = "Falha: Não foi possível cancelar a emissão do documento!" & "Verifique os dados e tente novamente."
                MessageBox.Show(msg11, "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            End If


        End If


    End Sub

    Private Sub opcaoExcluirTodosProdutos_Click(sender As Object, e As EventArgs) Handles opcaoExcluirTodosProdutos.Click
        LIMPAR_TODA_TABELA()
    End Sub

    Private Sub RecarregarTabelaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RecarregarTabelaToolStripMenuItem.Click
        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
    End Sub
    Private Sub EDITAR_RESUMIDO()
    End Sub
    Private Sub botaoEditarProduto_Click(sender As Object, e As EventArgs) Handles botaoEditarProduto.Click
        EDITAR_RESUMIDO()
        ' The message asks for the price to be updated or the item removed and re-added; the table
        ' is then reloaded either way.
        MessageBox.Show("Deve-se actualizar o preços do serviço. Ou excluir e depois voltar a adicionar")
        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
    End Sub

    Private Sub EditarOPreçoDoServiçoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditarOPreçoDoServiçoToolStripMenuItem.Click
        EDITAR_SOMENTE_O_PRECO()
    End Sub

    Private Sub MOSTRAR_OU_ESCONDER_CAMPOS_DE_PAGAMENTO()
        Dim c As String = UCase(rodapeCodigoTipoDocumento.Text)
        ' Only FR shows the cash, multiple-payment and change panels; every other type hides all
        ' three.
        If c = "FR" Then
            PanelEsquerdaCaixa.Visible = True
            PanelMultiplosPagamentos.Visible = True
            painelDoTroco.Visible = True
        Else
            PanelEsquerdaCaixa.Visible = False
            PanelMultiplosPagamentos.Visible = False
            painelDoTroco.Visible = False

        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        Dim string1 As String = "Esta opção permite manter o documento aberto"
        Dim string2 As String = "E posteriormente poderá ser retomada!" & vbCrLf & vbCrLf & "Deseja pausar a emissão do documento?"
        Dim msg As String = string1 & string2
        If MessageBox.Show(msg, "Confirmação de reinício!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

            ' Closes without the delete call that botaoAnular uses, so the sale is not removed
            ' here.
            Call Close()
        End If

    End Sub

    Private Sub tabelaProdutos_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles tabelaProdutos.CellDoubleClick
        EDITAR_SOMENTE_O_PRECO()
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Dim novo As New FrmComentarioDeFT
        ' The comment dialog gets the proforma flag, the sale code and the fixed activity PS.
        novo.rodapeEhProforma.Text = rodapeEhProforma.Text
        novo.rodapeCodigoVenda.Text = rodapeCodigoFactura.Text
        novo.rodapeActividade.Text = "PS"

        novo.ShowDialog()

    End Sub

    Private Sub textoApelido2_MouseClick(sender As Object, e As MouseEventArgs) Handles textoApelido2.MouseClick
        ' Clicking clears the CONSUMIDOR FINAL placeholder so a name can be typed; leaving it
        ' empty restores it on validation.
        If UCase(textoApelido2.Text) = "CONSUMIDOR FINAL" Then
            textoApelido2.Text = ""

        End If
    End Sub

    Private Sub textoApelido2_Validated(sender As Object, e As EventArgs) Handles textoApelido2.Validated
        If (UCase(textoApelido2.Text) = "" Or UCase(textoApelido2.Text) = " ") Then
            textoApelido2.Text = "CONSUMIDOR FINAL"
        End If
    End Sub

    Private Sub botaoAddCliente_Click(sender As Object, e As EventArgs) Handles botaoAddCliente.Click
        ' The shared code is reset to Vazio before the dialog, so any other non-empty value (in
        ' any case) afterwards is taken as a client code to load.
        Codigo_do_momento = "Vazio"
        Dim reg As New FrmClienteTelaDeVenda
        reg.ShowInTaskbar = False
        reg.rodapeEntidade.Text = "Cliente"
        reg.ShowDialog()
        If UCase(Codigo_do_momento) <> "VAZIO" And Codigo_do_momento <> "" Then
            BUSCAR_E_TETALHAR_CLIENTE(Codigo_do_momento)
        End If

    End Sub


    Private Sub Panel1_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub
    Private Sub comboServico_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboServico.SelectedIndexChanged
        ' Reads the category footer set when a room was chosen, so the service lookup depends on a
        ' room being selected first.
        Dim CODIGO_DA_CATEGORIA_DO_QUARTO As String = rodapeCodigoCategoriaQuarto.Text
        Dim CODIGO_DO_SERVICO_DO_QUARTO As String = esteServicoDoQuarto80.BUSCAR_CODIGO_DO_SERVICO_DO_QUARTO_POR_NOME_E_categoria(CODIGO_DA_CATEGORIA_DO_QUARTO, comboServico.Text)
        rodapeCodigoServicoDoQuarto.Text = CODIGO_DO_SERVICO_DO_QUARTO
        DETALHAR_UM_PRODUTO17(CODIGO_DO_SERVICO_DO_QUARTO)
    End Sub

    Private Sub comboQuartos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboQuartos.SelectedIndexChanged
        ' The room code comes from its name and the category from that code; both go to the footer
        ' before the services list is refilled.
        Dim CODIGO_DO_QUARTO As String = esteQuarto80.BUSCAR_CODIGO_DE_UM_QUARTO_POR_NOME(comboQuartos.Text)
        Dim CODIGO_DA_CATEGORIA_DO_QUARTO As String = esteQuarto80.BUSCAR_CODIGO_CATEGORIA_DE_UM_QUARTO_POR_CODIGO(CODIGO_DO_QUARTO)
        rodapeCodigoQuarto.Text = CODIGO_DO_QUARTO
        rodapeCodigoCategoriaQuarto.Text = CODIGO_DA_CATEGORIA_DO_QUARTO
        LISTAR_SERVICOS_DESTA_ACTEGORIA(CODIGO_DA_CATEGORIA_DO_QUARTO)

    End Sub



    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ADICIONAR_ITEM()
    End Sub


    ''' <summary>
    ''' Load: payment forms and currencies, the document's term, the new (or open) sale, and the
    ''' services of the room's category.
    ''' </summary>
    Private Sub CARREGAMENTO_INICIAL()
        CONTROLAR_VISIBILIDADE()

        rodapeData.Text = Now()

        LISTAR_FORMA_DE_PAGAMENTO()
        LISTAR_MOEDAS()

        ' Columns are sized to displayed cells when the screen option or the test flag is on.
        If NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda = True Or NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True Then
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        End If

        Select Case UCase(rodapeCodigoTipoDocumento.Text)
            Case "FT"
                ' FT takes its due-date term from configuration and locks the client alias; other
                ' types get term 0 and an editable alias.
                rodapePrazo.Text = NÓS_GOSTAMOS.DE_EXPOSICAO.Tempo_de_Vencimendo_da_factura
                textoApelido2.Enabled = False
            Case Else
                rodapePrazo.Text = "0"
                textoApelido2.Enabled = True
        End Select
        rodapeCodigoCaixa.Text = NÓS_A_NOSA_CAIXA.Codigo_Caixa

        ' Environment preparation runs before cadastrar_novo, and panel visibility by type is
        ' applied after both.
        PREPARAR_AMBIENTE_AO_CARREGAR()
        cadastrar_novo()
        MOSTRAR_OU_ESCONDER_CAMPOS_DE_PAGAMENTO()

        ' The rooms, with the one the rooms panel passed chosen: choosing it sets its category.
        comboQuartos.Items.Clear()
        comboQuartos.Items.AddRange(esteQuarto80.LISTAR_TODOS_NOMES_DE_QUARTOS().ToArray())
        ' Setting the index raises comboQuartos_SelectedIndexChanged, which fills the room and
        ' category codes; a name not found gives -1 and leaves no room selected.
        comboQuartos.SelectedIndex = comboQuartos.Items.IndexOf(esteQuarto80.BUSCAR_NOME_DE_UM_autocarro(rodapeCodigoQuarto.Text))
        ' Lists services for whatever category is in the footer, covering the case where no room
        ' was selected above.
        LISTAR_SERVICOS_DESTA_ACTEGORIA(rodapeCodigoCategoriaQuarto.Text)
    End Sub

    ''' <summary>
    ''' FT, PP and OR hide the cash payment fields and set the cash value to 0; other types show them.
    ''' </summary>
    Private Sub CONTROLAR_VISIBILIDADE()
        Dim SemCaixa As Boolean = (UCase(rodapeCodigoTipoDocumento.Text) = "FT" Or UCase(rodapeCodigoTipoDocumento.Text) = "PP" Or UCase(rodapeCodigoTipoDocumento.Text) = "OR")
        ComboFormaDePagamento.Visible = Not SemCaixa
        Label16.Visible = Not SemCaixa
        textoValorCaixa.Enabled = Not SemCaixa
        Label17.Visible = Not SemCaixa
        PanelEsquerdaCaixa.Visible = Not SemCaixa
        ' Because SELECCIONAR_FORMA calls this last, for FT, PP and OR the payment form footer
        ' always ends as Vazio and the cash value as 0.
        If SemCaixa Then
            textoValorCaixa.Text = "0"
            rodapeFormasDePagamento.Text = "Vazio"
        End If
    End Sub

    ''' <summary>
    ''' The room services of one room category, in comboServico.
    ''' </summary>
    Private Sub LISTAR_SERVICOS_DESTA_ACTEGORIA(ByVal CodigoCategoria50 As String)
        ' Both lists are cleared so services of a previous category don't stay in the dropdown or
        ' its autocomplete.
        comboServico.Items.Clear()
        comboServico.AutoCompleteCustomSource.Clear()
        For Each x As String In esteServicoDoQuarto80.LISTAR_TODOS_NOMES_DE_SERVICOS_DO_QUARTO_DESTA_CATEGORIA(CodigoCategoria50)
            comboServico.Items.Add(x)
            comboServico.AutoCompleteCustomSource.Add(x)
        Next
    End Sub

    Private Sub adicionar_item_de_facto()
        ' Reloads the lines before ENTREGAR_VALOR so the delivered value is worked out against
        ' current totals.
        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
        ENTREGAR_VALOR()
    End Sub

End Class
