' Records a new income or expense movement, or edits an existing one, against a category and a
' client or supplier, and checks it against this month's budget. Hidden footer labels (the rodape*
' controls) hold the shared state: the load handler fills them from treasury settings, the current
' budget and any stored record. The amount boxes' TextChanged handlers copy values into them and
' call ORGANIZAR_VALORES, which checks the bank/cash split and budget headroom and writes "True"
' or "False" to rodapePode. botaoGravar2_Click runs the validations in a fixed order and hands off
' to ADICIONAR_OU_EDITAR. That method writes a budget line, a movement, or an update, and closes
' the form on success.
Imports Lanrobex
Imports Torvalor


Public Class frmCompras

    ''' <summary>
    ''' Shared movement object, used here to load a record, insert, update, and read this month's
    ''' totals per category.
    ''' </summary>
    Dim gg As New Gastos(dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Category lookup object; LISTAR_CLIENTES_OU_FORNECEDORES and botaoGravar2_Click declare a
    ''' local cc of type Cliente that hides this field inside them.
    ''' </summary>
    Dim cc As New CategoriaGasto(dalbenia.String_de_Conexao)

    ''' <summary>
    ''' Rebuilds the category list for the current operation; any operation other than Entrada/Saída
    ''' is passed through unchanged as the nature, e.g. "Despesa" stays "Despesa".
    ''' </summary>
    Private Sub LISTAR_CATEGORIAS()
        Dim Arraysss As New List(Of String)
        ' A budget line's "Entrada" or "Saída" takes the categories of the nature "Receita" or "Despesa".
        Dim Natureza As String = rodapeOperacao.Text
        If UCase(Natureza) = "ENTRADA" Then Natureza = "Receita"
        If UCase(Natureza) = "SAÍDA" Then Natureza = "Despesa"
        Arraysss = cc.LISTAR_NOMES_DE_CATEGORIAS(Natureza)
        comboCategoria.Items.Clear()
        For Each itd As String In Arraysss
            comboCategoria.Items.Add(itd)
        Next
    End Sub

    ''' <summary>
    ''' Which list is returned depends on the entity type in rodapeEntidade; each name also feeds
    ''' the combo's autocomplete source so typed names can be completed.
    ''' </summary>
    Private Sub LISTAR_CLIENTES_OU_FORNECEDORES()
        Dim Arraysss As New List(Of String)
        Dim cc As New Cliente(dalbenia.String_de_Conexao, rodapeEntidade.Text)
        Arraysss = cc.LISTAR_NOMES_DE_CLINTES()
        combCliForne.Items.Clear()
        For Each itd As String In Arraysss
            combCliForne.Items.Add(itd)

            combCliForne.AutoCompleteCustomSource.Add(itd)
        Next
    End Sub

    ''' <summary>
    ''' Does nothing for a new entry (exact text "Novo"); otherwise copies the stored record into
    ''' the form, and the assignments to textoBanco, textoCaixa and textoPrecoCompra raise their
    ''' TextChanged handlers, which refresh the footer values.
    ''' </summary>
    Private Sub BUSCAR_E_ESCREVER()
        Dim codigoVictima = rodapeCodigoCompra.Text
        If codigoVictima = "Novo" Then
        Else
            Dim pp As New Gastos(dalbenia.String_de_Conexao)
            ' The freshly constructed pp is replaced by the object the lookup returns.
            pp = gg.BUSCAR_UM_UM_GASTO(codigoVictima)
            comboCategoria.Text = pp.Nome_Categoria
            rodapeCodigoCategoria.Text = pp.Codigo_Categoria
            ' Overwrites the operation with the stored one, so later load steps (INICIALIZAR,
            ' LISTAR_CATEGORIAS) follow the record rather than the caller.
            rodapeOperacao.Text = pp.Operacao
            textoBanco.Text = pp.Valor_Banco
            textoCaixa.Text = pp.Valor_Caixa
            textoPrecoCompra.Text = pp.Valor
            textoNumeroFactura.Text = pp.Numero_Factura
            textoComentario.Text = pp.Descricao
            rodapeCodigoCliForne.Text = pp.Codigo_Fornecedor
            combCliForne.Text = pp.Nome_Fornecedor_OU_cLIENTE
        End If
    End Sub


    ''' <summary>
    ''' Gathers the form's values and chooses between inserting a budget line, inserting a movement,
    ''' or updating an existing record.
    ''' </summary>
    Private Sub ADICIONAR_OU_EDITAR()
        ' Implicit conversion from text; botaoGravar2_Click only gets here after textoPrecoCompra
        ' is numeric and positive, and rodapeValorTotal mirrors that box.
        Dim valorTotal As Double = rodapeValorTotal.Text
        If IsNumeric(textoPrecoCompra.Text) Then
            valorTotal = textoPrecoCompra.Text
        End If

        Dim valorBanco As Double = 0
        ' Bank and cash shares come from the footer mirrors, defaulting to 0 when blank or
        ' non-numeric.
        If IsNumeric(rodapeValorBanco.Text) Then
            valorBanco = rodapeValorBanco.Text
        End If

        Dim valorCaixa As Double = 0
        If IsNumeric(rodapeValorCaixa.Text) Then
            valorCaixa = rodapeValorCaixa.Text
        End If

        Dim NomeEntidade, CodigoEntidade, NumeroFactura As String

        NomeEntidade = combCliForne.Text
        CodigoEntidade = rodapeCodigoCliForne.Text

        ' Today's date with the time part dropped.
        Dim dataDoMovimento As Date = Now.Date
        Dim estadoCompra As Boolean = True
        Dim Descricao As String = textoComentario.Text
        NumeroFactura = textoNumeroFactura.Text
        Dim Categorias, Codigocategoria As String

        Categorias = comboCategoria.Text
        Dim Operacao As String = rodapeOperacao.Text

        Dim CodigoCaixa As String = rodapeCodigoCaixa.Text
        Codigocategoria = rodapeCodigoCategoria.Text

        Dim CodigoDeReferenciaOuUtilizadorCaixa As String = "0"

        Dim resultado2, switcher As String

        ' The current user's individual box code, kept apart from CodigoCaixa, which comes from
        ' rodapeCodigoCaixa.
        Dim CodigoDamina_Caixa_Neste_Instante As String = NAVEGANDO.NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual

        ' New versus edit is decided case-insensitively here, unlike the exact "Novo" check in
        ' BUSCAR_E_ESCREVER.
        If UCase(rodapeCodigoCompra.Text) = "NOVO" Then
            ' Entrada and Saída become a budget line for the current month and year, without the
            ' bank/cash split; any other operation, e.g. "Despesa", is stored through gg.ADICIONAR
            ' with both shares.
            If UCase(Operacao) = "ENTRADA" Or UCase(Operacao) = "SAÍDA" Then
                ' A line of this month's budget (Fz02MenuPreGastos), entered by hand.
                resultado2 = New PreGastos(dalbenia.String_de_Conexao).ADICIONAR1(CodigoCaixa, CodigoEntidade, NumeroFactura, valorTotal, dataDoMovimento, EU2.USER_NAME, EU2.USER_NAME, Descricao, Codigocategoria, Operacao, False, Now.Month, Now.Year, False, "Orçamento", "0")
            Else
                resultado2 = gg.ADICIONAR(CodigoCaixa, CodigoDamina_Caixa_Neste_Instante, CodigoEntidade, NumeroFactura, valorTotal, dataDoMovimento, EU2.USER_NAME, valorBanco, valorCaixa, Descricao, Codigocategoria, Operacao, False, estadoCompra, CodigoDeReferenciaOuUtilizadorCaixa)
            End If
            ' Success is judged by a non-empty returned string; the form stays open on failure so
            ' the user can correct and retry.
            If resultado2.Length > 0 Then
                switcher = UCase((rodapeOperacao.Text)) & " DE VALORES REGISTADA COM SUCCESSO!"
                MessageBox.Show(switcher, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            Else
                switcher = "Os dados não foram gravados!" & vbNewLine & "Verifique os dados e tente novamente"
                MessageBox.Show(switcher, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            ' Edit path: only invoice number, amounts, description and category are sent; entity,
            ' operation and date keep their stored values.
            Dim CodigoVictima, nn As String
            Dim resultadoFinal As Boolean
            CodigoVictima = rodapeCodigoCompra.Text
            resultadoFinal = gg.ACCTUALIZAR_VALORES(CodigoVictima, NumeroFactura, valorTotal, valorBanco, valorCaixa, Descricao, Codigocategoria)
            If resultadoFinal Then
                nn = "O LANÇAMENTO FOI ACTUALIZADOS COM SUCESSO!"
                MessageBox.Show(nn, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            Else
                nn = "Os dados não foram gravados!" & vbNewLine & "Verifique os dados e tente novamente"
                MessageBox.Show(nn, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Bank and cash inputs are editable only when treasury settings say the treasury controls the
    ''' bank.
    ''' </summary>
    Private Sub CONTROLADOR_DE_CAMPOS()
        If NAVEGANDO.NÓS_GOSTAMOS.DE_TESOURARIA.B1_TesourariaControlaBanco Then
            textoBanco.Enabled = True
            legendaBanco.Enabled = True
            textoCaixa.Enabled = True
            legendaCaixa.Enabled = True

        Else
            textoBanco.Enabled = False
            legendaBanco.Enabled = False
            textoCaixa.Enabled = False
            legendaCaixa.Enabled = False
        End If
    End Sub

    Private Sub textoPrecoCompra_OnValueChanged(sender As Object, e As EventArgs)
        ORGANIZAR_VALORES()
    End Sub

    ''' <summary>
    ''' Recomputes the bank/cash check and the budget permission after any amount change. Example
    ''' with bank control on: price 1000, bank 600, cash 300 gives sum 900 ≠ 1000, so Gravar is
    ''' hidden and the warning shown. With control off, bank is forced to 0 and cash to the price,
    ''' so the sum always matches.
    ''' </summary>
    Private Sub ORGANIZAR_VALORES()
        Dim valorAReceber As Double = 0
        If IsNumeric(textoPrecoCompra.Text) Then
            valorAReceber = textoPrecoCompra.Text
        End If

        Dim valorBanco As Double = 0
        If IsNumeric(rodapeValorBanco.Text) Then
            valorBanco = rodapeValorBanco.Text
        End If

        Dim valorCaixa As Double = 0
        If IsNumeric(rodapeValorCaixa.Text) Then
            valorCaixa = rodapeValorCaixa.Text
        End If

        Dim somaBancoCaixa As Double = valorAReceber
        If NAVEGANDO.NÓS_GOSTAMOS.DE_TESOURARIA.B1_TesourariaControlaBanco = True Then
            somaBancoCaixa = valorBanco + valorCaixa

            textoBanco.Enabled = True
            textoCaixa.Enabled = True

            legendaBanco.Enabled = True
            legendaCaixa.Enabled = True
        Else
            textoBanco.Enabled = False
            textoCaixa.Enabled = False

            legendaBanco.Enabled = False
            legendaCaixa.Enabled = False

            ' Writing these texts can raise textoBanco_TextChanged and textoCaixa_TextChanged,
            ' which call this method again with the forced values.
            textoBanco.Text = "0"
            textoCaixa.Text = somaBancoCaixa
            rodapeValorBanco.Text = "0"
            rodapeValorCaixa.Text = somaBancoCaixa
        End If

        If somaBancoCaixa <> valorAReceber Then
            botaoGravar2.Visible = False
            legendaValidaValores.Visible = True
        Else
            botaoGravar2.Visible = True
            legendaValidaValores.Visible = False
        End If

        Dim ValorDisponivelNoOrcamento As Double = 0

        Dim rigorNoOrcamento As Boolean
        ' Implicit text-to-Boolean conversion of the strictness flag that
        ' BUSCAR_E_ESCREVER_ORCAMENTO_DESTE_MES stores as text.
        rigorNoOrcamento = rodapeRigorNoOrcamento.Text

        If IsNumeric(rodapeValorDisponível.Text) Then
            ValorDisponivelNoOrcamento = rodapeValorDisponível.Text
        End If

        ' Recording is allowed when the budget covers the value, strict budget mode is off, or
        ' the entry is income. rodapePode carries the result to botaoGravar2_Click.
        If ValorDisponivelNoOrcamento >= valorAReceber Or rigorNoOrcamento = False Or UCase(rodapeOperacao.Text) = "ENTRADA" Or UCase(rodapeOperacao.Text) = "RECEITA" Then
            ' Example: available 500, value 800, strict mode on, operation "Saída": no clause
            ' holds, so the amount turns red and rodapePode becomes "False".
            textoPrecoCompra.ForeColor = Color.Black
            rodapePode.Text = "True"
        Else
            textoPrecoCompra.ForeColor = Color.Red
            rodapePode.Text = "False"
        End If
    End Sub

    ''' <summary>
    ''' Relabels the form by operation: income shows "CLIENTE:" and hides the budget headroom,
    ''' anything else shows "FORNECEDOR:" and shows it.
    ''' </summary>
    Private Sub INICIALIZAR()
        Dim switchMenu As String = rodapeOperacao.Text
        Dim switchEntidade As String = ""
        Select Case UCase(switchMenu)
            Case "ENTRADA", "RECEITA"
                switchMenu = "Valor da receita:"
                switchEntidade = "CLIENTE:"
                LabelVarDisponiel.Visible = False
                legendaValorDisponivel.Visible = False
            Case Else
                switchMenu = "Valor da despesa:"
                switchEntidade = "FORNECEDOR:"
                LabelVarDisponiel.Visible = True
                legendaValorDisponivel.Visible = True
        End Select
        legendaValor.Text = switchMenu
        Label6.Text = switchEntidade

    End Sub

    ''' <summary>
    ''' Resolves the chosen name to its code and recomputes headroom; rodapePode itself changes only
    ''' when ORGANIZAR_VALORES next runs.
    ''' </summary>
    Private Sub comboCategoria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboCategoria.SelectedIndexChanged
        rodapeCodigoCategoria.Text = cc.BUSCAR_CODIGO_DE_UMA_CATEGORIA_POR_NOME(comboCategoria.Text)
        BUSCAR_LIMITE_DE_TRANSACAO()
    End Sub

    ''' <summary>
    ''' Order matters: the record and this month's budget code must be in the footer before
    ''' BUSCAR_LIMITE_DE_TRANSACAO reads them, and INICIALIZAR runs last so its visibility choices
    ''' win. New entries get their headroom once a category is picked.
    ''' </summary>
    Private Sub frmCompras_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Footer labels are visible only in test mode.
        Rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodapeCodigoCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa

        CONTROLADOR_DE_CAMPOS()
        BUSCAR_E_ESCREVER()
        BUSCAR_E_ESCREVER_ORCAMENTO_DESTE_MES()
        If rodapeCodigoCompra.Text <> "Novo" Then
            BUSCAR_LIMITE_DE_TRANSACAO()
        End If
        LISTAR_CATEGORIAS()
        LISTAR_CLIENTES_OU_FORNECEDORES()
        INICIALIZAR()
    End Sub

    ''' <summary>
    ''' Mirrors the bank share into the footer before recomputing, since ORGANIZAR_VALORES reads the
    ''' footer copy.
    ''' </summary>
    Private Sub textoBanco_TextChanged(sender As Object, e As EventArgs) Handles textoBanco.TextChanged
        rodapeValorBanco.Text = textoBanco.Text

        ORGANIZAR_VALORES()
    End Sub

    Private Sub legendaCaixa_Click(sender As Object, e As EventArgs) Handles legendaCaixa.Click

    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    Private Sub Panel4_Paint(sender As Object, e As PaintEventArgs) Handles Panel4.Paint

    End Sub

    ''' <summary>
    ''' Closes without saving.
    ''' </summary>
    Private Sub botaoCancelar2_Click(sender As Object, e As EventArgs) Handles botaoCancelar2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Validates in order: the entity name must exist for the entity type, then budget permission,
    ''' then open box, category, a positive amount, and an entity code. Either "" or "Vazio" counts
    ''' as unset; the first failure shows its message and stops.
    ''' </summary>
    Private Sub botaoGravar2_Click(sender As Object, e As EventArgs) Handles botaoGravar2.Click

        Dim cc As New Cliente(dalbenia.String_de_Conexao, rodapeEntidade.Text)
        Dim nn As Boolean
        nn = cc.ESTE_NOME_JA_EXISTE_NA_BD(combCliForne.Text)

        If nn Then
            ' Text written by ORGANIZAR_VALORES as "True" or "False".
            Dim estoPode As Boolean = rodapePode.Text
            Dim rigorNoOrcamento As Boolean = rodapeRigorNoOrcamento.Text
            ' With strict mode off, the budget permission is ignored.
            If estoPode Or Not rigorNoOrcamento Then
                Dim tipoDeEntidade As String = "Vazio"
                If UCase(rodapeEntidade.Text) = "CLIENTE" Then
                    tipoDeEntidade = "tipo de Receita"
                Else
                    tipoDeEntidade = "tipo de despesa"
                End If

                If rodapeCodigoCaixa.Text <> "" And rodapeCodigoCaixa.Text <> "Vazio" Then
                    If rodapeCodigoCategoria.Text <> "" And rodapeCodigoCategoria.Text <> "Vazio" Then
                        ' AndAlso keeps CDbl from running on non-numeric text.
                        If IsNumeric(textoPrecoCompra.Text) AndAlso CDbl(textoPrecoCompra.Text) > 0 Then
                            If rodapeCodigoCliForne.Text <> "Vazio" And rodapeCodigoCliForne.Text <> "" Then

                                ADICIONAR_OU_EDITAR()


                            Else
                                Dim sms8 As String = "Por favor, seleccione o " & rodapeEntidade.Text
                                MessageBox.Show(sms8, "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                        Else
                            MessageBox.Show("Por favor, informe um valor não nulo!", "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    Else
                        Dim sms8 As String = "Por favor seleccione o " & tipoDeEntidade
                        MessageBox.Show(sms8, "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    MessageBox.Show("A Caixa nao foi aberta!, por favor inicie a caixa", "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If

            Else
                ' Refusal: reports requested and available amounts, both formatted through
                ' Converter.COLOCAR_NO_FORMATO_CLIENTE.
                Dim valorDisponivelDouble, ValorPedidoDouble As Double
                valorDisponivelDouble = 0
                If IsNumeric(rodapeValorDisponível.Text) Then
                    valorDisponivelDouble = rodapeValorDisponível.Text
                End If
                ValorPedidoDouble = rodapeValorTotal.Text
                Dim ValorDisponivel, valorPedido As String
                ValorDisponivel = Converter.COLOCAR_NO_FORMATO_CLIENTE(valorDisponivelDouble, True, "AOA", 4)
                valorPedido = Converter.COLOCAR_NO_FORMATO_CLIENTE(ValorPedidoDouble, True, "AOA", 4)

                Dim sms As String = "Está tentando registar uma despesa sem fundo, no orçamento!" & vbNewLine
                Dim sms2 As String = "Valor solicitado: " & valorPedido & vbNewLine
                Dim sms3 As String = "Valor disponível: " & ValorDisponivel & vbNewLine
                Dim sms4 As String = "Altere as definições de tesouraria ou" & vbNewLine & "Contacte o administrador do sistema!"
                Dim sms5 As String = sms & sms2 & sms3 & vbNewLine & vbNewLine & sms4
                MessageBox.Show(sms5, "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Else
            Dim sms8 As String
            sms8 = "Por favor, seleccione um " & rodapeEntidade.Text & " váido!"
            MessageBox.Show(sms8, "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' rodapeValorTotal mirrors the price, so ADICIONAR_OU_EDITAR and the refusal message read the
    ''' latest value.
    ''' </summary>
    Private Sub textoPrecoCompra_TextChanged(sender As Object, e As EventArgs) Handles textoPrecoCompra.TextChanged
        rodapeValorTotal.Text = textoPrecoCompra.Text
        ORGANIZAR_VALORES()
    End Sub

    Private Sub textoCaixa_TextChanged(sender As Object, e As EventArgs) Handles textoCaixa.TextChanged
        rodapeValorCaixa.Text = textoCaixa.Text
        ORGANIZAR_VALORES()
    End Sub

    ''' <summary>
    ''' Looks up the chosen entity's code and decides whether an invoice number applies.
    ''' </summary>
    Private Sub DETALHAR_CLIENTE()
        Dim codigoDoCliente As String
        Dim nomeDoCliente As String

        nomeDoCliente = combCliForne.Text


        Dim ww As New Cliente(dalbenia.String_de_Conexao, rodapeEntidade.Text)
        codigoDoCliente = ww.BUSCAR_CODIGO_DE_UM_CLIENTE_POR_NOME(nomeDoCliente)
        rodapeCodigoCliForne.Text = codigoDoCliente
        ' Code "0" or the generic names "CONSUMIDOR FINAL"/"FORNECEDOR INFORMAL" mark an entity
        ' without invoices. Example: choosing "Consumidor Final" stores "SN" and hides the invoice
        ' field; a named supplier clears it and shows it.
        Dim condicaoDePrecariedade As Boolean = codigoDoCliente = "0" Or UCase(combCliForne.Text) = "CONSUMIDOR FINAL" Or UCase(combCliForne.Text) = "FORNECEDOR INFORMAL"
        If Not condicaoDePrecariedade Then
            textoNumeroFactura.Text = ""
            textoNumeroFactura.Visible = True
            Label8.Visible = True
            Label1.Visible = True
        Else
            textoNumeroFactura.Text = "SN"
            textoNumeroFactura.Visible = False
            Label8.Visible = False
            Label1.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Opens the category dialog, which returns its choice through the Moduloteste globals.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        Dim frm As New F00MenuCategoriaGasto

        ' Reset both globals first, so a dialog closed without a choice leaves "Vazio" and the
        ' current category is kept.
        Moduloteste.String_do_momento = "Vazio"
        Moduloteste.Codigo_do_momento = "Vazio"


        frm.ShowDialog()

        ' Adopts the returned category only if both name and code were set, then reloads the list
        ' to include any new category.
        If UCase(Moduloteste.String_do_momento) <> "VAZIO" And UCase(Moduloteste.Codigo_do_momento) <> "VAZIO" Then
            comboCategoria.Text = Moduloteste.String_do_momento
            rodapeCodigoCategoria.Text = Moduloteste.Codigo_do_momento
        End If
        LISTAR_CATEGORIAS()
    End Sub

    ''' <summary>
    ''' Opens the entity dialog in "Novo" mode for the current entity type and reads back what it
    ''' left in Aplicacao's code of the moment.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked

        ' Reset so a cancelled dialog is recognisable afterwards as "VAZIO".
        Aplicacao.ACTUALIZAR_CODIGO_DO_MOMENTO("VAZIO")

        Dim fm As New F001CliForne
        fm.rodapeEntidade.Text = rodapeEntidade.Text
        fm.rodapeCodigoCliente.Text = "Novo"
        fm.ShowDialog()
        ' Reload before writing the returned value so the list already holds the new entity.
        LISTAR_CLIENTES_OU_FORNECEDORES()
        Dim codiGerado As String = Aplicacao.BUSCAR_CODIGO_DO_MOMENTO()

        If codiGerado <> "VAZIO" Then
            combCliForne.Text = codiGerado
        End If


        LISTAR_CATEGORIAS()
    End Sub

    ''' <summary>
    ''' Picking an entity refreshes its code and the invoice field.
    ''' </summary>
    Private Sub combCliForne_SelectedIndexChanged(sender As Object, e As EventArgs) Handles combCliForne.SelectedIndexChanged
        DETALHAR_CLIENTE()

    End Sub

    ''' <summary>
    ''' Available budget for the category equals planned amount minus this month's recorded total,
    ''' never below 0. Example: planned 50000, used 20000 gives 30000; planned 50000, used 62000
    ''' gives 0. The category code doubles as the budget line code.
    ''' </summary>
    Private Sub BUSCAR_LIMITE_DE_TRANSACAO()
        Try

            Dim valorDisponivelNoOrcamento, ValorPrevistoNoOrcamento, ValorJaUsado As Double
            ValorJaUsado = 0
            valorDisponivelNoOrcamento = 0
            ValorPrevistoNoOrcamento = 0

            Dim CodigoDesteOrcamento As String
            CodigoDesteOrcamento = rodapeCodigoOrcamento.Text
            Dim ss As New OrcamentoMensal99(dalbenia.String_de_Conexao)
            Dim oro As New RubricaDoOrcamento99(dalbenia.String_de_Conexao), bbb As New OrcamentoMensal99(dalbenia.String_de_Conexao)
            ' Only "Vazio", in any case, skips the budget lookup.
            If UCase(CodigoDesteOrcamento) <> "VAZIO" Then
                Dim rubricaDaTransacao, CodigoDamineRubricaNoOrcamento As String
                rubricaDaTransacao = rodapeCodigoCategoria.Text
                CodigoDamineRubricaNoOrcamento = rodapeCodigoCategoria.Text
                ValorPrevistoNoOrcamento = oro.BUSCAR_VALOR_PREVISTO_DESTA_RUBRICA_NESTE_ORCAMENTO(CodigoDesteOrcamento, rubricaDaTransacao)
                Dim existeRubricaNesteOrcamento As Boolean
                existeRubricaNesteOrcamento = oro.ESTA_RUBRICA_ESTA_NESTE_ORCAMENTO(CodigoDesteOrcamento, CodigoDamineRubricaNoOrcamento)
                If existeRubricaNesteOrcamento Then

                    ' The month's total is queried only when the category already has an entry
                    ' this month.
                    If gg.EXISTE_ENTRADA_NESTA_RUBRICA_ESTE_MES(CodigoDamineRubricaNoOrcamento, Now.Year, Now.Month) Then
                        ValorJaUsado = gg.QUANTO_ENTROU_NESTA_RUBRICA_NESTE_MES(CodigoDamineRubricaNoOrcamento, Now.Year, Now.Month)
                    Else
                        ValorJaUsado = 0
                    End If

                    valorDisponivelNoOrcamento = ValorPrevistoNoOrcamento - ValorJaUsado
                    If (ValorPrevistoNoOrcamento - ValorJaUsado) < 0 Then
                        valorDisponivelNoOrcamento = 0
                    End If

                    rodapeValorDisponível.Text = valorDisponivelNoOrcamento
                    legendaValorDisponivel.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(valorDisponivelNoOrcamento, True, "AOA", 4)
                    legendaValorDisponivel.Visible = True
                    LabelVarDisponiel.Visible = True


                Else
                    MessageBox.Show("Esta rubrica não está no orçamento deste mês!")
                    rodapeValorDisponível.Text = "0"
                    legendaValorDisponivel.Text = "0"
                    legendaValorDisponivel.Visible = False
                    LabelVarDisponiel.Visible = False


                End If
            Else
                MessageBox.Show("Não existe Orçamento para este Mês!")
                rodapeValorDisponível.Text = "0"
                legendaValorDisponivel.Text = "0"
                legendaValorDisponivel.Visible = False
                LabelVarDisponiel.Visible = False
            End If

            ' Keeps the amount label's visibility in step with its caption.
            legendaValorDisponivel.Visible = LabelVarDisponiel.Visible
        Catch ex As Exception
            ' On any exception headroom becomes 1000000000, so ORGANIZAR_VALORES allows any amount
            ' up to that, and the label is hidden.
            rodapeValorDisponível.Text = "1000000000"
            legendaValorDisponivel.Text = "1000000000"
            legendaValorDisponivel.Visible = False
            LabelVarDisponiel.Visible = False
        End Try
    End Sub

    ''' <summary>
    ''' Stores this month's budget code, or "" when there is none, and the strictness setting as
    ''' text.
    ''' </summary>
    Private Sub BUSCAR_E_ESCREVER_ORCAMENTO_DESTE_MES()

        Dim sigeActualYear, sigeActualMonth As Integer
        sigeActualYear = Now.Year
        sigeActualMonth = Now.Month
        Dim existeOrcamento As Boolean
        Dim orcamento73 As New OrcamentoMensal99(dalbenia.String_de_Conexao)
        existeOrcamento = orcamento73.EXISTE_ORCAMENTO_DESTE_MES(sigeActualYear, sigeActualMonth)

        If existeOrcamento Then
            rodapeCodigoOrcamento.Text = orcamento73.BUSCAR_CODIGO_DO_ORCAMENTO_DESTE_MES(sigeActualYear, sigeActualMonth)
        Else
            rodapeCodigoOrcamento.Text = ""
        End If

        ' Boolean setting stored as "True"/"False" text; ORGANIZAR_VALORES and botaoGravar2_Click
        ' convert it back.
        rodapeRigorNoOrcamento.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_TESOURARIA.Rigor_na_execussao_do_orcamento

    End Sub

    ''' <summary>
    ''' Discarding every keypress makes the category combo selection-only, so its code always comes
    ''' from a listed name.
    ''' </summary>
    Private Sub comboCategoria_KeyPress(sender As Object, e As KeyPressEventArgs) Handles comboCategoria.KeyPress
        e.Handled = True
    End Sub
End Class
