' Drives the document actions of the sales list: cancelling a selected sale, opening the invoice,
' invoice-receipt, manual-document and billing-notice screens, showing instalment details and
' opening cash reports. Most actions read the selected row of Tabela by fixed column index (1 AGT
' document id, 4 a type flag, 5 document date, 6 sale code, 9 document type such as FT or FR, 10
' client code, 11 a status compared with "A", 20 a printed flag), so the grid's column order must
' match these indexes. Issuing paths first pass VERIFICAR_E_VALIDAR_CAIXA and then refuse to
' continue while Data_do_Ultimo_documento is later than Now. After most modal dialogs close,
' CARREGAR_TABELA_GERAL is called again.
Imports System.Windows.Forms
Imports Lanrobex.VELOCIDADES_DOS_PC

Partial Public Class Fz03MenuVendaAdinheiro
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Cancels the single selected sale by handing its identifiers to FrmVendaAnulador, but only
    ''' after three gates, each with its own error message: column 4 must not be "N" (the row is
    ''' tied to a credit note), the document date in column 5 must not be later than the current
    ''' time, and column 11 must not equal "A". A treasury warning is put before the confirmation
    ''' question only for printed rows whose type in column 9 is not FT.
    ''' </summary>
    Private Sub ANULAR_VENDA()

        ' Exactly one row is required; with none or several rows selected, the same "please select
        ' a document" message appears.
        If Tabela.SelectedRows.Count = 1 Then
            Dim Data_de_hoje1, Data_de_hoje2 As Date
            Dim TIPO9, ANULADO, ESTADO, CODIGO_DA_FACTURA As String
            Dim IMPRESSO As Boolean
            ' If column 5 holds a time, a document stamped later than the current clock is refused
            ' even on the same day; a date-only value for today (midnight) passes the check below.
            Data_de_hoje2 = Tabela.SelectedRows(0).Cells(5).Value
            TIPO9 = Tabela.SelectedRows(0).Cells(4).Value
            Data_de_hoje1 = Now
            ' UCase makes the check case-insensitive, so "n" blocks cancellation just like "N".
            If UCase(TIPO9) <> "N" Then
                If Data_de_hoje2 <= Data_de_hoje1 Then
                    CODIGO_DA_FACTURA = Tabela.SelectedRows(0).Cells(11).Value
                    ANULADO = Tabela.SelectedRows(0).Cells(11).Value
                    ' Only a column 11 value other than "A" reaches the confirmation; the printed
                    ' flag and the type label are read only in this branch.
                    If ANULADO <> "A" Then
                        IMPRESSO = Tabela.SelectedRows(0).Cells(20).Value
                        Dim LEGENDA01 As String = Tabela.SelectedRows(0).Cells(9).Value
                        Dim aviso1, aviso2, aviso3 As String
                        aviso3 = ""
                        ' Example: a printed FR row gets the treasury warning above the question,
                        ' while a printed FT row, or any unprinted row, gets the question alone
                        ' because aviso3 stays empty.
                        If IMPRESSO = True And LEGENDA01 <> "FT" Then
                            aviso1 = "   ===== ATENÇÃO =====" & vbCrLf & vbCrLf &
                                    "Este documento já foi lançado na tesouraria!"
                            aviso2 = vbCrLf & "Se anular, o valor será retirado da tesouraria!" & vbCrLf & vbCrLf
                            aviso3 = aviso1 & aviso2
                        End If

                        Dim Aviso123 As String = aviso3 & "Tem certeza de que deseja anular esta venda?"

                        ' 6 is the value of DialogResult.Yes, so any other answer leaves the sale
                        ' untouched and the grid is not reloaded.
                        If MessageBox.Show(Aviso123, "JALNEVAN/Notificação!",
                                                   MessageBoxButtons.YesNo, MessageBoxIcon.Question) = 6 Then
                            Dim CONTADOR As String = Tabela.SelectedRows(0).Cells(6).Value
                            Dim IdDOCAGT As String = Tabela.SelectedRows(0).Cells(1).Value

                            Dim IdTipoDoc As String = Tabela.SelectedRows(0).Cells(9).Value
                            ' The dialog receives the sale code from column 6, the fixed activity
                            ' "VENDA", the AGT document id from column 1 and the document type
                            ' from column 9. It is disposed as soon as ShowDialog returns, and the
                            ' grid is reloaded whatever the dialog's outcome.
                            With New FrmVendaAnulador
                                .rodapeIdVenda.Text = CONTADOR
                                .rodapeActividade.Text = "VENDA"
                                .rodaeIdDocAGT.Text = IdDOCAGT
                                .rodapeCodigoTipoDocumento.Text = IdTipoDoc
                                .ShowDialog()
                                .Dispose()

                            End With
                            CARREGAR_TABELA_GERAL()
                        End If
                    Else
                        Dim a1 As String = "xxxxxxxxxxxxxxxxxxxxxxxxxxxx!"
                        MessageBox.Show(a1, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    Dim ag1, ag2, ag3, ag4 As String
                    ' Strings.Left turns the Date into its culture-dependent string and keeps ten
                    ' characters, which is the date without the time where the short date format
                    ' is ten characters long.
                    Dim a1 = Strings.Left(Data_de_hoje1, 10)
                    Dim a2 = Strings.Left(Data_de_hoje2, 10)
                    Dim aviso1, aviso2, aviso3 As String
                    aviso1 = "Um documento não pode ser anulado numa" & vbCrLf & "data anterior à data da sua emissão" & vbCrLf
                    aviso2 = vbCrLf & "Data actual do sistema: " & a1 & vbCrLf
                    aviso3 = "Data do documento: " & a2 & vbCrLf & vbCrLf
                    ag1 = aviso1 & aviso2 & aviso3
                    MessageBox.Show(ag1, "JALNEVAN/Controlo de integridade!",
                                                       MessageBoxButtons.OK,
                                                           MessageBoxIcon.Error)
                End If
            Else
                Dim b1 As String = "Este documento não pode ser anulado!" & vbCrLf & "Motivo: " &
                               "Está vinculado à uma nota de crédito."
                MessageBox.Show(b1, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim a1 As String = EU2.Adjectivo & "Por favor seleccione um documento!"
            MessageBox.Show(a1, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub DevolverProdutoNoStockparanadaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DevolverProdutoNoStockparanadaToolStripMenuItem.Click

    End Sub
    ''' <summary>
    ''' Opens the sales screen for a new document after two gates: no unfinished sale may exist
    ''' (vd.EXISTE_UMA_VENDA_NAO_CONCLUIDA) and the cash register state must read "ABERTO" in any
    ''' case. When an unfinished sale exists, the user is offered the chance to finish it through
    ''' CONCLUIR_UMA_VENDA_ABERTA instead. The configured screen type decides which form opens; the
    ''' only call in this file passes "FR".
    ''' </summary>
    Private Sub ENTRAR_NA_TELA_DE_VENDA1(ByVal Tipo_de_documento80 As String)
        If vd.EXISTE_UMA_VENDA_NAO_CONCLUIDA = False Then
            If UCase(NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoEmPortugues) = "ABERTO" Then

                Select Case UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TIPO_DE_TELA_DE_VENDA)
                    ' The simple screen ignores Tipo_de_documento80: it opens for FT, FR or any
                    ' other value, and no document type is written into it here.
                    Case "SIMPLES"
                        With New F02TelaDeVendaMBrisalor
                            .ShowInTaskbar = False
                            .ShowDialog()
                            .Dispose()
                            CARREGAR_TABELA_GERAL()
                        End With
                    ' For any other screen type, the document type selects the outcome: FT is
                    ' refused with a message, FR opens the FR screen with the module code and
                    ' username copied from this control's footer labels, and anything else is
                    ' refused. The grid is reloaded in all three cases, even when no form opened.
                    Case Else
                        If Tipo_de_documento80 = "FT" Then
                            MessageBox.Show("Esta opção é só para FR e VD")
                        ElseIf Tipo_de_documento80 = "FR" Then
                            With New FrmTelaDeVenda2021_FR
                                .ShowInTaskbar = False
                                .rodapeCodigoTipoDocumento.Text = "FR"
                                .rodapeCodigoModulo.Text = rodapeCodigoModulo.Text
                                .rodapeUsername2.Text = rodapeUsuario2.Text
                                .ShowDialog()
                                .Dispose()
                            End With
                        Else
                            MessageBox.Show("Nenhma opção válida foi seleccionada")
                        End If
                        CARREGAR_TABELA_GERAL()
                End Select
            Else
                Dim a1 As String = "Não foi pssível iniciar a venda.Tente novamente"
                MessageBox.Show(a1, "Controlo do caixa!",
                                                                MessageBoxButtons.OK,
                                                                MessageBoxIcon.Error)
            End If
        Else
            ' Yes runs CONCLUIR_UMA_VENDA_ABERTA; No leaves everything as it is and no new screen
            ' opens.
            Dim F As String = "NOTAMOS QUE EXISTE UMA FACTURA ABERTA!"
            Dim F1 As String = "Por favor, cancelar ou concluí-la primeiro."
            Dim F2 As String = vbCrLf & vbCrLf & "Deseja abrir e concluí-la?"
            Dim F3 = F & vbCrLf & F1 & F2
            If MessageBox.Show(F3, "JALNEVAN/Notificação",
                                    MessageBoxButtons.YesNo,
                             MessageBoxIcon.Question) = DialogResult.Yes Then
                CONCLUIR_UMA_VENDA_ABERTA()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Issues a new invoice-receipt. The date guard refuses to go on while the last issued document
    ''' is dated after the current time; for example, if the clock was set back a day, the message
    ''' shows both dates and no screen opens until the clock passes the last document's date.
    ''' </summary>
    Private Sub EMITIR_NOVA_FACTURA_RECIBO()

        If VERIFICAR_E_VALIDAR_CAIXA() Then
            If Data_do_Ultimo_documento <= Now Then
                ENTRAR_NA_TELA_DE_VENDA1("FR")
            Else
                Dim ag1, ag2, ag3, ag4, ag5 As String
                ' Now.Date drops the time before both dates are cut to ten characters, as in the
                ' cancellation message.
                Dim a1 = Strings.Left(Now.Date.Date, 10)
                Dim a2 = Strings.Left(Data_do_Ultimo_documento, 10)
                Dim aviso1, aviso2, aviso3, aviso4 As String
                aviso1 = "A data do sistema está anterior à data da emissão do último documento." & vbCrLf
                aviso2 = vbCrLf & "Data actual do sistema: " & a1 & vbCrLf
                aviso3 = "Data do Último documento: " & a2 & vbCrLf & vbCrLf
                aviso4 = "Portanto, só poderá continuar a registar documentos após [: " & a2 & "]"
                ag1 = aviso1 & aviso2 & aviso3 & aviso4
                MessageBox.Show(ag1, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    Private Sub INICIAR_FACTURA(ByVal Data50 As Date, Tipo_de_Documento50 As String)

    End Sub


    ''' <summary>
    ''' Issues a new invoice (FT) through INICIAR_NOVA_FACTURA_FT, behind the same cash-register
    ''' check and last-document date guard as the invoice-receipt path.
    ''' </summary>
    Private Sub EMITIR_NOVA_FACTURA()

        If VERIFICAR_E_VALIDAR_CAIXA() Then
            If Data_do_Ultimo_documento <= Now Then
                ' Only today's date at midnight is passed, not the current time.
                INICIAR_NOVA_FACTURA_FT(Now.Date)
            Else
                Dim ag1, ag2, ag3, ag4, ag5 As String
                Dim a1 = Strings.Left(Now.Date.Date, 10)
                Dim a2 = Strings.Left(Data_do_Ultimo_documento, 10)
                Dim aviso1, aviso2, aviso3, aviso4 As String
                aviso1 = "A data do sistema está anterior à data da emissão do último documento." & vbCrLf
                aviso2 = vbCrLf & "Data actual do sistema: " & a1 & vbCrLf
                aviso3 = "Data do Último documento: " & a2 & vbCrLf & vbCrLf
                aviso4 = "Portanto, só poderá continuar a registar documentos após [: " & a2 & "]"
                ag1 = aviso1 & aviso2 & aviso3 & aviso4
                MessageBox.Show(ag1, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub


    Private Sub itemAnularVenda_Click(sender As Object, e As EventArgs) Handles itemAnularVenda.Click
        ANULAR_VENDA()
    End Sub

    ''' <summary>
    ''' Reads the boolean preference "AderiuNaFE" through ProcuradorDePreferencias with the dalbenia
    ''' connection string on every click. When it is True, no receipt is issued here and the user is
    ''' pointed to the electronic invoicing application instead.
    ''' </summary>
    Private Sub botaoRecibo_Click(sender As Object, e As EventArgs) Handles botaoRecibo.Click

        Dim Facturacao_Eletronica5 As Boolean = New Lanrobex.ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).
            BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("AderiuNaFE")

        If Facturacao_Eletronica5 = False Then
            EMITIR_RECIBO()
        Else
            Dim F As String = "NOTAMOS QUE JÁ ADERIU À FACTURAÇÃO ELECTRÓNICA!" & vbCrLf & vbCrLf
            Dim F1 As String = "Esta operação só deve ser feita no Aplicativo de Facturação Electrónica!"
            Dim F4 = F & F1
            MessageBox.Show(F4, "JALNEVAN/Notificação",
                                                                            MessageBoxButtons.OK,
                                                                            MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Calls EMITIR_RECIBO directly, without reading the AderiuNaFE preference that
    ''' botaoRecibo_Click checks.
    ''' </summary>
    Private Sub opcaoRecibo_Click(sender As Object, e As EventArgs) Handles opcaoRecibo.Click
        EMITIR_RECIBO()
    End Sub

    ''' <summary>
    ''' Opens the billing-notice form for the selected document. It passes the same cash and date
    ''' guards as issuing, then requires a selected row and refuses FR documents; every other type
    ''' in column 9, not only FT, reaches the form.
    ''' </summary>
    Private Sub itemAvisoDeCobranca_Click(sender As Object, e As EventArgs) Handles itemAvisoDeCobranca.Click

        If VERIFICAR_E_VALIDAR_CAIXA() Then

            If Data_do_Ultimo_documento <= Now Then

                If Tabela.SelectedRows.Count = 0 Then
                    MessageBox.Show(EU2.Adjectivo & "Por favor seleccione um documento!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                ' UCase lets "fr" match too; only the first selected row is checked, even when
                ' several are selected.
                Dim LEGENDA01 As String = UCase(Me.Tabela.SelectedRows(0).Cells(9).Value)

                If LEGENDA01 <> "FR" Then
                    ' The sale code (column 6), the client code (column 10) and this control's
                    ' module code are handed over, and the grid is reloaded after the dialog
                    ' closes.
                    With New FrmNotaDeCobranca
                        .ShowInTaskbar = False
                        .rodapeCodigoVenda.Text = Tabela.SelectedRows(0).Cells(6).Value
                        .rodapeCodigoCliente.Text = Tabela.SelectedRows(0).Cells(10).Value
                        .rodapeCodigoActividade.Text = rodapeCodigoModulo.Text
                        .ShowDialog()
                        CARREGAR_TABELA_GERAL()
                    End With
                Else
                    Dim F As String = "A Factura Recibo não pode gerar Aviso de cobrança!" & vbCrLf & "Apenas Facturas (FT) geram esses tipo de documento."

                    MessageBox.Show(F, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                Dim ag1, ag2, ag3, ag4, ag5 As String
                Dim a1 = Strings.Left(Now.Date.Date, 10)
                Dim a2 = Strings.Left(Data_do_Ultimo_documento, 10)
                Dim aviso1, aviso2, aviso3, aviso4 As String
                aviso1 = "A data do sistema está anterior à data da emissão do último documento." & vbCrLf
                aviso2 = vbCrLf & "Data actual do sistema: " & a1 & vbCrLf
                aviso3 = "Data do Último documento: " & a2 & vbCrLf & vbCrLf
                aviso4 = "Portanto, só poderá continuar a registar documentos após [: " & a2 & "]"
                ag1 = aviso1 & aviso2 & aviso3 & aviso4
                MessageBox.Show(ag1, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the manual-document screen when VERIFICAR_E_VALIDAR_CAIXA passes and the cash register
    ''' reads "ABERTO". Unlike the other issuing paths, it has no last-document date guard and does
    ''' not reload the grid afterwards; the form starts with client code "0".
    ''' </summary>
    Private Sub INICIAR_MANUAL(ByVal Data50 As Date)

        Dim Existe_uma_factura_aberta_MANUAL As Boolean

        If VERIFICAR_E_VALIDAR_CAIXA() Then
            If UCase(NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoEmPortugues) = "ABERTO" Then
                Dim d As String = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TIPO_DE_TELA_DE_VENDA)
                With New FrmTelaDeVenda2021_Manual
                    .ShowInTaskbar = False
                    .rodapeCodigoCliente.Text = "0"
                    .ShowDialog()
                End With
            Else
                Dim a1 As String = "Não foi pssível iniciar a venda.Tente novamente"
                MessageBox.Show(a1, "Controlo do caixa!",
                                                                MessageBoxButtons.OK,
                                                                MessageBoxIcon.Error)
            End If
        End If
        Existe_uma_factura_aberta_MANUAL = False
    End Sub

    ''' <summary>
    ''' Passes the cash register's opening date from NAVEGANDO.NÓS_A_NOSA_CAIXA.Data_Abertura.
    ''' </summary>
    Private Sub itemDocumentoManual_Click(sender As Object, e As EventArgs) Handles itemDocumentoManual.Click
        INICIAR_MANUAL(NAVEGANDO.NÓS_A_NOSA_CAIXA.Data_Abertura)
    End Sub

    ''' <summary>
    ''' Uses the same preference gate as botaoRecibo_Click, leading to EMITIR_NOTA_DE_CREDITO when
    ''' "AderiuNaFE" is False.
    ''' </summary>
    Private Sub botaoNotaCredito_Click(sender As Object, e As EventArgs) Handles botaoNotaCredito.Click
        Dim Facturacao_Eletronica5 As Boolean = New Lanrobex.ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).
            BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("AderiuNaFE")

        If Facturacao_Eletronica5 = False Then
            EMITIR_NOTA_DE_CREDITO()
        Else
            Dim F As String = "NOTAMOS QUE JÁ ADERIU À FACTURAÇÃO ELECTRÓNICA!" & vbCrLf & vbCrLf
            Dim F1 As String = "Esta operação só deve ser feita no Aplicativo de Facturação Electrónica!"
            Dim F4 = F & F1
            MessageBox.Show(F4, "JALNEVAN/Notificação",
                                                                            MessageBoxButtons.OK,
                                                                            MessageBoxIcon.Warning)
        End If
    End Sub


    Private Sub botaoFactura_Click(sender As Object, e As EventArgs) Handles botaoFactura.Click
        ' The preference is not read here; the flag starts False, so every click goes to
        ' EMITIR_NOVA_FACTURA.
        Dim Facturacao_Eletronica5 As Boolean = False

        If Facturacao_Eletronica5 = False Then
            EMITIR_NOVA_FACTURA()
        Else
            Dim F As String = "NOTAMOS QUE JÁ ADERIU À FACTURAÇÃO ELECTRÓNICA!" & vbCrLf & vbCrLf
            Dim F1 As String = "Esta operação só deve ser feita no Aplicativo de Facturação Electrónica!"
            Dim F4 = F & F1
            MessageBox.Show(F4, "JALNEVAN/Notificação",
                                                                            MessageBoxButtons.OK,
                                                                            MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub botaoFacturaRecibo_Click(sender As Object, e As EventArgs) Handles botaoFacturaRecibo.Click

        ' As in botaoFactura_Click, the flag is fixed at False, so every click goes to
        ' EMITIR_NOVA_FACTURA_RECIBO.
        Dim Facturacao_Eletronica5 As Boolean = False

        If Facturacao_Eletronica5 = False Then
            EMITIR_NOVA_FACTURA_RECIBO()
        Else
            Dim F As String = "NOTAMOS QUE JÁ ADERIU À FACTURAÇÃO ELECTRÓNICA!" & vbCrLf & vbCrLf
            Dim F1 As String = "Esta operação só deve ser feita no Aplicativo de Facturação Electrónica!"
            Dim F4 = F & F1
            MessageBox.Show(F4, "JALNEVAN/Notificação",
                                                                            MessageBoxButtons.OK,
                                                                            MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub VerFactura1ªViaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VerFactura1ªViaToolStripMenuItem.Click
        FACTURA_PRIMEIRA_VIA()
    End Sub

    Private Sub botaoSegundaVia_Click(sender As Object, e As EventArgs) Handles botaoSegundaVia.Click
        FACTURA_SEGUNDA_VIA()
    End Sub

    ''' <summary>
    ''' DisplayedCells sizes columns to the content of the rows currently on screen, so widths
    ''' follow what is visible; None keeps the widths as they are.
    ''' </summary>
    Private Sub selectorAjustarTela_CheckedChanged(sender As Object, e As EventArgs) Handles selectorAjustarTela.CheckedChanged
        If selectorAjustarTela.Checked = True Then
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        End If
    End Sub

    ''' <summary>
    ''' The search runs on each text change, one reload per typed or deleted character.
    ''' </summary>
    Private Sub textoPesquisaPorCliente_TextChanged(sender As Object, e As EventArgs) Handles textoPesquisaPorCliente.TextChanged
        CARREGAR_TABELA_POR_APELIDO_DO_CLIENTE()
    End Sub

    ''' <summary>
    ''' Searching by invoice code waits for Enter; Keys.Enter is 13, the carriage-return character
    ''' that KeyPress delivers for that key.
    ''' </summary>
    Private Sub textoPesquisaPorCodigo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles textoPesquisaPorCodigo.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            CARREGAR_TABELA_POR_CODIGO_DA_FACTURA()
        End If
    End Sub

    ''' <summary>
    ''' The detailed report uses the horizontal form and fills rodapeActividade, while the summary
    ''' one uses the vertical form and fills rodapeCodigoActividade; both receive "Venda".
    ''' </summary>
    Private Sub ModeloDetalhadoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ModeloDetalhadoToolStripMenuItem.Click
        With New FrtVendaDoCaixaHorizontal
            .rodapeActividade.Text = "Venda"
            .ShowDialog()
        End With
    End Sub

    Private Sub ModeloSintéticoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ModeloSintéticoToolStripMenuItem.Click
        With New FrtVendaDoCaixaVertical
            .rodapeCodigoActividade.Text = "Venda"
            .ShowDialog()
        End With
    End Sub


    ''' <summary>
    ''' Uses the same form and activity value as the detailed report menu item.
    ''' </summary>
    Private Sub botaoRelatorio_Click(sender As Object, e As EventArgs) Handles botaoRelatorio.Click
        With New FrtVendaDoCaixaHorizontal
            .rodapeActividade.Text = "Venda"
            .ShowDialog()
        End With
    End Sub


    ''' <summary>
    ''' Any error while reloading is shown to the user once the screen is up (the designer's Text
    ''' already fires this). The grid then keeps whatever it showed before.
    ''' </summary>
    Private Sub comboTipoDeVenda_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboTipoDeVenda.SelectedIndexChanged
        Try
            CARREGAR_TABELA_GERAL()
        Catch ex As Exception
            ' Without a window handle, the exception is still caught, but no message is shown at
            ' all.
            If Me.IsHandleCreated Then MessageBox.Show(ex.Message, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub comboFuncionarios_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboFuncionarios.SelectedIndexChanged
        Try
            Call CARREGAR_TABELA_GERAL()
        Catch ex As Exception
            ' Same handling as the sale-type combo: a reload failure shows its message only when
            ' the handle exists and is otherwise dropped.
            If Me.IsHandleCreated Then MessageBox.Show(ex.Message, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the payment details of a credit sale. Only FT rows qualify: the sale code in column 6
    ''' is mapped to a kilapi code through KilapiDado, then PrestacaoDeKilapi counts the instalments
    ''' already paid for it. Example: a count of 2 opens FrDetalheDeUmKilapiDado for that code and
    ''' reloads the grid afterwards, while a count of 0 shows that no instalment has been paid yet.
    ''' </summary>
    Private Sub VER_DETALHES()
        Dim TIPO_VER_DETALHES5 As String
        If Tabela.SelectedRows.Count = 1 Then
            ' Value.ToString is called directly, so the cell must hold a value; UCase lets "ft"
            ' match as well.
            TIPO_VER_DETALHES5 = UCase(Tabela.SelectedRows(0).Cells(9).Value.ToString)
            If TIPO_VER_DETALHES5 = "FT" Then
                Dim CODIGO_VENDA As String = Tabela.SelectedRows(0).Cells(6).Value
                Dim Kb As New Lanrobex.KilapiDado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                Dim CodKilapi As String = Kb.BUSCAR_CODIGO_DO_ILAPI_DESTA_VENDA23(CODIGO_VENDA)
                Dim Kb2 As New Lanrobex.PrestacaoDeKilapi(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                Dim NUMERO_TOTAL_DE_VEZES_QUE_FEZ_PAGAMENTO As Integer = Kb2.QUANTAS_PRESTACOES_JA_PAGAS(CodKilapi)

                If NUMERO_TOTAL_DE_VEZES_QUE_FEZ_PAGAMENTO > 0 Then
                    With New FrDetalheDeUmKilapiDado
                        .rodapeCodigoKilapi.Text = CodKilapi
                        .ShowDialog()
                        CARREGAR_TABELA_GERAL()
                    End With
                Else
                    Dim F As String = "Não há detalhes para apresentr sobre esta dívida" & vbCrLf & "Porque ainda não foi paga nenhuma parcela."
                    MessageBox.Show(F, "Notificacao",
                                                    MessageBoxButtons.OK,
                                                    MessageBoxIcon.Error)

                End If
            Else
                Dim F As String = "Não existem detalhes de pagamento deste documento" & vbCrLf & "Esta opção é exclusiva à Facturas (FT)"
                MessageBox.Show(F, "Notificacao",
                                                MessageBoxButtons.OK,
                                                MessageBoxIcon.Error)
            End If
        Else
            Dim a1 As String = EU2.Adjectivo & "Por favor seleccione um documento!"
            MessageBox.Show(a1, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Opens the instalment details for the selected row through VER_DETALHES.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        VER_DETALHES()
    End Sub
End Class
