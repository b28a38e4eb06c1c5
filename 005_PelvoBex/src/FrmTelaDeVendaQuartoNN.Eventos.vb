' Event handlers for a room-sale screen: confirming, cancelling or pausing a sale, editing and
' reloading its product table, choosing the client and the room service, and setting the time.
' Most state lives in hidden footer labels (invoice code, client, room, proforma flag, document
' type), which the handlers read and pass on to dialogs and helper routines. After a dialog that
' can change the sale closes, the handler reloads the sale details so the grid matches what is
' stored.
Imports Lanrobex
Partial Public Class FrmTelaDeVendaQuartoNN
    Inherits System.Windows.Forms.Form

    Private Sub botaoConfirmarSo_Click(sender As Object, e As EventArgs) Handles botaoConfirmarSo.Click
        ' The footer text is compared with Now through implicit date conversion. If the last
        ' document's date is later than the current clock, the sale is not confirmed at all and a
        ' separate dialog is shown instead.
        If rodapeDataUltmoDocumento.Text <= Now Then
            Dim impor_limite_de_credito As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.Impor_limite_de_credito
            Dim existe_alguma_coisa_no_cexto = tabelaProdutos.Rows.Count > 0

            If existe_alguma_coisa_no_cexto Then
                Dim credito_disponivel As Double = rodapeCreditoClienteDisponivel.Text
                Dim esta_emitindo_factura_aberta As Boolean
                Dim valor_da_facturaaberta As Double = rodapeValorPrazo.Text
                ' Or evaluates every operand. The sale proceeds if credit covers the open amount,
                ' the document type is not "FT", or the credit limit is not enforced. Example:
                ' credit 1000, open amount 1500, type "FT", limit enforced gives False, so the
                ' error is shown; the same amounts with type "FR" proceed. Both footer texts must
                ' convert to Double, or the conversion throws.
                esta_emitindo_factura_aberta = (credito_disponivel >= valor_da_facturaaberta) Or UCase(comboTipoDocumento.Text) <> "FT" Or impor_limite_de_credito = False
                If esta_emitindo_factura_aberta Then
                    CONTINUAR_COM_A_VENDA_NOVA()
                Else
                    Dim linha_A As String = "NÃO É POSSÍVEL CONTINUAR COM A EMISÃO DA FACTURA!"
                    Dim linha_B As String = "Porque excedeu o limite máximo de crédito do cliente."
                    Dim texto As String
                    texto = linha_A + vbCrLf + linha_B

                    MessageBox.Show(texto,
                     "JALNEVAN/Controlo de integridade",
                      MessageBoxButtons.OK,
                       MessageBoxIcon.Error)
                End If
            Else
                ' Reached when the product grid has no rows, so an empty sale can never be
                ' confirmed.
                Dim linha_A As String = EU2.Adjectivo + "Não existem produtos no cexto!"
                Dim linha_B As String = "Portanto, a venda não serã confirmada."
                Dim texto As String
                texto = linha_A + vbCrLf + linha_B

                MessageBox.Show(texto,
                 "JALNEVAN/Controlo de integridade",
                  MessageBoxButtons.OK,
                   MessageBoxIcon.Error)
            End If
        Else
            Dim esteFormulario As New FrmRecuouDataBisbilhotando
            esteFormulario.ShowDialog()
        End If
    End Sub
    Private Sub botaoAnular_Click(sender As Object, e As EventArgs) Handles botaoAnular.Click
        Dim texto_confirmacao As String
        texto_confirmacao = ("Tem certeza de que deseja cancelar" & vbCrLf & "a emissão deste documento?")
        If MessageBox.Show(texto_confirmacao, "Ango Gestão/Cancelando a venda",
                    MessageBoxButtons.YesNo, MessageBoxIcon.Question) = _
                    Windows.Forms.DialogResult.Yes Then
            Dim ehUmaProforma As Boolean
            ' The footer text must convert to Boolean (for example "True" or "False"). The flag is
            ' passed to the sale class along with the connection string.
            ehUmaProforma = rodapeEhProforma.Text
            Dim codigoDaVendaAnulada As String
            Dim classe_da_venda_serv_mecanico As New VendaServicoMecanico013REAL23(
            dalbenia.String_de_Conexao,
              ehUmaProforma)
            codigoDaVendaAnulada = rodapeCodigoFactura.Text

            ' The unconfirmed sale is deleted by its code. The form closes only on success; on
            ' failure it stays open so the user can retry.
            If classe_da_venda_serv_mecanico.EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA(codigoDaVendaAnulada) Then
                MessageBox.Show(
                    "A FACTURA FOI CANCELADA!",
                    "SIGANATA/Notificação",
                    MessageBoxButtons.OK,
                    MessageBoxIcon.Information)
                Me.Close()

            Else
                Dim mensagem_problema_com_remarcacao As String
                mensagem_problema_com_remarcacao =
                "Falha: Não foi possível cancelar a emissão do documento!" _
            + "Verifique os dados e tente novamente."
                MessageBox.Show(mensagem_problema_com_remarcacao,
                       "Jalnevan/Notificação",
                        MessageBoxButtons.OK,
                         MessageBoxIcon.Exclamation)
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
    ''' <summary>
    ''' The product grid is reloaded from storage after the notice, so the table shows the stored
    ''' values.
    ''' </summary>
    Private Sub botaoEditarProduto_Click(sender As Object, e As EventArgs) Handles botaoEditarProduto.Click
        EDITAR_RESUMIDO()
        MessageBox.Show("Deve-se actualizar o preços do serviço. Ou excluir e depois voltar a adicionar")
        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
    End Sub

    Private Sub EditarOPreçoDoServiçoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditarOPreçoDoServiçoToolStripMenuItem.Click
        EDITAR_SOMENTE_O_PRECO()
    End Sub

    ''' <summary>
    ''' Only the "FR" document type, compared without regard to case, shows the cash,
    ''' multiple-payment and change panels. For example, "fr" becomes "FR" and they are shown. Every
    ''' other type, including empty text, hides all three.
    ''' </summary>
    Private Sub MOSTRAR_OU_ESCONDER_CAMPOS_DE_PAGAMENTO()

        Dim tipo_de_documento As String
        tipo_de_documento = UCase(rodapeCodigoTipoDocumento.Text)
        Select Case tipo_de_documento

            Case "FR"
                PanelEsquerdaCaixa.Visible = True
                PanelMultiplosPagamentos.Visible = True
                painelDoTroco.Visible = True
            Case Else
                PanelEsquerdaCaixa.Visible = False
                PanelMultiplosPagamentos.Visible = False
                painelDoTroco.Visible = False
        End Select
    End Sub
    ''' <summary>
    ''' Unlike cancelling, answering Yes closes the form without deleting the sale, so the document
    ''' stays open and can be resumed later.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim linha_1, linha_2, linha_3 As String
        linha_1 = "Esta opção permite manter o documento aberto"
        linha_2 = "E posteriormente poderá ser retomada!" + vbCrLf + vbCrLf + "Deseja pausar a emissão do documento?"
        linha_3 = linha_1 + linha_2

        If MessageBox.Show(linha_3, "Confirmação de reinício!",
               MessageBoxButtons.YesNo,
                MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Me.Close()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub tabelaProdutos_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles tabelaProdutos.CellDoubleClick
        EDITAR_SOMENTE_O_PRECO()
    End Sub

    ''' <summary>
    ''' Opens the comment dialog for this sale, passing the proforma flag, the sale code and the
    ''' fixed activity "PS".
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Dim esteFormulario As New FrmComentarioDeFT

        esteFormulario.rodapeEhProforma.Text = rodapeEhProforma.Text
        esteFormulario.rodapeCodigoVenda.Text = rodapeCodigoFactura.Text
        esteFormulario.rodapeActividade.Text = "PS"
        esteFormulario.ShowDialog()
    End Sub

    ''' <summary>
    ''' Clears the "CONSUMIDOR FINAL" placeholder on click, compared without regard to case, so a
    ''' name can be typed straight away.
    ''' </summary>
    Private Sub textoApelido2_MouseClick(sender As Object, e As MouseEventArgs) Handles textoApelido2.MouseClick
        If UCase(textoApelido2.Text) = "CONSUMIDOR FINAL" Then
            textoApelido2.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Restores the placeholder when the box is left with empty text or exactly one space. Any
    ''' other whitespace is kept as typed.
    ''' </summary>
    Private Sub textoApelido2_Validated(sender As Object, e As EventArgs) Handles textoApelido2.Validated
        If UCase(textoApelido2.Text) = "" Or UCase(textoApelido2.Text) = " " Then
            textoApelido2.Text = "CONSUMIDOR FINAL"
        End If
    End Sub

    Private Sub botaoAddCliente_Click(sender As Object, e As EventArgs) Handles botaoAddCliente.Click
        ' Codigo_do_momento is shared state that carries the dialog's result. It is reset to the
        ' "Vazio" marker first so that a closed dialog cannot leave a stale code behind.
        Codigo_do_momento = "Vazio" 'fica Vazio!!!
        Dim esteFormulario As New FrmClienteTelaDeVenda
        esteFormulario.ShowInTaskbar = False


        esteFormulario.rodapeEntidade.Text = "Cliente"
        esteFormulario.ShowDialog()

        ' Any value other than the marker (compared without regard to case) or empty text is
        ' treated as a chosen client code and loaded into the form.
        If UCase(Codigo_do_momento) <> "VAZIO" And Codigo_do_momento <> "" Then
            BUSCAR_E_TETALHAR_CLIENTE(Codigo_do_momento)


        End If


        Exit Sub

    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub comboServico_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboServico.SelectedIndexChanged
        Dim categoria_do_quarto, codigo_do_servico, servico_do_quarto As String
        categoria_do_quarto = rodapeCodigoCategoriaQuarto.Text

        servico_do_quarto = comboServico.Text

        ' The service code is looked up from the room category in the footer and the selected
        ' service name. It is stored in the footer, and that product's details are then loaded.
        codigo_do_servico = esteServicoDoQuarto80.BUSCAR_CODIGO_DO_SERVICO_DO_QUARTO_POR_NOME_E_categoria(categoria_do_quarto, servico_do_quarto)
        rodapeCodigoServicoDoQuarto.Text = codigo_do_servico
        DETALHAR_UM_PRODUTO17(codigo_do_servico)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ADICIONAR_ITEM_NO_CEXTO()
    End Sub
    ''' <summary>
    ''' Passes the invoice, room, client and proforma flag to the time dialog. After the dialog
    ''' closes, the sale details are reloaded so any time change shows in the grid.
    ''' </summary>
    Private Sub IR_PARA_DEFINIR_TEMPO()
        Dim esteFormulario As New Frm17DefineTempo

        esteFormulario.rodapeCodigoFactura.Text = rodapeCodigoFactura.Text
        esteFormulario.rodapeCodigoQuarto.Text = rodapeCodigoQuarto.Text
        esteFormulario.rodapeCodigoCliente.Text = rodapeCodigoCliente.Text
        esteFormulario.rodapeEhProforma.Text = rodapeEhProforma.Text

        esteFormulario.ShowDialog()
        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        IR_PARA_DEFINIR_TEMPO()
    End Sub
End Class
