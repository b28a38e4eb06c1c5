' Lists credit notes for a chosen date range in the grid, colours each row, and lets the user
' create, cancel or print credit notes. Load sets the default period and calls Carregar_Tabela,
' and the reload button, both date pickers and the show-cancelled checkbox call it again.
' Carregar_Tabela rebuilds every row and then calls PINTAR_TABELA_INSERCAO, so painting always
' follows a reload. The cancel and print routines read the selected row by column index, so the
' argument order in Carregar_Tabela's Rows.Add must stay in step with those indices (1 document
' code, 6 sale id, 11 raw state, 14 and 15 the two posting flags).
Imports System.Data.SqlClient
Imports Lanrobex
Imports Bunifu 'Header funcoes 
Imports bunifuAnimatorNS


Public Class Fz03MenuDocumentosNC

    ''' <summary>
    ''' Runs once when the form opens. Columns 6, 8, 9, 10, 11 and 13 hold internal ids and raw
    ''' codes, and are shown only while the test-mode setting is True. Each picker assignment below
    ''' that actually changes a value raises that picker's ValueChanged handler, which reloads the
    ''' grid, so the table can be filled more than once during Load.
    ''' </summary>
    Private Sub Fz03MenuDocumentosNC_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'As colunas tecnicas so ficam visiveis em modo de teste
        Me.Tabela.Columns(6).Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.Tabela.Columns(8).Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.Tabela.Columns(9).Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.Tabela.Columns(10).Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.Tabela.Columns(11).Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.Tabela.Columns(13).Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        'Actualiza os privilegios
        Call CONTROLO_DE_PRIVILEGIOS()
        'PERMITE OU NAO O AUTO CONTROLO DO TAMANHO DAS COLUNAS DO QUADRO PRINCIPAL SEGUNDO O COTEUDO
        If NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda = True Then
            ' Only switches to DisplayedCells when the setting is True; otherwise the sizing mode
            ' set on the grid in the designer is kept.
            Me.Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        End If
        ' Both pickers are first set to today, and the start is then moved back 60 days, so the
        ' default period runs from 60 days ago through today.
        textoDataInicio.Value = Now.Date.Date
        textoDataFim.Value = Now.Date.Date

        textoDataInicio.Value = Now.Date.AddDays(-60)

        ' Explicit load, so the grid is filled even when no picker value changed above.
        Carregar_Tabela()
    End Sub
    Private Sub CONTROLO_DE_PRIVILEGIOS()


    End Sub

    ''' <summary>
    ''' Colours every row from its cell values and therefore has to run after the rows are added.
    ''' The text colour comes from column 8, which Carregar_Tabela fills with the payment-state
    ''' value: "TP" gives blue, "PP" green, "NP" red, and anything else black.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()
        Dim estinoPad As New DataGridViewCellStyle()
        Dim TotalLinhasTabela As Integer = Tabela.Rows.Count
        For index = 0 To TotalLinhasTabela - 1
            Dim ORIGEM_DO_DOCUMENTO As String
            Dim ESTADO_DO_DOCUMENTO As String
            '------------Modulo de insercao-------------
            Dim colorStrip = Color.Black
            ' The starting background is whatever cell 0 already has, so rows that are not
            ' cancelled keep their existing background.
            Dim colorBackgorund = Tabela.Rows(index).Cells(0).Style.BackColor
            ORIGEM_DO_DOCUMENTO = UCase(Tabela.Rows(index).Cells(8).Value)
            If ORIGEM_DO_DOCUMENTO = "TP" Then  'TP Tabela de Produtos
                colorStrip = Color.Blue
            ElseIf ORIGEM_DO_DOCUMENTO = "PP" Then
                colorStrip = Color.Green
            ElseIf ORIGEM_DO_DOCUMENTO = "NP" Then 'NP Facturacao rapida
                colorStrip = Color.Red
            Else
                colorStrip = Color.Black
            End If
            ' The comparison gives a Boolean, which is stored as the text "True" or "False" and
            ' turned back into a Boolean by the If below. For example, a state of "Anulado"
            ' becomes "A", so the row is drawn yellow on black whatever its origin colour was.
            ESTADO_DO_DOCUMENTO = Strings.Left(UCase(Tabela.Rows(index).Cells(11).Value), 1) = "A"
            If ESTADO_DO_DOCUMENTO Then
                colorStrip = Color.Yellow
                colorBackgorund = Color.Black
            End If
            '------------Modulo de insercao-------------
            Tabela.Rows(index).Cells(0).Style.ForeColor = colorStrip
            Tabela.Rows(index).Cells(1).Style.ForeColor = colorStrip
            Tabela.Rows(index).Cells(2).Style.ForeColor = colorStrip
            Tabela.Rows(index).Cells(3).Style.ForeColor = colorStrip
            Tabela.Rows(index).Cells(4).Style.ForeColor = colorStrip
            Tabela.Rows(index).Cells(5).Style.ForeColor = colorStrip
            Tabela.Rows(index).Cells(6).Style.ForeColor = colorStrip
            Tabela.Rows(index).Cells(7).Style.ForeColor = colorStrip
            Tabela.Rows(index).Cells(8).Style.ForeColor = colorStrip
            Tabela.Rows(index).Cells(9).Style.ForeColor = colorStrip
            Tabela.Rows(index).Cells(10).Style.ForeColor = colorStrip
            Tabela.Rows(index).Cells(11).Style.ForeColor = colorStrip
            Tabela.Rows(index).Cells(12).Style.ForeColor = colorStrip

            Tabela.Rows(index).Cells(0).Style.BackColor = colorBackgorund
            Tabela.Rows(index).Cells(1).Style.BackColor = colorBackgorund
            Tabela.Rows(index).Cells(2).Style.BackColor = colorBackgorund
            Tabela.Rows(index).Cells(3).Style.BackColor = colorBackgorund
            Tabela.Rows(index).Cells(4).Style.BackColor = colorBackgorund
            Tabela.Rows(index).Cells(5).Style.BackColor = colorBackgorund
            Tabela.Rows(index).Cells(6).Style.BackColor = colorBackgorund
            Tabela.Rows(index).Cells(7).Style.BackColor = colorBackgorund
            Tabela.Rows(index).Cells(8).Style.BackColor = colorBackgorund
            Tabela.Rows(index).Cells(9).Style.BackColor = colorBackgorund
            Tabela.Rows(index).Cells(10).Style.BackColor = colorBackgorund
            Tabela.Rows(index).Cells(11).Style.BackColor = colorBackgorund
            Tabela.Rows(index).Cells(12).Style.BackColor = colorBackgorund
            Tabela.Rows(index).Cells(13).Style.ForeColor = colorStrip
            Tabela.Rows(index).Cells(13).Style.BackColor = colorBackgorund
        Next
    End Sub

    ''' <summary>
    ''' Fetches the records for the picked period through the library collector and rebuilds the
    ''' grid from them. Only the date part of each picker is used. The extra arguments are the
    ''' literal True, the product-count setting and the current user name.
    ''' </summary>
    Private Sub Carregar_Tabela()
        'Declaracao
        Dim coletor As New ContraVendaVerVendasGerenteRESUMO(dalbenia.String_de_Conexao)
        'Definicao Periodo
        Dim InicioDoPeriodo As DateTime
        InicioDoPeriodo = textoDataInicio.Value.Date
        Dim FimDoPeriodo As DateTime
        FimDoPeriodo = textoDataFim.Value.Date
        'Convocar resultado
        Dim resultados = New List(Of Lanrobex.ContraVendaVerVendasGerenteRESUMO)
        resultados = coletor.LISTAR_VENDAS(InicioDoPeriodo, FimDoPeriodo, True, NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_NumeroProdutos_no_menu, USER_NAME)
        'Inserir no Quadro principal
        Dim Ordem As Integer = 1

        Tabela.Rows.Clear()
        Dim RESULTADO As Lanrobex.ContraVendaVerVendasGerenteRESUMO
        For Each RESULTADO In resultados
            ' Turns the running number into text with a length of 3 using the library helper.
            Dim CodigoNum As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Ordem, 3)
            Dim codigo As String = RESULTADO.Id_Venda
            'Cliente
            Dim nomeCliente As String = RESULTADO.None_do_Cliente
            Dim ID_DO_CLIENTE As String = RESULTADO.Id_do_Cliente
            'Data e Tempo
            Dim data As String = RESULTADO.Data_da_Venda
            ' Hour and minute are each given a length of 2 and joined with "H"; if the helper pads
            ' on the left, 9 and 5 become "09H05".
            Dim TP As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(RESULTADO.Hora, 2)
            Dim TM As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(RESULTADO.Minuto, 2)
            Dim tempo As String = TP + "H" + TM
            'pagamento
            Dim pagar As String = RESULTADO.Valor_Liquido.ToString("#,###.00") + " KZ"
            Dim codigoOrigem As String = RESULTADO.CodigoContraVendaOrigemAGT

            Dim ID_TIPO_DE_DOCUMENTO As String = RESULTADO.Id_TipoDoc
            Dim TIPO_DE_DOCUMENTOA As String = RESULTADO.OrigemDoDocumento
            'Movimentacao
            Dim Movimentacao As String = RESULTADO.Nome_TipoDoc
            Dim ESTADODODOC As String = RESULTADO.Estado_do_Documento
            Dim ESTADO_DE_PAGAMENTO As String = RESULTADO.Estado_de_pagamento
            Dim TextoNumFactura As String = RESULTADO.Cod_Doc_Saft
            Dim LancadoNaTesouraria As Boolean = RESULTADO.LancadoNaTesouraria
            Dim LancadoNaContabilidade As Boolean = RESULTADO.LancadoNaContabilidade

            ' Maps the raw state to a display label: "N" or "NORMAL" gives "Normal", "A" gives
            ' "Anulado", and any other value keeps "---".
            Dim ESTADO As String = "---"
            If UCase(ESTADODODOC) = "N" Or UCase(ESTADODODOC) = "NORMAL" Then ESTADO = "Normal" Else If UCase(ESTADODODOC) = "A" Then ESTADO = "Anulado"
            ' A row is skipped only when its raw state is exactly "A" and the show-cancelled box
            ' is unchecked. Any other value, including a spelled-out "ANULADO", is always listed.
            If UCase(ESTADODODOC) <> "A" Or selectorMostrarAnulados.Checked = True Then
                Ordem += 1
                ' The argument position is the column index that other methods read: 1 the
                ' document code, 6 the sale id, 8 the payment state, 11 the raw state, 13 the
                ' document origin, 14 the treasury flag and 15 the accounting flag.
                Tabela.Rows.Add(CodigoNum,
                                            TextoNumFactura,
                                            Movimentacao,
                                            nomeCliente,
                                            pagar,
                                            data,
                                            codigo,
                                            codigoOrigem,
                                            ESTADO_DE_PAGAMENTO,
                                            ID_TIPO_DE_DOCUMENTO,
                                            ID_DO_CLIENTE,
                                            ESTADODODOC,
                                            ESTADO,
                                            TIPO_DE_DOCUMENTOA,
                                            LancadoNaTesouraria,
                                            LancadoNaContabilidade)
            End If
        Next

        ' Leaves no row selected after a reload, so cancelling or printing needs a fresh selection
        ' of exactly one row.
        Tabela.ClearSelection()
        Call PINTAR_TABELA_INSERCAO()
    End Sub

    Private Sub opcaoRecarregar_Click(sender As System.Object, e As System.EventArgs) Handles opcaoRecarregar.Click
        Carregar_Tabela()
    End Sub

    Private Sub textoDataInicio_ValueChanged(sender As System.Object, e As System.EventArgs) Handles textoDataInicio.ValueChanged
        Carregar_Tabela()
    End Sub

    Private Sub textoDataFim_ValueChanged(sender As System.Object, e As System.EventArgs) Handles textoDataFim.ValueChanged
        Carregar_Tabela()
    End Sub

    Private Sub selectorMostrarAnulados_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles selectorMostrarAnulados.CheckedChanged
        Carregar_Tabela()
    End Sub
    ''' <summary>
    ''' Cancels the selected credit note only when every check passes, in this order: the cash-desk
    ''' check returns True, exactly one row is selected, the row is not posted to the treasury, it
    ''' is not already cancelled, a debt created by this document exists, and none of that debt's
    ''' instalments has been paid. Each failed check ends with its own stop message and changes
    ''' nothing.
    ''' </summary>
    Private Sub ANULAR_VENDA()
        If VERIFICAR_E_VALIDAR_CAIXA() = True Then
            ' PROTOCOLO DE ANULACAO
            Dim caixaModoNatural As Boolean
            Dim Estado_linha_selecionada As String

            If Me.Tabela.SelectedRows.Count = 1 Then
                'Avaliando se a linha selecionada ja foi lancada na tesouraria
                caixaModoNatural = UCase(Me.Tabela.SelectedRows.Item(0).Cells(14).Value)
                Dim transferido As Boolean = UCase(Me.Tabela.SelectedRows.Item(0).Cells(15).Value)
                'Define o motivo de nao anulacap
                If caixaModoNatural = False Then
                    'Avaliacao do estado da venda
                    Estado_linha_selecionada = UCase(Me.Tabela.SelectedRows.Item(0).Cells(11).Value)
                    ' Both the short code and the full word count as already cancelled here,
                    ' although the grid filter only matches "A".
                    If Estado_linha_selecionada = "A" Or Estado_linha_selecionada = "ANULADO" Then
                        MessageBox.Show("Não é possível anular esta Nota de Crédito!" & vbNewLine & "Porque já foi anulada anterirormente.", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                    Else


                        ' Column 1 holds the document code from Cod_Doc_Saft, and it is the key
                        ' used for both debt lookups below.
                        Dim IDDOcumentoOrigem As String = Tabela.SelectedRows.Item(0).Cells(1).Value

                        Dim LIXO As New KilapiRecebido222(dalbenia.String_de_Conexao)
                        Dim EXiste_Um_Divida_Associada_Na_tabela_Principal As Boolean
                        EXiste_Um_Divida_Associada_Na_tabela_Principal = LIXO.EXISTE_UM_KILAPI_ORIINADO_POR_ESTE_DOCUMENTO_AGT(IDDOcumentoOrigem)


                        If EXiste_Um_Divida_Associada_Na_tabela_Principal = True Then
                            Dim algumaParcelaPaga As Boolean
                            algumaParcelaPaga = LIXO.ESTE_KILAPI_JA_FOI_PAGO_PELO_MENOS_UMA_PARCELA_POR_IDDOC_ORIGEM_AGT(IDDOcumentoOrigem)

                            ' A debt with even one paid instalment blocks cancellation; only a
                            ' fully unpaid debt goes on to the confirmation prompt.
                            If algumaParcelaPaga = False Then


                                'Proceder com A Anulacao
                                Dim confirmacao As String
                                confirmacao = "Tem certeza de que deseja anular esta Nota de Crédito?"
                                If MessageBox.Show(confirmacao, "Controlo do caixa!", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                                    'ID de Venda selecionado
                                    Dim IdVendaSelecionada As String = Tabela.SelectedRows.Item(0).Cells(6).Value
                                    Dim anuladordeVendas As New FrmVendaAnulador
                                    anuladordeVendas.rodapeIdVenda.Text = IdVendaSelecionada
                                    anuladordeVendas.rodaeIdDocAGT.Text = IDDOcumentoOrigem
                                    anuladordeVendas.rodapeCodigoTipoDocumento.Text = "NC"
                                    anuladordeVendas.rodapeActividade.Text = "Venda"
                                    ' Blocks until the cancel form closes. The grid is then
                                    ' reloaded whatever happened in that form, so a new state
                                    ' shows up straight away.
                                    anuladordeVendas.ShowDialog()


                                    Carregar_Tabela()

                                End If

                            Else

                                'Proceder com NAO A Anulacao
                                Dim confirmacao As String
                                confirmacao = "Esta Nota de Crédito não pode ser anulada!" & vbNewLine & "Porque já foi paga ao cliente!"
                                MessageBox.Show(confirmacao, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Stop)

                            End If


                        Else


                            'Proceder com NAO A Anulacao
                            Dim confirmacao As String
                            confirmacao = "Não foi encontrada uma dívida gerada por esta nota de crédito!"
                            MessageBox.Show(confirmacao, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Stop)

                        End If

                    End If
                Else
                    ' Reached when the treasury flag in column 14 is True.
                    MessageBox.Show("Não é possível anular esta Nota de Crédito!" & vbNewLine & "Porque já foi ançada na tesouraria.", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                End If

            Else
                MessageBox.Show("Por favor seleccione um Documento!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Stop)

            End If

        End If
    End Sub
    Private Sub botaoRelatorio_Click(sender As System.Object, e As System.EventArgs) Handles botaoRelatorio.Click
        Dim telaRelatorios As New F02RelatorioMapaDeNC
        telaRelatorios.ShowDialog()
    End Sub



    ''' <summary>
    ''' Reopens the sale that is still open in the credit-note form, passing on its document type
    ''' and code. The object created with New is replaced at once by the result of the lookup.
    ''' </summary>
    Private Sub CONCLUIR_UMA_VENDA_ABERTA()
        'Antes de Rodar o form verificar se nao existe alguma venda nao concluida
        Dim obterIdCV As New ContraVenda
        obterIdCV = ContraVenda.BUSCAR_VENDA_QUE_ESTA_ABERTA
        Dim Mymovimentar As New FrmNotaCredito10()
        Mymovimentar.ShowInTaskbar = False
        Mymovimentar.rodapeCodigoTipoDocumento.Text = obterIdCV.Tipo_de_documento
        Mymovimentar.rodapeCodigoContraVenda.Text = obterIdCV.Codigo_Venda
        Mymovimentar.ShowDialog()
    End Sub

    ''' <summary>
    ''' After the cash-desk check, a new credit note starts only when no unfinished sale exists;
    ''' otherwise the user is offered the open one to finish first, so at most one document is in
    ''' progress at a time. The list is not reloaded here once the form closes.
    ''' </summary>
    Private Sub NOVA_NOTA()
        If VERIFICAR_E_VALIDAR_CAIXA() = True Then


            If ContraVenda.EXISTE_UMA_VENDA_NAO_CONCLUIDA = False Then
                'Cria uma venda nova
                '-----------------------------------------
                Dim movimentar As New FrmNotaCredito10

                ' "Novo" in the code field together with origin "001" is what this method passes
                ' to the credit-note form to start a new document rather than reopen one.
                movimentar.rodapeCodigoContraVenda.Text = "Novo"
                movimentar.rodapeVendaOrigem.Text = "001"

                movimentar.ShowDialog()
            Else
                'Sugerir a retoma da venda aberta
                Dim tiulo As String
                Dim msg1 As String
                Dim msg2 As String
                Dim msgCompleta As String
                tiulo = "NOTAMOS QUE EXISTE UMA FACTURA ABERTA!"
                msg1 = "Por favor, cancelar ou concluí-la primeiro."
                msg2 = vbNewLine & vbNewLine & "Deseja abrir e concluí-la?"
                msgCompleta = tiulo & vbNewLine & msg1 & msg2
                If MessageBox.Show(msgCompleta, "JALNEVAN/Notificação", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Call CONCLUIR_UMA_VENDA_ABERTA()
                End If
            End If

        End If
    End Sub

    Private Sub INICIAR_FACTURA(ByVal Data50 As System.DateTime, ByVal Tipo_de_Documento50 As String)

    End Sub

    ''' <summary>
    ''' The cancel button and the cancel menu item share ANULAR_VENDA, so both go through the same
    ''' checks.
    ''' </summary>
    Private Sub botaoAnular_Click(sender As System.Object, e As System.EventArgs) Handles botaoAnular.Click
        ANULAR_VENDA()
    End Sub

    Private Sub itemAnularVenda_Click(sender As System.Object, e As System.EventArgs) Handles itemAnularVenda.Click
        ANULAR_VENDA()
    End Sub

    ''' <summary>
    ''' The button and the menu item both start a new credit note through NOVA_NOTA.
    ''' </summary>
    Private Sub botaoFacturaRecibo_Click(sender As System.Object, e As System.EventArgs) Handles botaoFacturaRecibo.Click
        NOVA_NOTA()
    End Sub

    Private Sub itemNovaNotaCredito_Click(sender As System.Object, e As System.EventArgs) Handles itemNovaNotaCredito.Click
        NOVA_NOTA()
    End Sub
    'IMPRESSA2023 
    Private Sub botaoImprimir_Click(sender As System.Object, e As System.EventArgs) Handles botaoImprimir.Click
        ' The print button always shows the first copy.
        VER_PRIMEIRA_VIA()
    End Sub

    ''' <summary>
    ''' Shows the second-copy viewer once per configured copy, using the copy-count setting. Each
    ''' dialog is modal, so the next one opens only after the previous one closes. With a setting of
    ''' 2 the viewer opens twice, marked copy 1 and then copy 2; a setting of 0 or less shows
    ''' nothing.
    ''' </summary>
    Private Sub VER_SEGUNDA_VIA()
        If Me.Tabela.SelectedRows.Count = 1 Then
            Dim IDDoc As String = Tabela.SelectedRows.Item(0).Cells(6).Value

            'COMO  Nao existe salvacao de dados na tabela DE DOCUMENTOS NAO EXISTE VIA TEMOS UTILIZAR O NOMERO DE CPOIAS
            Dim totosN As Integer = NÓS_GOSTAMOS.DE_FACTURAS.NCND_NumeroDeCopias


            Dim contador = 0

            While contador < totosN
                contador += 1
                Dim resumo = New FrmNCView2023

                resumo.rodapeActividade.Text = "GERAL"
                resumo.rodapeCodigoFactura.Text = IDDoc
                resumo.rodapeVia.Text = "2ª"
                ' The Integer counter becomes the copy number text through implicit conversion.
                resumo.rodapeNumeroCopia.Text = contador

                resumo.ShowDialog()
            End While


        Else
            Dim textoaviso As String
            textoaviso = "Por favor, seleccione um documento!"
            MessageBox.Show(textoaviso, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Opens a single first-copy viewer for the sale id in column 6 and sets no copy number, unlike
    ''' VER_SEGUNDA_VIA.
    ''' </summary>
    Private Sub VER_PRIMEIRA_VIA()
        If Me.Tabela.SelectedRows.Count <> 1 Then
            MessageBox.Show("Por favor, seleccione um documento!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim resumo = New FrmNCView2023


        resumo.rodapeActividade.Text = "GERAL"
        resumo.rodapeCodigoFactura.Text = Tabela.SelectedRows.Item(0).Cells(6).Value
        resumo.rodapeVia.Text = "1ª"


        resumo.ShowDialog()

    End Sub


    ''' <summary>
    ''' The menu item and Button1 both open the second-copy flow.
    ''' </summary>
    Private Sub NCrédito2ªViaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles NCrédito2ªViaToolStripMenuItem.Click
        VER_SEGUNDA_VIA()
    End Sub


    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        VER_SEGUNDA_VIA()
    End Sub

    ''' <summary>
    ''' The menu entry for the first copy uses the same routine as the print button.
    ''' </summary>
    Private Sub NotaDeCrédito1ªViaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles NotaDeCrédito1ªViaToolStripMenuItem.Click
        VER_PRIMEIRA_VIA()
    End Sub

End Class
