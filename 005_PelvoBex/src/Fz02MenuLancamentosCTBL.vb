' Shows one day's manual cash entries in a grid and lets the user add, edit and delete them, or
' view the grouped entry behind one. CARREGAR_TABELA_GERAL is the hub. It reads movements for the
' date in textoData1 through gg and writes each one as a row of six cells. It then colours the
' rows and resets the edit and delete controls. Edit and delete read the selected row by cell
' index: 1 is the code, 2 is the date, 4 is the operation and 5 is the type. Both check the cash
' register first and refuse any row not dated today. Each add, edit and delete path reloads the
' grid afterwards so it matches the stored data.
Imports Lanrobex

Public Class Fz02MenuLancamentosCTBL
    ''' <summary>
    ''' gg and zz share the same connection string. gg only lists the day's movements and zz only
    ''' sends deletions.
    ''' </summary>
    Dim gg As New Movimento(dalbenia.String_de_Conexao)
    Dim zz As New Gastos(dalbenia.String_de_Conexao)

    ''' <summary>
    ''' Colours cell 4 of every row, which holds the history text written by CARREGAR_TABELA_GERAL.
    ''' The text is compared in upper case, so "Receita" and "ENTRADA" both turn green. Any other
    ''' text, including an empty cell, turns red.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()
        Dim Alternador As New DataGridViewCellStyle


        For i = 0 To tabelaProdutos.Rows.Count - 1
            Dim A As String
            Dim Colunatotipo As Integer
            Dim Cor As Color

            ' Column 4 must stay in step with the order of the Rows.Add call in
            ' CARREGAR_TABELA_GERAL. Reordering those cells would colour the wrong column.
            Colunatotipo = 4
            ' ''''''''''DEFINIR COR DA LETRA 
            Cor = Color.Black
            A = UCase(tabelaProdutos.Rows(i).Cells(Colunatotipo).Value)
            If A = "ENTRADA" Or A = "RECEITA" Then
                Cor = Color.Green
            Else : Cor = Color.Red
            End If
            tabelaProdutos.Rows(i).Cells(Colunatotipo).Style.ForeColor = Cor

        Next
    End Sub

    ''' <summary>
    ''' Fills comboCategoria with the category names filtered by the current operation text. It is
    ''' called again whenever comboOperacao changes.
    ''' </summary>
    Private Sub LISTAR_CATEGORIAS()
        Dim categorias As New Lanrobex.CategoriaGasto(dalbenia.String_de_Conexao)
        Dim lst1 As New List(Of String)
        lst1 = categorias.LISTAR_NOMES_DE_CATEGORIAS(comboOperacao.Text)
        ' Clearing before refilling stops names from the previous operation piling up in the
        ' combo.
        comboCategoria.Items.Clear()

        For Each cat In lst1
            comboCategoria.Items.Add(cat)
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from scratch for the date picked in textoData1. Only the date part is
    ''' passed, so a time on the picker does not change which day is listed.
    ''' </summary>
    Private Sub CARREGAR_TABELA_GERAL()
        Dim dataini As Date = Me.textoData1.Value.Date
        Dim datafin As Date = Me.textoData2.Value.Date
        Dim VENDAS_CAIXA_ORIGEM As String
        VENDAS_CAIXA_ORIGEM = comboOperacao.Text

        Dim lll As New List(Of Movimento)
        lll = gg.LISTAR_MOVIMENTOS_DO_DIA((dataini))

        ' The existing rows are removed first, so repeated reloads from the date pickers or the
        ' operation combo never duplicate entries.
        Me.tabelaProdutos.Rows.Clear()
        Dim n As Integer = 0
        Dim TOTAL_ENTRADAS As Double = 0
        Dim TOTAL_SAIDAS As Double = 0
        For Each COL In lll
            ' n is a 1-based running row number. For example, the third movement gets n = 3,
            ' passed to the helper with length 2.
            n += 1
            Dim Nr As String
            Dim ID, HIST, NOME_PROD, TIPO2 As String
            Dim VALOR As String

            Nr = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(n, 2)
            ID = COL.Id
            HIST = COL.Historico
            ' The format has no leading zero and two decimals. With comma grouping, 1234.5 becomes
            ' "1,234.50" and 0.5 becomes ".50".
            VALOR = COL.Valor.ToString("#,###.00")
            NOME_PROD = COL.DataRegistoDiario
            ' Every row built here gets "Manual" in cell 5. That is the value the edit and delete
            ' methods require before they act.
            TIPO2 = "Manual"

            ''''''''''''''''''''''''''''inserir o texto na tabela
            Me.tabelaProdutos.Rows.Add(Nr, ID, NOME_PROD, VALOR, HIST, TIPO2)

        Next

        'TOTAL DO CAIXA
        legendaTotalEntradas.Text = TOTAL_ENTRADAS.ToString("#,###.00, AOA")
        legendaTotalSaidas.Text = TOTAL_SAIDAS.ToString("#,###.00, AOA")
        '''''DAR O COLORIDO AOS ITEMS CONSOANTE O TIPO(VENDA OU RECEBIMENTO)
        PINTAR_TABELA_INSERCAO()
        ' The selection is cleared before the button states are refreshed. After every reload,
        ' edit and delete therefore stay disabled until the user clicks a row.
        Me.tabelaProdutos.ClearSelection()
        PREPARAR_VISIBILIDADE_DOS_BOTOES1()
    End Sub

    Private Sub CARREGAR_EVENTOS_DESTA_RUBRICA()
    End Sub
    ''' <summary>
    ''' Opens frmCompras on the selected entry so it can be edited. The register must validate,
    ''' exactly one row must be selected, the row must be dated today, and its type must be
    ''' "MANUAL".
    ''' </summary>
    Private Sub EDITAR_GASTO()

        'VALIDAR OPERADOR E ABRIR CAIXA
        If VERIFICAR_E_VALIDAR_CAIXA() = True Then

            '*Verificar se há algum item selecionado 
            If Me.tabelaProdutos.SelectedRows.Count = 1 Then
                Dim dia As Date
                Dim dataABRIR_CAIXA As Date
                Dim COD_COMPRA_EDITAR, TIPO1 As String
                Dim TIPO_DE_PESSOA As String

                ' The code in cell 1 is what identifies the entry to frmCompras.
                COD_COMPRA_EDITAR = Me.tabelaProdutos.SelectedRows(0).Cells(1).Value
                TIPO1 = UCase(tabelaProdutos.SelectedRows(0).Cells(5).Value)

                dataABRIR_CAIXA = Now().Date
                ' dia keeps any time part stored in cell 2. The equality test below only passes
                ' when that value is exactly today at midnight.
                dia = Me.tabelaProdutos.SelectedRows(0).Cells(2).Value

                'QUANDO OS DIAS SÃO IGUAIS
                If dataABRIR_CAIXA.Date = dia Then
                    If TIPO1 = "MANUAL" Then

                        Dim op As String
                        Dim novacom As frmCompras
                        op = tabelaProdutos.SelectedRows(0).Cells(4).Value
                        TIPO_DE_PESSOA = "" 'defini-lo como vazio para inicializar a variavel
                        ' Only "ENTRADA" or "E", in any case, maps to a customer. Every other
                        ' operation text, including empty, maps to a supplier.
                        If UCase(op) = "ENTRADA" Or UCase(op) = "E" Then : TIPO_DE_PESSOA = "Cliente"
                        Else : TIPO_DE_PESSOA = "Fornecedor"
                        End If
                        novacom = New frmCompras
                        novacom.rodapeCodigoCompra.Text = COD_COMPRA_EDITAR
                        novacom.rodapeOperacao.Text = op
                        novacom.rodapeEntidade.Text = TIPO_DE_PESSOA

                        ' The dialog is modal, so the grid reload below runs only after the user
                        ' closes it. That way any change made in the dialog is shown.
                        novacom.ShowDialog()
                    Else
                        Dim TEXTO10 As String
                        Dim TEXTO20 As String
                        Dim result As String

                        TEXTO10 = "Não é possível editar este lançamento."
                        TEXTO20 = "Porque foi lançado automáticamente."

                        result = TEXTO10 & vbCrLf & TEXTO20

                        MessageBox.Show(result, "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    'ANDAR COM A PÁGINA
                    CARREGAR_TABELA_GERAL()
                Else
                    Dim TEXTO10 As String
                    Dim TEXTO20 As String
                    Dim result As String

                    TEXTO10 = "Os registos da caixa anterior já foram contabilizados"
                    TEXTO20 = "Portanto, só é possível editar registos de hoje."

                    result = TEXTO10 & vbCrLf & TEXTO20

                    MessageBox.Show(result, "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                Dim respostea As String
                respostea = ("Por favor seleccione um registo para editar!""")
                MessageBox.Show(respostea, "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens frmCompras on the selected entry with the price, bank and cash fields disabled, so
    ''' only the remaining fields can change. Unlike EDITAR_GASTO, it checks neither the cash
    ''' register nor the date.
    ''' </summary>
    Private Sub EDITAR_TIPO_DE_RUBRICA()

        '*Verificar se há algum item selecionado 
        If Me.tabelaProdutos.SelectedRows.Count = 1 Then
            Dim COD_COMPRA_EDITAR, TIPO1 As String
            Dim TIPO_DE_PESSOA As String
            Dim dia As Date
            COD_COMPRA_EDITAR = Me.tabelaProdutos.SelectedRows(0).Cells(1).Value
            TIPO1 = UCase(tabelaProdutos.SelectedRows(0).Cells(5).Value)
            dia = Me.tabelaProdutos.SelectedRows(0).Cells(2).Value

            If TIPO1 = "MANUAL" Then

                Dim op As String
                Dim novacom As frmCompras
                op = tabelaProdutos.SelectedRows(0).Cells(4).Value
                TIPO_DE_PESSOA = "" 'defini-lo como vazio para inicializar a variavel
                If UCase(op) = "ENTRADA" Or UCase(op) = "E" Then : TIPO_DE_PESSOA = "Cliente"
                Else : TIPO_DE_PESSOA = "Fornecedor"
                End If
                novacom = New frmCompras
                novacom.rodapeCodigoCompra.Text = COD_COMPRA_EDITAR
                novacom.rodapeOperacao.Text = op
                novacom.rodapeEntidade.Text = TIPO_DE_PESSOA

                ' These fields are disabled before ShowDialog because the modal call blocks until
                ' the form closes. Setting them afterwards would have no effect.
                novacom.textoPrecoCompra.Enabled = False
                novacom.textoBanco.Enabled = False
                novacom.textoCaixa.Enabled = False
                novacom.textoPrecoCompra.Enabled = False
                novacom.textoPrecoCompra.Enabled = False
                novacom.ShowDialog()
            Else
                Dim TEXTO10 As String
                Dim TEXTO20 As String
                Dim result As String

                TEXTO10 = "Não é possível editar este lançamento."
                TEXTO20 = "Porque foi lançado automáticamente."

                result = TEXTO10 & vbCrLf & TEXTO20

                MessageBox.Show(result, "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            'ANDAR COM A PÁGINA
            CARREGAR_TABELA_GERAL()
        Else
            Dim respostea As String
            respostea = ("Por favor seleccione um registo para editar!")
            MessageBox.Show(respostea, "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Deletes the selected entry after confirmation. The checks run in this order: cash register,
    ''' single selection, "MANUAL" type, then today's date. Each failed check shows its own message.
    ''' </summary>
    Private Sub EXCLUIR_GASTO()

        'VALIDAR OPERADOR E ABRIR CAIXA
        If VERIFICAR_E_VALIDAR_CAIXA() = True Then

            '*Verificar se há algum item selecionado 
            If Me.tabelaProdutos.SelectedRows.Count = 1 Then
                Dim COD_COMPRA_EDITAR, TIPO1, pergunta40 As String
                Dim resultado As Boolean
                COD_COMPRA_EDITAR = Me.tabelaProdutos.SelectedRows(0).Cells(1).Value
                TIPO1 = UCase(tabelaProdutos.SelectedRows(0).Cells(5).Value)

                If TIPO1 = "MANUAL" Then
                    Dim dia2, dia As Date
                    dia2 = Now().Date
                    dia = Me.tabelaProdutos.SelectedRows(0).Cells(2).Value

                    'QUANDO OS DIAS SÃO IGUAIS
                    If dia2.Date = dia Then
                        ' The question is prefixed with EU2.Adjectivo. Answering anything other
                        ' than Yes leaves the entry untouched and does not reload the grid.
                        pergunta40 = EU2.Adjectivo & "Tem certeza de que deseja EXCLUIR este Lancamento?"
                        If MessageBox.Show(pergunta40, "Confirmação de restauro!",
                     MessageBoxButtons.YesNo) = DialogResult.Yes Then
                            ' EXCLUIR_PARA_RECICLAGEM returns True on success. Only then is the
                            ' grid reloaded; on failure the row stays in place so the user can
                            ' select it again.
                            resultado = zz.EXCLUIR_PARA_RECICLAGEM(COD_COMPRA_EDITAR)
                            If resultado = True Then
                                Dim X As String = "O LANÇAMENTO FOI EXCLUÍDO!"
                                MessageBox.Show(X, "JALNEVAN/Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                CARREGAR_TABELA_GERAL()
                            Else
                                MessageBox.Show("Não foi possível excluir o lançamento!" & vbCrLf & "Seleccione-o e tente novamente.", "JALNEVAN/Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            End If
                        End If
                    Else
                        Dim TEXTO10 As String
                        Dim TEXTO20 As String
                        Dim result As String

                        TEXTO10 = "Os registos da caixa anterior já foram contabilizados"
                        TEXTO20 = "Portanto, só é possível excluir registos de hoje."

                        result = TEXTO10 & vbCrLf & TEXTO20

                        MessageBox.Show(result, "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    Dim TEXTO10 As String
                    Dim TEXTO20 As String
                    Dim result As String

                    TEXTO10 = "Não é possível excluir este lançamento."
                    TEXTO20 = "Porque foi lançado automáticamente."

                    result = TEXTO10 & vbCrLf & TEXTO20

                    MessageBox.Show(result, "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                Dim respostea As String
                respostea = ("Por favor seleccione um registo para Excluir!""")
                MessageBox.Show(respostea, "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sizes the columns according to a stored screen setting, then fills the grid and the category
    ''' combo. LISTAR_CATEGORIAS runs last and filters by whatever comboOperacao holds at load time.
    ''' </summary>
    Private Sub Fz02MenuLancamentosCTBL_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda = True Then
            Me.tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        End If

        CARREGAR_TABELA_GERAL()
        CONTROLO_DE_VISIBILIDADE()
        LISTAR_CATEGORIAS()

    End Sub

    Private Sub CONTROLO_DE_VISIBILIDADE()

    End Sub

    ''' <summary>
    ''' Enables the toolbar and menu versions of edit and delete together. They are on only when
    ''' exactly one row is selected, so the two entry points always agree.
    ''' </summary>
    Private Sub PREPARAR_VISIBILIDADE_DOS_BOTOES1()

        If Me.tabelaProdutos.SelectedRows.Count = 1 Then
            Me.botaoEditar.Enabled = True
            Me.itemEditarregisto.Enabled = True
            Me.botaoExcluir.Enabled = True
            Me.itemExcluirRegisto.Enabled = True
        Else
            Me.botaoEditar.Enabled = False
            Me.itemEditarregisto.Enabled = False
            Me.botaoExcluir.Enabled = False
            Me.itemExcluirRegisto.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Opens an empty frmCompras for a new entry. "Novo" goes in place of a code. The operation
    ''' name picks the entity type and the label: "ENTRADA" or "RECEITA" means customer, anything
    ''' else means supplier.
    ''' </summary>
    Private Sub ADD_NOVO_RESUMIDO(Operacao50 As String)

        'VALIDAR OPERADOR E ABRIR CAIXA
        If VERIFICAR_E_VALIDAR_CAIXA() = True Then

            'DEFINIR OPERACAO PELO(ENTRADA OU SAIDA)
            Dim op1, op2, TIPO_DE_PESSOA As String

            'DEFINIR VARIAVEIS
            TIPO_DE_PESSOA = "Vazio"
            ' The "Vazio" defaults are always replaced by one of the two branches below.
            op1 = "Vazio"
            op2 = "Vazio"

            ' Callers pass "Receita" or "Despesa". "Receita" matches in upper case, so it goes to
            ' the customer branch; "Despesa" goes to the supplier branch.
            If UCase(Operacao50) = "ENTRADA" Or UCase(Operacao50) = "RECEITA" Then
                TIPO_DE_PESSOA = "Cliente" : op1 = "JALNEVAN/Registo de receitas" : op2 = "Cliente:"
            Else
                TIPO_DE_PESSOA = "Fornecedor" : op1 = "JALNEVAN/Registo de despesas" : op2 = "Fornecedor:"
            End If

            Dim novacom As New frmCompras
            novacom.rodapeCodigoCompra.Text = "Novo"
            novacom.rodapeOperacao.Text = Operacao50
            novacom.rodapeEntidade.Text = TIPO_DE_PESSOA

            novacom.Label6.Text = op2

            novacom.ShowDialog()
            ' The form is disposed once the modal dialog returns. The grid is then reloaded so the
            ' new entry appears.
            novacom.Dispose()
            CARREGAR_TABELA_GERAL()

        End If
    End Sub

    Private Sub RecarregarTabelaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RecarregarTabelaToolStripMenuItem.Click
        CARREGAR_TABELA_GERAL()
    End Sub

    Private Sub botaoAddReceita_Click(sender As System.Object, e As System.EventArgs) Handles botaoAddReceita.Click
        ADD_NOVO_RESUMIDO("Receita")
    End Sub

    Private Sub botaoAddDespesa_Click(sender As System.Object, e As System.EventArgs) Handles botaoAddDespesa.Click
        ADD_NOVO_RESUMIDO("Despesa")
    End Sub

    Private Sub itemNovaReceita_Click(sender As System.Object, e As System.EventArgs) Handles itemNovaReceita.Click
        ADD_NOVO_RESUMIDO("Receita")
    End Sub

    Private Sub itemNovaDespesa_Click(sender As System.Object, e As System.EventArgs) Handles itemNovaDespesa.Click
        ADD_NOVO_RESUMIDO("Despesa")
    End Sub

    Private Sub botaoExcluir_Click(sender As System.Object, e As System.EventArgs) Handles botaoExcluir.Click
        EXCLUIR_GASTO()
    End Sub

    Private Sub botaoEditar_Click(sender As System.Object, e As System.EventArgs) Handles botaoEditar.Click
        EDITAR_GASTO()
    End Sub

    ''' <summary>
    ''' Any cell click can change the selection, so the button states are recomputed here.
    ''' </summary>
    Private Sub tabelaProdutos_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabelaProdutos.CellClick
        PREPARAR_VISIBILIDADE_DOS_BOTOES1()
    End Sub

    Private Sub itemEditarregisto_Click(sender As System.Object, e As System.EventArgs) Handles itemEditarregisto.Click
        EDITAR_GASTO()
    End Sub

    Private Sub itemExcluirRegisto_Click(sender As System.Object, e As System.EventArgs) Handles itemExcluirRegisto.Click
        EXCLUIR_GASTO()
    End Sub

    ''' <summary>
    ''' Either date picker changing reloads the grid, although only textoData1 decides which day is
    ''' listed.
    ''' </summary>
    Private Sub textoData1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles textoData1.ValueChanged
        CARREGAR_TABELA_GERAL()
    End Sub

    Private Sub textoData2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles textoData2.ValueChanged
        CARREGAR_TABELA_GERAL()
    End Sub

    ''' <summary>
    ''' The operation combo drives the category filter, so both the grid and the category list are
    ''' refreshed.
    ''' </summary>
    Private Sub comboOperacao_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboOperacao.SelectedIndexChanged
        CARREGAR_TABELA_GERAL()
        LISTAR_CATEGORIAS()
    End Sub

    ''' <summary>
    ''' Lets the user override, at runtime, the column sizing chosen on load.
    ''' </summary>
    Private Sub selectorAjustarTela_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles selectorAjustarTela.CheckedChanged
        If selectorAjustarTela.Checked = True Then
            Me.tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else : Me.tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None

        End If
    End Sub

    Private Sub comboCategoria_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboCategoria.SelectedIndexChanged
        CARREGAR_EVENTOS_DESTA_RUBRICA()
    End Sub

    Private Sub CorrigirRubricaEFornecedorToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CorrigirRubricaEFornecedorToolStripMenuItem.Click
        EDITAR_TIPO_DE_RUBRICA()
    End Sub

    ''' <summary>
    ''' Looks up the group code for the selected entry. A result of "0" means it has no group, and a
    ''' message is shown instead of the detail form. The comparison is on the string "0", not a
    ''' number.
    ''' </summary>
    Private Sub VerDetalhasDoLançamentoAgrupadoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles VerDetalhasDoLançamentoAgrupadoToolStripMenuItem.Click
        If Me.tabelaProdutos.SelectedRows.Count = 1 Then
            Dim COD_COMPRA_EDITAR As String
            Dim CEGP As String
            COD_COMPRA_EDITAR = Me.tabelaProdutos.SelectedRows(0).Cells(1).Value

            Dim oo As New GrupoDeGastoAJUDA
            CEGP = oo.BUSCAR_CODIGO_GRUPO_DE_GASTO_POR_CODIGO_GASTO(COD_COMPRA_EDITAR)
            If CEGP <> "0" Then
                Dim FrtDETm71 As FrtDetalheLanmtoAgrupado
                FrtDETm71 = New FrtDetalheLanmtoAgrupado
                FrtDETm71.rodapeCodigoGrupo.Text = CEGP
                FrtDETm71.ShowDialog()
            Else
                Dim respostea As String
                respostea = ("Este registo não veio de venda agrupada!")
                MessageBox.Show(respostea, "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim respostea As String
            respostea = ("Por favor seleccione um registo para Ver detalhes!")
            MessageBox.Show(respostea, "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub GeriCategoriasToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles GeriCategoriasToolStripMenuItem.Click
        Dim nov4 As New F00MenuCategoriaGasto
        nov4.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the expense report preset to the "Dia" model through its footer label.
    ''' </summary>
    Private Sub botaoRelatorios_Click(sender As System.Object, e As System.EventArgs) Handles botaoRelatorios.Click
        Dim frn As New frmRelatorioGastosDia
        frn.rodapeModelo.Text = "Dia"
        frn.ShowDialog()

    End Sub

End Class
