' Drives a form for entering a sale from a manual paper document. Whenever the document type,
' series, number or date changes, the form revalidates them and stores the outcome as the text
' "True" or "False" in rodapeDocumentoManualEmDia. The confirm button reads that flag back,
' requires at least one product row, and checks the credit limit before handing over to
' CONTINUAR_COM_A_VENDA_NOVA. Other handlers recalculate the payment total from the payments grid,
' open modal dialogs for products and client lookup and then refresh the form, and delete a sale
' that has no products when the user cancels.
Partial Public Class FrmTelaDeVenda2021_Manual
    Inherits System.Windows.Forms.Form

    Private Function REGISTAR_DOCUMENTO_NA_AGT1(Codigo_da_Venda50 As String, Codigo_Cli80 As String, TotalSemDesconto50 As Double, TotalDesconto50 As Double, TotalImposto80 As Double, Valor_Debito80 As Double, Valor_Credito80 As Double, Data_Envio50 As DateTime, Formas_de_Pagamento50 As String, MoedaXML50 As Object, Order_referenceXML50 As Object, ReferencesXML50 As Object) As Lanrobex.PreAssinatura
        Return Nothing
    End Function

    Private Sub CONTINUAR_COM_A_VENDA_NOVA()

    End Sub

    Private Sub textoValorCaixa_TextChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' The payment total is recalculated on validation, on value change and on mouse leave, so it
    ''' stays current whichever of these grid events comes last.
    ''' </summary>
    Private Sub TabelaPagamentos2_CellValidated(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TabelaPagamentos2.CellValidated
        calcular_total_ENTREGU_MULTIPLAMENTE()
    End Sub

    ''' <summary>
    ''' This handler runs before the edited value is committed, so the total computed here can still
    ''' use the old cell value; CellValidated and CellValueChanged recompute it afterwards.
    ''' </summary>
    Private Sub TabelaPagamentos2_CellValidating(sender As Object, e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles TabelaPagamentos2.CellValidating
        calcular_total_ENTREGU_MULTIPLAMENTE()
    End Sub

    Private Sub TabelaPagamentos2_CellValueChanged(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TabelaPagamentos2.CellValueChanged
        calcular_total_ENTREGU_MULTIPLAMENTE()
    End Sub

    Private Sub TabelaPagamentos2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabelaPagamentos2.MouseLeave
        calcular_total_ENTREGU_MULTIPLAMENTE()
    End Sub

    ''' <summary>
    ''' Applies the newly chosen payment method first, then revalidates the whole sale.
    ''' </summary>
    Private Sub ComboFormaDePagamento_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboFormaDePagamento.SelectedIndexChanged
        SELECCIONAR_FORMA()

        VALIDAR_VENDA()

    End Sub

    Private Sub botaoConfirmarSo_Click(sender As System.Object, e As System.EventArgs) Handles botaoConfirmarSo.Click


        ' The label text is "True" or "False", as written by VALIDAR_DOCUEMTO; UCase turns it into
        ' "TRUE" or "FALSE", which then converts implicitly to Boolean.
        If (UCase(rodapeDocumentoManualEmDia.Text)) Then

            If tabelaProdutos.Rows.Count > 0 Then
                ' Both footer texts must parse as numbers. For example, with credit 1000 and a
                ' term amount of 1000 the sale continues at once; with a term amount of 1200 the
                ' user is asked to confirm.
                Dim Credito_Disponivel = CDbl(rodapeCreditoClienteDisponivel.Text)
                Dim Valor_neste_Prazo = CDbl(rodapeValorPrazo.Text)
                If Credito_Disponivel >= Valor_neste_Prazo Then
                    'Continue com a venda
                    CONTINUAR_COM_A_VENDA_NOVA()
                Else

                    'CREDITO EXCEDIDO
                    'Vamos avisar ao utilizador que o credito acordado foi excedido


                    'Vamos preparar a mensagem de validação da venda
                    Dim Texto_Acima1 As String = "EXCEDEU O LIMITE MÁXIMO DE CRÉDITO PARA ESTE CLIENTE"
                    Dim Texto_Acima0 As String = "Deseja continuar mesmo assim?"

                    Dim TextoMensagem_INICIAL0 As String = Texto_Acima1 + vbNewLine + Texto_Acima0
                    ' Exceeding the credit limit does not block the sale; only answering No stops
                    ' confirmation.
                    If MessageBox.Show(TextoMensagem_INICIAL0, "Controlo de créditos!", MessageBoxButtons.YesNo, MessageBoxIcon.Error) = Windows.Forms.DialogResult.Yes Then
                        'Continue com a venda
                        CONTINUAR_COM_A_VENDA_NOVA()
                    Else
                        'nem pensar
                        Exit Sub
                    End If
                End If
            Else
                'ñ existem produtos no cesto
                Dim Texto_Acima1 As String = EU2.Adjectivo & "Não existem produtos no cexto!"
                Dim Texto_Acima0 As String = "Portanto, a venda não serã confirmada."

                Dim TextoMensagem_INICIAL0 As String = Texto_Acima1 + vbNewLine + Texto_Acima0
                MessageBox.Show(TextoMensagem_INICIAL0, "JALNEVAN/Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

        Else
            MessageBox.Show("Os dados do documento manual estão incorrectos!" & vbNewLine & "Por favor, revê os dados e tente novamente.", Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK,
                                            MessageBoxIcon.Error)
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the details dialog closes, so the reload on the next line shows any
    ''' lines added there. itemAdicionarProduto_Click does the same.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim TATA As New FrmDetalhesDeVendaManual1
        TATA.rodapeCodigoVenda.Text = rodapeCodigoFactura.Text
        TATA.ShowDialog()
        Me.CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
    End Sub


    Private Sub botaoAnular_Click(sender As System.Object, e As System.EventArgs) Handles botaoAnular.Click
        ' The sale can only be discarded when the basket is empty; the user has to remove products
        ' first.
        If tabelaProdutos.RowCount > 0 Then
            MessageBox.Show("Não é possível sair desta tela, porque existem produtos no sexto" & vbNewLine & "Remova primeiro os produtos do cesto e tente novamente", "Confrmação de saída", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            'Nesta tela temos que apagar a venda que não contêm produtos dos detalhes da venda. Sendo que ela (a venda) é exibida como um novo Item, esta em exbição no DGV e esta registrada na tabela de Ventas e Detalhes de Venda em, Sendo assim, esta tela deve eliminar esta venda

            Dim Codigo_Actual_Da_Venda1 = rodapeCodigoFactura.Text

            ' The form closes only when the deletion call returns True; otherwise it stays open on
            ' the same sale.
            If nn.EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA(Codigo_Actual_Da_Venda1) Then

                MessageBox.Show("A VENDA FOI CANCELADA!", "SIGANATA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()

            Else

                MessageBox.Show("Falha: Não foi possívelmcancelar a venda!")

            End If
        End If

    End Sub


    Private Sub botaoBuscarCliente_Click(sender As System.Object, e As System.EventArgs) Handles botaoBuscarCliente.Click
        Dim PINTAS As New FrmClienteTelaDeVenda
        PINTAS.rodapeEntidade.Text = "Cliente"
        PINTAS.ShowDialog()

        ' The client fields are updated only when the lookup dialog left both a name and a code in
        ' Moduloteste; otherwise the current client is kept.
        If Not Moduloteste.String_do_momento = "" And Moduloteste.String_do_momento.Length > 0 And Not Moduloteste.Codigo_do_momento = "" Then
            rodapeApelido.Text = Moduloteste.String_do_momento
            rodapeCodigoCliente.Text = Moduloteste.Codigo_do_momento

            ' The client code is set before the details are loaded and the sale is revalidated, so
            ' both steps see the newly chosen client.
            Me.BUSCAR_E_TETALHAR_CLIENTE(Moduloteste.Codigo_do_momento)
            VALIDAR_VENDA()

        End If

    End Sub

    Private Sub EXCLUIR_OU_VER_LOTEAMENTO()

    End Sub

    Private Sub textoValorCaixa_TextChanged_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub tabelaProdutos_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabelaProdutos.CellClick
        Me.EXCLUIR_OU_VER_LOTEAMENTO()
    End Sub


    ''' <summary>
    ''' Checks run in order: type, uniqueness, date format, then date order within the series. Each
    ''' failing check writes a red message and sets the flag to False; only a full pass sets it to
    ''' True.
    ''' </summary>
    Private Sub VALIDAR_DOCUEMTO(Mostrar_sms50 As Boolean)

        Dim DOCUMENTO_erecificado_JAEXISTE = False
        ' Builds the lookup key from type, series and number. For example, type "FR", series "A"
        ' and number "12" give "FR A/12".
        Dim Documento_Manual_String1 = comboCodigoTipoDocumento.Text & " " & textoSerie.Text & "/" & textoNumeracao.Text

        ' The lookup runs before the type-length check, so it also runs while the type is still
        ' empty; its result matters only inside the type branch.
        DOCUMENTO_erecificado_JAEXISTE = qq.ESTE_DOCUMENTO_MANUAL_AINDA_NAO_EXISTE(Documento_Manual_String1)

        ' Type codes need at least two characters, such as "FR" or "VD"; an empty or one-letter
        ' type fails here.
        If comboCodigoTipoDocumento.Text.Length > 1 Then
            ' A True result from the lookup lets validation continue; False leads to the "already
            ' exists" message below.
            If DOCUMENTO_erecificado_JAEXISTE Then

                Dim ATROMETRO1 As Boolean = Torvalor.Tempo.ESTA_STRING_EH_DATAEHORA(textoHoraCompletaVendaManual.Text)
                If ATROMETRO1 Then
                    Dim Data_confirmada1 = CDate(textoHoraCompletaVendaManual.Text)
                    ' The date is accepted only when the series check finds no lower-numbered
                    ' document with a later date. For example, if nº 11 is dated 10/01, nº 12
                    ' dated 06/01 is rejected.
                    Dim S_PODE_SER_INSERIDO_NESTA_DATA = Not qq.EXISTE_DOCUMENTO_MENOR_COM_DATA_MAIOR_nesta_serie(Data_confirmada1, textoSerie.Text, textoNumeracao.Text)
                    If S_PODE_SER_INSERIDO_NESTA_DATA Then
                        'DOCUMENTO É VÁLIDO
                        legendaValidaDocumento.Text = "Correcto"
                        legendaValidaDocumento.ForeColor = System.Drawing.Color.Green
                        rodapeDocumentoManualEmDia.Text = True
                        levendaValidaDataVenda.Visible = False

                    Else
                        'É inválido porque existe um documento anterior com data maior
                        Dim TEXTO_V2 As String =
                    qq.BUSCAR_DOCUMENTO_MENOR_COM_DATA_MAIOR_QUE_ESTA(Data_confirmada1, textoSerie.Text, textoNumeracao.Text) + vbNewLine + "E este é o nº " & textoNumeracao.Text & " vai ter a data " & Data_confirmada1 & " ??        "

                        Dim TEXTO_V3 As String = "A data de um documento, não pode ser inferior à data do documento seguinte da mesma série. Por favor, reveja os dados."

                        legendaValidaDocumento.Text = TEXTO_V2 & TEXTO_V3
                        legendaValidaDocumento.ForeColor = System.Drawing.Color.Red
                        rodapeDocumentoManualEmDia.Text = False
                        levendaValidaDataVenda.Visible = True

                        ' Every handler in this form passes False, so these changes update only
                        ' the label and never open a message box.
                        If Mostrar_sms50 = True Then
                            MessageBox.Show(TEXTO_V2 & TEXTO_V3, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If

                    End If
                Else
                    'Data inválida
                    Dim TEXTO_V1 = "A data informada não é válida. Informe uma data válida. Exemplo: 06/01/2021 10:20:30"
                    legendaValidaDocumento.Text = TEXTO_V1 & vbNewLine & "Siga a máscara de introdução."
                    legendaValidaDocumento.ForeColor = System.Drawing.Color.Red
                    rodapeDocumentoManualEmDia.Text = False
                    levendaValidaDataVenda.Visible = True

                End If
            Else
                ' This branch and the missing-type branch leave levendaValidaDataVenda's
                ' visibility as it was.
                legendaValidaDocumento.Text = "Já existe um documento com este nº desta série!"
                legendaValidaDocumento.ForeColor = System.Drawing.Color.Red
                rodapeDocumentoManualEmDia.Text = False
            End If
        Else
            legendaValidaDocumento.Text = "Poe favor, queira definir o tipo de documento (FR/VD)!"
            legendaValidaDocumento.ForeColor = System.Drawing.Color.Red
            rodapeDocumentoManualEmDia.Text = False
        End If


    End Sub

    ''' <summary>
    ''' Each of the four document inputs revalidates on every change, so the label and flag follow
    ''' the user's typing.
    ''' </summary>
    Private Sub comboCodigoTipoDocumento_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboCodigoTipoDocumento.SelectedIndexChanged
        Me.VALIDAR_DOCUEMTO(False)

    End Sub

    Private Sub textoSerie_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoSerie.TextChanged
        Me.VALIDAR_DOCUEMTO(False)


    End Sub

    Private Sub textoNumeracao_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoNumeracao.TextChanged
        Me.VALIDAR_DOCUEMTO(False)

    End Sub

    Private Sub textoHoraCompletaVendaManual_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoHoraCompletaVendaManual.TextChanged
        Me.VALIDAR_DOCUEMTO(False)


    End Sub

    Private Sub textoDesconto_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoDesconto.TextChanged

    End Sub

    Private Sub itemAdicionarProduto_Click(sender As System.Object, e As System.EventArgs) Handles itemAdicionarProduto.Click
        Dim TATA As New FrmDetalhesDeVendaManual1
        TATA.rodapeCodigoVenda.Text = rodapeCodigoFactura.Text
        TATA.ShowDialog()
        Me.CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)

    End Sub

End Class
