''' <summary>
''' Voids a sales document chosen elsewhere, reading its id, AGT document id, type code, activity
''' and pro-forma flag from footer labels that the caller fills before showing the form. On load it
''' looks up the customer movement tied to the document and keeps that movement's code in
''' rodapeCodigoMovimento. The confirm button then routes by type code and activity to one void
''' routine. Each routine checks the motive length and calls a Lanrobex controller. On a True result
''' it voids the customer movement, for some types posts the void to the treasury, can reopen the
''' document as a second copy, and closes the form; otherwise a message keeps the form open.
''' </summary>
Public Class FrmVendaAnulador
    ''' <summary>
    ''' Closes the form without voiding anything; no controller is called.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Voids an FT or FR raised under the VENDA or VD activity; the controller also receives
    ''' Module1.ControlarStoque and the type code.
    ''' </summary>
    Private Sub ANULAR_FACTURA_FT_OU_FR_DE_VENDA()

        'Aqui vamos anular a Factura

        Dim id_venda As String = rodapeIdVenda.Text
        Dim motivo As String = textoMotivo.Text
        Dim id_doc_AGT As String = rodaeIdDocAGT.Text


        ' Four characters pass here, the same lowest length that enables the confirm button.
        If textoMotivo.Text.Length >= 4 Then


            Dim aaa As New Lanrobex.Venda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim falhou As Boolean = aaa.ANULAR_COMPLETAMENTE_A_VENDA(id_venda, id_doc_AGT, motivo, USER_NAME, USER_NAME, Module1.ControlarStoque, rodapeCodigoTipoDocumento.Text)


            ' As on the other paths, the customer movement is voided only on success.
            ' A True result from the controller is treated as success. The treasury posting,
            ' reprint and close run only then, and False shows the failure message.
            If falhou = True Then

                ' The movement code found on load is voided first, then the void is posted to the
                ' treasury under activity Venda; neither result stops the reprint and close that
                ' follow.
                EXCLUIR_MOVIMENTO_DO_CLIENTE()
                LANCAR_ANULAMENTO_NA_TESOURARIA("Venda")

                'Agora Recuperando a venda
                If selectorApresentar.Checked = True Then

                    ' An FT always reopens in the large form, while an FR picks its layout from
                    ' the configured FR size.
                    If rodapeCodigoTipoDocumento.Text = "FT" Then
                        'Como já Hé essa Factura entã  se deve mostrar
                        Dim frm As New FrmFacturaBig2023
                        frm.rodapeActividade.Text = "VD"
                        frm.rodapeCodigoFactura.Text = rodapeIdVenda.Text
                        frm.rodapeVia.Text = "2ª"
                        frm.rodapeModelo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FT_MERCADORIA
                        ' Only the first two characters of the AGT document id are passed as the
                        ' type code; an id shorter than two characters passes as it is.
                        frm.rodapeCodigoTipoDocumento.Text = Strings.Left(rodaeIdDocAGT.Text, 2)
                        frm.RodapeNumeroDaDuplicidade.Text = 1
                        frm.ShowDialog()
                    Else
                        ' VB reads this left to right as (UCase(size) = "A4") = False, so it is
                        ' True for any size but A4; a setting of "a4" becomes "A4", the test gives
                        ' False, and the large form below is used.
                        If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FR_MERCADORIA) = "A4" = False Then

                            ' Non-A4 FR sizes go to the small-format loader with the FR size and
                            ' FR model settings.
                            ModuloFACTURINHA.CARREGAR_FACTURA("VD", "FR", rodapeIdVenda.Text, 2, NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FR_MERCADORIA, NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FR_MERCADORIA, 1)

                        Else
                            'Como já Hé essa Factura entã  se deve mostrar


                            Dim frm As New FrmFacturaBig2023
                            frm.rodapeActividade.Text = "VD"
                            frm.rodapeCodigoFactura.Text = rodapeIdVenda.Text
                            frm.rodapeVia.Text = "2ª"
                            ' The A4 FR case takes the FT model setting, as the FT branch does.
                            frm.rodapeModelo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FT_MERCADORIA
                            frm.rodapeCodigoTipoDocumento.Text = Strings.Left(rodaeIdDocAGT.Text, 2)
                            frm.RodapeNumeroDaDuplicidade.Text = "1"
                            frm.ShowDialog()
                        End If

                    End If
                End If
                'Agoram até aqui

                Me.Close()
            Else
                Dim msg As String = "Falha ao anular o documento"
                MessageBox.Show(msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Else

            Dim msg As String = "Por favor informe um motivo da anulação"
            MessageBox.Show(msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Stop)

        End If


    End Sub
    ''' <summary>
    ''' Posts a document void to the treasury under the activity label the caller gives (Venda, PS
    ''' or Enco). It reads id, motive and type from the footer labels rather than from parameters,
    ''' so it must run while the form still holds the voided document.
    ''' </summary>
    Private Sub LANCAR_ANULAMENTO_NA_TESOURARIA(ByVal IdTipoActividade50 As String)


        ' IdTesouraria1 from NÓS_A_NOSA_CAIXA goes before IdTesouraria from NÓS_A_MINHA_CAIXA in
        ' the controller call, so that argument order must be kept.
        Dim IdTesouraria As String = NAVEGANDO.NÓS_A_MINHA_CAIXA.Codigo_Caixa


        Dim IdTesouraria1 As String = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa

        Dim id_venda As String = rodapeIdVenda.Text
        Dim motivo As String = textoMotivo.Text
        Dim id_doc_AGT As String = rodaeIdDocAGT.Text


        ' Repeats the caller's motive check; every caller has already required at least four
        ' characters (Enco more than six), so this branch is reached with a valid motive.
        If textoMotivo.Text.Length >= 4 Then

            Dim aaa As New Lanrobex.VendaCompartilhada(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, IdTipoActividade50)
            Dim codigo_movimento As String = rodapeCodigoTipoDocumento.Text

            Dim falhou As Boolean = aaa.REGISTAR_ANULAMENTO_NA_TESOURARIA(IdTipoActividade50, id_venda, id_doc_AGT, motivo, USER_NAME, codigo_movimento, IdTesouraria1, IdTesouraria)


            ' A True result needs no action. False only shows a message, and the caller still goes
            ' on to reprint and close.
            If falhou = True Then

            Else
                Dim msg As String = "Falha ao lançar na tesouraria"
                MessageBox.Show(msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            End If
        Else

            Dim msg As String = "Por favor informe um motivo da anulação"
            MessageBox.Show(msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Stop)

        End If


    End Sub
    ''' <summary>
    ''' Voids an FT or FR whose activity is anything but VENDA or VD, through the mechanical-service
    ''' controller, and posts the treasury void under PS.
    ''' </summary>
    Private Sub ANULAR_FACTURA_FT_OU_FR_DE_ps()

        'Aqui vamos anular a Factura


        Dim Ehproforma As Boolean = CBool(rodapeEhProForma.Text)
        Dim AAA_PROF As New Lanrobex.VendaServicoMecanico013REAL23(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Ehproforma)

        Dim id_venda As String = rodapeIdVenda.Text
        Dim motivo As String = textoMotivo.Text
        Dim id_doc_AGT As String = rodaeIdDocAGT.Text


        If textoMotivo.Text.Length >= 4 Then

            Dim aaa As New Lanrobex.VendaServicoMecanico013REAL23(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Ehproforma)
            ' Unlike the sale controller, this call takes a single user name and no stock flag.
            Dim falhou As Boolean = aaa.ANULAR_COMPLETAMENTE_A_VENDA(id_venda, id_doc_AGT, motivo, USER_NAME, rodapeCodigoTipoDocumento.Text)


            If falhou = True Then


                EXCLUIR_MOVIMENTO_DO_CLIENTE()
                LANCAR_ANULAMENTO_NA_TESOURARIA("PS")

                'Agora Recuperando a venda
                If selectorApresentar.Checked = True Then


                    If rodapeCodigoTipoDocumento.Text = "FT" Then
                        'Como já Hé essa Factura entã  se deve mostrar
                        Dim xx As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.FACTURA_NumeroDeCopias
                        Dim frm As New FrmFacturaBig2023
                        frm.rodapeActividade.Text = "PS"
                        frm.rodapeCodigoFactura.Text = rodapeIdVenda.Text
                        frm.rodapeVia.Text = "2ª"
                        frm.rodapeModelo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FT_MERCADORIA
                        frm.rodapeCodigoTipoDocumento.Text = Strings.Left(rodaeIdDocAGT.Text, 2)
                        frm.RodapeNumeroDaDuplicidade.Text = 1
                        frm.ShowDialog()
                    Else


                        ' Same left-to-right test as on the sale path: non-A4 sizes open the PS
                        ' report, and A4 opens the large form.
                        If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FR_MERCADORIA) = "A4" = False Then
                            'Vamos Recuperar a Factura de PS

                            AbreRelatorio_de_PS(rodapeIdVenda.Text, 2, 1, False, Strings.Left(rodaeIdDocAGT.Text, 2))
                        Else
                            'Como já Hé essa Factura entã  se deve mostrar
                            Dim xx As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.FACTURA_NumeroDeCopias
                            Dim frm As New FrmFacturaBig2023
                            frm.rodapeActividade.Text = "PS"
                            frm.rodapeCodigoFactura.Text = rodapeIdVenda.Text
                            frm.rodapeVia.Text = "2ª"
                            frm.rodapeModelo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FT_MERCADORIA
                            frm.rodapeCodigoTipoDocumento.Text = Strings.Left(rodaeIdDocAGT.Text, 2)
                            frm.RodapeNumeroDaDuplicidade.Text = 1
                            frm.ShowDialog()
                        End If
                    End If
                End If

                Me.Close()
            Else
                Dim msg As String = "Falha ao anular o documento"
                MessageBox.Show(msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Else

            Dim msg As String = "Por favor informe um motivo da anulação"
            MessageBox.Show(msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Stop)

        End If


    End Sub

    ''' <summary>
    ''' Voids a credit note through ContraVenda and then the customer movement; this path posts
    ''' nothing to the treasury.
    ''' </summary>
    Private Sub ANULAR_NOTA_DE_CREDITO()

        'Aqui vamos anular a nota de crédito

        Dim id_nc As String = rodapeIdVenda.Text
        Dim motivo As String = textoMotivo.Text
        Dim id_doc_AGT As String = rodaeIdDocAGT.Text


        ' Needs more than six characters, stricter than the confirm button. A motive of 4 to 6
        ' characters enables the button but lands in the message below.
        If textoMotivo.Text.Length > 6 Then


            Dim falhou As Boolean = ContraVenda.ANULAR_COMPLETAMENTA_A_NOTA_DE_CREDITO(id_nc, id_doc_AGT, motivo, USER_NAME, USER_NAME, ControlarStoque)

            If falhou = True Then

                EXCLUIR_MOVIMENTO_DO_CLIENTE()

                If selectorApresentar.Checked = True Then

                    Dim xx As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.FACTURA_NumeroDeCopias
                    ' The credit-note viewer gets activity GERAL, and its copy number goes in
                    ' rodapeNumeroCopia rather than RodapeNumeroDaDuplicidade.
                    Dim frm As New FrmNCView2023
                    frm.rodapeActividade.Text = "GERAL"
                    frm.rodapeCodigoFactura.Text = rodapeIdVenda.Text
                    frm.rodapeVia.Text = "2ª"
                    frm.rodapeModelo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FT_MERCADORIA
                    frm.rodapeCodigoTipoDocumento.Text = Strings.Left(rodaeIdDocAGT.Text, 2)
                    frm.rodapeNumeroCopia.Text = 1
                    frm.ShowDialog()

                End If
                'Agoram até aqui

                Me.Close()
            Else
                Dim msg As String = "Falha ao anular o documento"
                MessageBox.Show(msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Else

            Dim msg As String = "Por favor informe um motivo da anulação"
            MessageBox.Show(msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Stop)

        End If


    End Sub

    ''' <summary>
    ''' Voids a receipt (type RE or RC) through ReciboEmitido. Like the credit note, it voids only
    ''' the customer movement and posts nothing to the treasury.
    ''' </summary>
    Private Sub ANULAR_RECIBO()

        'Aqui vamos anular o recibo

        Dim id_venda As String = rodapeIdVenda.Text
        Dim motivo As String = textoMotivo.Text
        Dim id_doc_AGT As String = rodaeIdDocAGT.Text


        If textoMotivo.Text.Length > 6 Then


            Dim recebedor1 As New Lanrobex.ReciboEmitido(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim falhou As Boolean = recebedor1.ANULAR_COMPLETAMENTE_O_RECIBO(id_venda, id_doc_AGT, motivo, USER_NAME, USER_NAME, ControlarStoque)


            If falhou = True Then

                EXCLUIR_MOVIMENTO_DO_CLIENTE()
                'Este bloco serve para mandar apresentar o recibo
                If selectorApresentar.Checked = True Then

                    ' The receipt is reloaded with the receipt size and model settings and the
                    ' test-mode flag from the programmer settings.
                    CARREGAR_RECIBO(rodapeIdVenda.Text, NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_RE, NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_RE, "1", 1, NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste)
                End If

                Me.Close()
            Else
                Dim msg As String = "Falha ao anular o documento"
                MessageBox.Show(msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Else

            Dim msg As String = "Por favor informe um motivo da anulação"
            MessageBox.Show(msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Stop)

        End If


    End Sub
    ''' <summary>
    ''' Voids an order note (type NE) through Encomenda444, then voids the customer movement and
    ''' posts the treasury void under Enco.
    ''' </summary>
    Private Sub ANULAR_NOTA_DE_ENCOMENDA()

        'Aqui vamos anular a nota de encomenda

        Dim id_venda As String = rodapeIdVenda.Text
        Dim motivo As String = textoMotivo.Text
        Dim id_doc_AGT As String = rodaeIdDocAGT.Text


        If textoMotivo.Text.Length > 6 Then


            Dim aaa As New Lanrobex.Encomenda444(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim falhou As Boolean = aaa.ANULAR_COMPLETAMENTE_A_ENCOMENDA(id_venda, id_doc_AGT, motivo, USER_NAME, USER_NAME, ControlarStoque)


            If falhou = True Then

                EXCLUIR_MOVIMENTO_DO_CLIENTE()
                LANCAR_ANULAMENTO_NA_TESOURARIA("Enco")

                If selectorApresentar.Checked = True Then

                    Dim xx As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.FACTURA_NumeroDeCopias
                    ' Unlike the other reprints, rodapeActividade is left unset on this viewer.
                    Dim frm As New FrmProformaView2023
                    frm.rodapeCodigoFactura.Text = rodapeIdVenda.Text
                    frm.rodapeVia.Text = "2ª"
                    frm.rodapeModelo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FT_MERCADORIA
                    frm.rodapeCodigoTipoDocumento.Text = Strings.Left(rodaeIdDocAGT.Text, 2)
                    frm.RodapeNumeroDaDuplicidade.Text = 1
                    frm.ShowDialog()

                End If

                Me.Close()
            Else
                Dim msg As String = "Falha ao anular o documento"
                MessageBox.Show(msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Else

            Dim msg As String = "Por favor informe um motivo da anulação"
            MessageBox.Show(msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Stop)

        End If


    End Sub
    ''' <summary>
    ''' Voids a sale pro-forma (type PP or OR) through VendaProf555. It voids the customer movement
    ''' but makes no treasury posting.
    ''' </summary>
    Private Sub ANULAR_PROFORMA_DE_VENDA()
        'Aqui vamos anular a pró-forma

        Dim id_venda As String = rodapeIdVenda.Text
        Dim motivo As String = textoMotivo.Text
        Dim id_doc_AGT As String = rodaeIdDocAGT.Text


        ' Needs more than four characters, so a four-character motive enables the button yet shows
        ' the message below; 5 to 49 characters pass both checks.
        If textoMotivo.Text.Length > 4 Then


            Dim ggg As New Lanrobex.VendaProf555(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim falhou As Boolean = ggg.ANULAR_COMPLETAMENTE_A_VENDA(id_venda, id_doc_AGT, motivo, USER_NAME, USER_NAME, ControlarStoque)


            If falhou = True Then
                EXCLUIR_MOVIMENTO_DO_CLIENTE()
                'Agora Recuperando a venda
                If selectorApresentar.Checked = True Then
                    'Como já Hé essa Factura entã  se deve mostrar
                    Dim xx As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.FACTURA_NumeroDeCopias
                    Dim frm As New FrmProformaView2023
                    frm.rodapeActividade.Text = "VD"
                    frm.rodapeCodigoFactura.Text = rodapeIdVenda.Text
                    frm.rodapeVia.Text = "2ª"
                    frm.rodapeModelo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FT_MERCADORIA
                    frm.rodapeCodigoTipoDocumento.Text = Strings.Left(rodaeIdDocAGT.Text, 2)
                    frm.RodapeNumeroDaDuplicidade.Text = 1
                    frm.ShowDialog()
                End If
                'Agoram até aqui

                Me.Close()
            Else
                Dim msg As String = "Falha ao anular o documento"
                MessageBox.Show(msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Else

            Dim msg As String = "Por favor informe um motivo da anulação" & vbNewLine & "Com um texto entre 4 à 50 caracteres."
            MessageBox.Show(msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Stop)

        End If

    End Sub
    ''' <summary>
    ''' Voids a PS pro-forma through the mechanical-service controller, passing the type code as the
    ''' movement type.
    ''' </summary>
    Private Sub ANULAR_PROFORMA_DE_PS()

        Dim tipomovimento As String = rodapeCodigoTipoDocumento.Text
        Dim id_venda As String = rodapeIdVenda.Text
        ' CBool checks the label, then the Boolean is stored as the string True or False and
        ' converted again when it is passed to the constructor.
        Dim ehproforma As String = CBool(rodapeEhProForma.Text)
        Dim motivo As String = textoMotivo.Text
        Dim id_doc_AGT As String = rodaeIdDocAGT.Text


        If textoMotivo.Text.Length > 4 Then


            Dim ggg As New Lanrobex.VendaServicoMecanico013REAL23(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, ehproforma)
            Dim falhou As Boolean = ggg.ANULAR_COMPLETAMENTE_A_VENDA(id_venda, id_doc_AGT, motivo, USER_NAME, tipomovimento)


            If falhou = True Then


                EXCLUIR_MOVIMENTO_DO_CLIENTE()
                'Agora Recuperando a venda
                If selectorApresentar.Checked = True Then
                    'Como já Hé essa Factura entã  se deve mostrar
                    Dim xx As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.FACTURA_NumeroDeCopias
                    Dim frm As New FrmProformaView2023
                    frm.rodapeActividade.Text = "PS"
                    frm.rodapeCodigoFactura.Text = rodapeIdVenda.Text
                    frm.rodapeVia.Text = "2ª"
                    frm.rodapeModelo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FT_MERCADORIA
                    frm.rodapeCodigoTipoDocumento.Text = Strings.Left(rodaeIdDocAGT.Text, 2)
                    frm.RodapeNumeroDaDuplicidade.Text = 1
                    frm.ShowDialog()
                End If
                'Agoram até aqui

                Me.Close()
            Else
                Dim msg As String = "Falha ao anular o documento"
                MessageBox.Show(msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Else

            Dim msg As String = "Por favor informe um motivo da anulação" & vbNewLine & "Com um texto entre 4 à 50 caracteres."
            MessageBox.Show(msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Stop)

        End If

    End Sub

    ''' <summary>
    ''' Voids the customer movement whose code the load step left in rodapeCodigoMovimento, with a
    ''' fixed reason text. When the lookup found none, the label holds Vazio and that text is what
    ''' gets sent. The controller's result does not change the flow.
    ''' </summary>
    Private Sub EXCLUIR_MOVIMENTO_DO_CLIENTE()

        Dim id_movimento_cliente As String = rodapeCodigoMovimento.Text
        Dim aaoiii As String = "Por anulamento do Documento"
        Dim codigo_pattern As String = rodapeCodigoTipoDocumento.Text
        Dim nomeTabela As String = "Cliente"
        Dim algm As New Lanrobex.MovimentoDoCliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, nomeTabela)
        Dim falhou As Boolean = algm.ANULAR_MOVIMENTO_DO_CLIENTE(id_movimento_cliente, aaoiii)

        If falhou = False Then
        End If
    End Sub
    ''' <summary>
    ''' Looks up the customer movement for this AGT document id and type code. The code found, or
    ''' Vazio when none exists, is kept in rodapeCodigoMovimento for EXCLUIR_MOVIMENTO_DO_CLIENTE.
    ''' </summary>
    Private Sub BUSCAR_DADOS_DO_MOVIMENTO_DO_CLIENTE()

        Dim id_doc_AGT As String = rodaeIdDocAGT.Text
        Dim codigo_pattern As String = rodapeCodigoTipoDocumento.Text

        Dim nome_tabela As String = "Cliente"
        Dim algm As New Lanrobex.MovimentoDoCliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, nome_tabela)
        Dim existe As Boolean = algm.EXISTE_ALGUM_MOVIMENTO_DESTE_DOCUMENTO(id_doc_AGT, codigo_pattern)
        If existe = True Then
            Dim codido_movimento As String = algm.BUSCAR_CODIGO_MOVIMENTO_DESTE_DOCUMENTO(id_doc_AGT, codigo_pattern)

            rodapeCodigoMovimento.Text = codido_movimento
        Else
            rodapeCodigoMovimento.Text = "Vazio"
        End If

    End Sub

    Private Sub FrmVendaAnulador_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' In test mode a 21-character motive is filled in; setting Text raises TextChanged, which
        ' enables the confirm button, and the length passes every routine's minimum.
        If NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste Then textoMotivo.Text = "Motivo mesmo de teste"

        ' Runs on load so the movement code is in place before any void routine reads it.
        BUSCAR_DADOS_DO_MOVIMENTO_DO_CLIENTE()

    End Sub

    ''' <summary>
    ''' Routes the void by the uppercased type code and activity. For example, type fr with activity
    ''' vd becomes FR and VD and goes to ANULAR_FACTURA_FT_OU_FR_DE_VENDA.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As System.EventArgs) Handles Button3.Click
        ' Copies the motive into the shared String_do_momento before any routine runs, even if
        ' that routine then rejects the motive.
        String_do_momento = textoMotivo.Text

        Dim Codigo_pattern As String = UCase(rodapeCodigoTipoDocumento.Text)

        ' The activity label must read "VENDA" or "VD" for the sale paths. Any other value,
        ' including the default "Vazio", takes the PS path.
        Dim Codigo_actividade As String = UCase(rodapeActividade.Text)

        If Codigo_pattern = "FT" Or Codigo_pattern = "FR" Then

            If Codigo_actividade = "VENDA" Or Codigo_actividade = "VD" Then
                ANULAR_FACTURA_FT_OU_FR_DE_VENDA()
            Else
                ANULAR_FACTURA_FT_OU_FR_DE_ps()
            End If
        ElseIf Codigo_pattern = "PP" Or Codigo_pattern = "OR" Then

            If Codigo_actividade = "VENDA" Or Codigo_actividade = "VD" Then
                ANULAR_PROFORMA_DE_VENDA()
            Else
                ANULAR_PROFORMA_DE_PS()
            End If

        ElseIf Codigo_pattern = "NC" Then
            ANULAR_NOTA_DE_CREDITO()

        ElseIf Codigo_pattern = "RE" Or Codigo_pattern = "RC" Then
            ANULAR_RECIBO()
        ElseIf Codigo_pattern = "NE" Then
            ANULAR_NOTA_DE_ENCOMENDA()
        Else
            ' An unknown type code only shows a message, with the code appended straight after the
            ' text; nothing is voided and the form stays open.
            MessageBox.Show("Não conseguimos localizar o tipo de documento" & Codigo_pattern)
        End If

    End Sub

    ''' <summary>
    ''' Enables the confirm button only for motives of 4 to 49 characters, so 3 or 50 characters
    ''' disable it. The void routines then apply their own minimums, some of them stricter.
    ''' </summary>
    Private Sub textoMotivo_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoMotivo.TextChanged
        If textoMotivo.Text.Length > 3 And textoMotivo.Text.Length < 50 Then
            Button3.Enabled = True
        Else
            Button3.Enabled = False
        End If
    End Sub
End Class
