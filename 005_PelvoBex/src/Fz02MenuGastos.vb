' Lists income and expense entries (Gastos) for the date range in textoData1/textoData2 into
' tabelaProdutos, filtered either by the operation in comboOperacao or by the category in
' comboCategoria. It also sums receipts and expenses into the two total labels and colours the
' rows. Both loaders fill the same ten-column row layout, and the edit, delete, reversal and
' detail actions read the selected row by fixed cell index, so a change to column order must be
' made in both loaders and in every reader. After each load the selection is cleared and the
' edit/delete controls are disabled until a cell click selects one row. The editing itself happens
' in modal dialogs, and the general table is reloaded when they close.
Imports Lanrobex
Imports Torvalor.Converter

Public Class Fz02MenuGastos
    ''' <summary>
    ''' Used only for the two list queries, while zz below is used only for deletion. Both are built
    ''' with the same connection string when the form is created.
    ''' </summary>
    Private gg As New Gastos(dalbenia.String_de_Conexao)
    Private zz As New Gastos(dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Colours each loaded row. Column 4, named CODIGO_COLUNA here but filled with the operation
    ''' type, turns green for ENTRADA or RECEITA and red for anything else. Column 0, the running
    ''' counter, turns red when the reversed flag in cell 8 is True and black otherwise. It only
    ''' walks rows that already exist, so it must run after they are added.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()
        Dim EstiloDeColunas As New DataGridViewCellStyle
        For i = 0 To tabelaProdutos.Rows.Count - 1

            Dim CODIGO_COLUNA As Integer = 4
            Dim TIPO_COLUNA As Integer = 0

            Dim TIPO As String
            Dim FoiExtornado As Boolean

            Dim CorEntradas_Tipo As Color = Color.Black
            Dim CorExtornado_NomeDaRubrica As Color = Color.Black

            ' UCase makes the test case-insensitive, so "Receita" as passed by the add buttons and
            ' "RECEITA" both match.
            TIPO = UCase(tabelaProdutos.Rows(i).Cells(CODIGO_COLUNA).Value)
            ' Cell 8 holds FoiExtornado, which both loaders fill in.
            FoiExtornado = tabelaProdutos.Rows(i).Cells(8).Value


            If TIPO = "ENTRADA" Or TIPO = "RECEITA" Then
                CorEntradas_Tipo = Color.Green
            Else
                CorEntradas_Tipo = Color.Red
            End If

            If FoiExtornado = True Then
                CorExtornado_NomeDaRubrica = Color.Red
            Else
                CorExtornado_NomeDaRubrica = Color.Black
            End If

            tabelaProdutos.Rows(i).Cells(CODIGO_COLUNA).Style.ForeColor = CorEntradas_Tipo
            tabelaProdutos.Rows(i).Cells(TIPO_COLUNA).Style.ForeColor = CorExtornado_NomeDaRubrica
        Next
    End Sub
    ''' <summary>
    ''' Fills comboCategoria with the category names for the operation currently in comboOperacao,
    ''' so it has to run again whenever that operation changes, as
    ''' comboOperacao_SelectedIndexChanged does. The old items are cleared first, so repeated calls
    ''' do not pile up names from earlier calls.
    ''' </summary>
    Private Sub LISTAR_CATEGORIAS()
        Dim ZZ As New CategoriaGasto(dalbenia.String_de_Conexao)
        Dim M2 As New List(Of String)
        M2 = ZZ.LISTAR_NOMES_DE_CATEGORIAS(comboOperacao.Text)
        comboCategoria.Items.Clear()
        For Each A In M2
            comboCategoria.Items.Add(A)
        Next
    End Sub
    ''' <summary>
    ''' Reloads the grid from gg.LISTAR_TODOS_GASTOS1 for the chosen operation and the two picker
    ''' dates, with time parts dropped by .Date. Each row gets a counter starting at 1, formatted
    ''' with length 2, and the amount goes to column 3 as text with thousands separators and two
    ''' decimals. Worked totals: Receita 1000, Despesa 250 and Entrada 50 give 1050 in receipts and
    ''' 250 in expenses. Any operation that is not ENTRADA or RECEITA, including an empty one,
    ''' counts as an expense.
    ''' </summary>
    Private Sub CARREGAR_TABELA_GERAL()
        Dim DataInicial As Date = textoData1.Value.Date
        Dim DataFinal As Date = textoData2.Value.Date

        Dim OPERACAO = comboOperacao.Text
        Dim MinhaLista As New List(Of Gastos)
        MinhaLista = gg.LISTAR_TODOS_GASTOS1(OPERACAO, DataInicial, DataFinal)
        tabelaProdutos.Rows.Clear()
        Dim contador As Integer = 0
        Dim TotalReceitas, TotalDespesas As Double
        TotalReceitas = 0
        TotalDespesas = 0

        For Each G In MinhaLista
            contador = contador + 1
            Dim cont2 As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contador, 2)

            Dim codigoGasto = G.Codigo_CGasto
            Dim Descricao = G.Descricao
            Dim MeioPgto = G.Valor.ToString("#,###.00")
            Dim DataPagamento As String = G.Data_Gasto
            Dim TipoOperacao = G.Operacao
            Dim NomeRubrica = G.Nome_Categoria
            Dim codigoExtorno = G.CodigoExtorno
            Dim FoiExtornado As Boolean = G.FoiExtornado

            Dim Quem_lancou As String = ""

            ' The Manual/Auto text in column 6 is what editing and deletion later test, after
            ' UCase, to refuse automatically posted entries.
            If G.Lancado_Manualmente = True Then
                Quem_lancou = "Manual"
            Else
                Quem_lancou = "Auto"
            End If

            If UCase(G.Operacao) = "ENTRADA" Or UCase(G.Operacao) = "RECEITA" Then
                TotalReceitas = TotalReceitas + G.Valor
            Else
                TotalDespesas = TotalDespesas + G.Valor
            End If

            ' Column order is 0 counter, 1 code, 2 date, 3 amount, 4 operation, 5 description, 6
            ' Manual/Auto, 7 category, 8 reversed flag and 9 reversal code; the other methods
            ' depend on these indexes.
            tabelaProdutos.Rows.Add(cont2, codigoGasto, DataPagamento, MeioPgto, TipoOperacao, Descricao, Quem_lancou, NomeRubrica, FoiExtornado, codigoExtorno)

        Next
        legendaTotalEntradas.Text = TotalReceitas.ToString("#,###.00, AOA")
        legendaTotalSaidas.Text = TotalDespesas.ToString("#,###.00, AOA")
        ' Colouring, clearing the selection and then updating the buttons must stay in this order,
        ' so that with no row selected the buttons end up disabled.
        PINTAR_TABELA_INSERCAO()
        tabelaProdutos.ClearSelection()
        PREPARAR_VISIBILIDADE_DOS_BOTOES1()

    End Sub
    
    ''' <summary>
    ''' Uses the same row layout and totals as CARREGAR_TABELA_GERAL, but the list comes from
    ''' LISTAR_TODOS_GASTOS_DESTA_CATEGORIA for the chosen category and dates, and comboOperacao
    ''' plays no part. An empty category text leaves the grid as it was. Any later date change or
    ''' reload calls CARREGAR_TABELA_GERAL, which replaces this category view with the operation
    ''' view.
    ''' </summary>
    Private Sub CARREGAR_EVENTOS_DESTA_RUBRICA()
        'Se alguma rubrica estiver seleccionada
        If comboCategoria.Text <> "" Then
            Dim dataInicial As Date = textoData1.Value.Date
            Dim dataFinal As Date = textoData2.Value.Date
            Dim CATEGORIA As String = comboCategoria.Text
            Dim MinhaLista As New List(Of Gastos)
            MinhaLista = gg.LISTAR_TODOS_GASTOS_DESTA_CATEGORIA(CATEGORIA, dataInicial, dataFinal)
            tabelaProdutos.Rows.Clear()
            Dim contador As Integer = 0
            Dim TotalReceitas, TotalDespesas As Double
            TotalReceitas = 0
            TotalDespesas = 0

            For Each G In MinhaLista
                contador = contador + 1
                Dim cont2 As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contador, 2)

                Dim codigoGasto = G.Codigo_CGasto
                Dim Descricao = G.Descricao
                Dim MeioPgto = G.Valor.ToString("#,###.00")
                Dim DataPagamento As String = G.Data_Gasto
                Dim TipoOperacao = G.Operacao
                Dim NomeRubrica = G.Nome_Categoria

                Dim Quem_lancou As String = ""

                If G.Lancado_Manualmente = True Then
                    Quem_lancou = "Manual"
                Else
                    Quem_lancou = "Auto"
                End If

                If UCase(G.Operacao) = "ENTRADA" Or UCase(G.Operacao) = "RECEITA" Then
                    TotalReceitas = TotalReceitas + G.Valor
                Else
                    TotalDespesas = TotalDespesas + G.Valor
                End If

                tabelaProdutos.Rows.Add(cont2, codigoGasto, DataPagamento, MeioPgto, TipoOperacao, Descricao, Quem_lancou, NomeRubrica, G.FoiExtornado, G.CodigoExtorno)

            Next
            legendaTotalEntradas.Text = TotalReceitas.ToString("#,###.00, AOA")
            legendaTotalSaidas.Text = TotalDespesas.ToString("#,###.00, AOA")
            PINTAR_TABELA_INSERCAO()
            tabelaProdutos.ClearSelection()
            PREPARAR_VISIBILIDADE_DOS_BOTOES1()
        Else
            'Fez nada
        End If
       
    End Sub
    ''' <summary>
    ''' Opens frmCompras on the selected entry only when VERIFICAR_E_VALIDAR_CAIXA returns True
    ''' (otherwise nothing is shown), exactly one row is selected, its date cell converts to today's
    ''' date and column 6 reads MANUAL. The date is checked before the Manual/Auto origin, so an
    ''' older automatic entry gets the date message rather than the origin message.
    ''' </summary>
    Private Sub EDITAR_GASTO()
        If VERIFICAR_E_VALIDAR_CAIXA() = True Then
            If tabelaProdutos.SelectedRows.Count = 1 Then

                'Possível codigo do lançamento
                Dim CodigoLancamento As String = tabelaProdutos.SelectedRows(0).Cells(1).Value
                Dim Quem_lancou As String = UCase(tabelaProdutos.SelectedRows(0).Cells(6).Value)
                ' CDate parses the text from column 2, and Now.Date.Date is midnight today, so the
                ' match holds only when the stored date converts to today with no time part.
                Dim DataLancamento = CDate(tabelaProdutos.SelectedRows(0).Cells(2).Value)
                If Now.Date.Date = DataLancamento Then
                    If Quem_lancou = "MANUAL" Then
                        'Agora carrega a rubrica desse código ja descoberto
                        Dim OperacaoDDT As String = tabelaProdutos.SelectedRows(0).Cells(4).Value
                        Dim ENTITY As String = ""
                        ' Here the single letter E also counts as a receipt, whereas the totals
                        ' and the colouring accept only ENTRADA and RECEITA.
                        If UCase(OperacaoDDT) = "ENTRADA" Or UCase(OperacaoDDT) = "RECEITA" Or UCase(OperacaoDDT) = "E" Then
                            ENTITY = "Cliente"
                        Else
                            ENTITY = "Fornecedor"
                        End If

                        ' The form receives the entry code, operation and entity type through its
                        ' footer labels before ShowDialog blocks until it closes.
                        Dim F = New frmCompras
                        F.rodapeCodigoCompra.Text = CodigoLancamento
                        F.rodapeOperacao.Text = OperacaoDDT
                        F.rodapeEntidade.Text = ENTITY

                        F.ShowDialog()
                    Else
                        Dim R1 As String = "Não é possível editar este lançamento."
                        Dim R2 As String = "Porque foi lançado automáticamente."
                        Dim MIXER As String = R1 & vbNewLine & R2
                        MessageBox.Show(MIXER, "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                    ' The reload runs for both outcomes of the origin test, after the dialog or
                    ' after the automatic-entry message.
                    CARREGAR_TABELA_GERAL()
                Else
                    Dim R1 As String = "Os registos da caixa anterior já foram contabilizados"
                    Dim R2 As String = "Portanto, só é possível editar registos de hoje."
                    Dim MIXER00 As String = R1 & vbNewLine & R2
                    MessageBox.Show(MIXER00, "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If
            Else
                'Pede para seleccionar
                MessageBox.Show("Por favor seleccione um registo para editar!""", "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
        
    End Sub

    ''' <summary>
    ''' Works like EDITAR_GASTO but skips both the cash check and the today-only date rule. Any
    ''' selected MANUAL entry opens frmCompras with the price, bank and cash inputs disabled before
    ''' the dialog is shown.
    ''' </summary>
    Private Sub EDITAR_TIPO_DE_RUBRICA()
        If tabelaProdutos.SelectedRows.Count = 1 Then

            'Possível codigo do lançamento
            Dim CodigoLancamento As String = tabelaProdutos.SelectedRows(0).Cells(1).Value
            Dim Quem_lancou As String = UCase(tabelaProdutos.SelectedRows(0).Cells(6).Value)
            Dim DataLancamento = CDate(tabelaProdutos.SelectedRows(0).Cells(2).Value)

            If Quem_lancou = "MANUAL" Then
                'Agora carrega a rubrica desse código ja descoberto
                Dim OperacaoDDT As String = tabelaProdutos.SelectedRows(0).Cells(4).Value
                Dim ENTITY As String = ""
                If UCase(OperacaoDDT) = "ENTRADA" Or UCase(OperacaoDDT) = "RECEITA" Or UCase(OperacaoDDT) = "E" Then
                    ENTITY = "Cliente"
                Else
                    ENTITY = "Fornecedor"
                End If

                Dim F = New frmCompras
                F.rodapeCodigoCompra.Text = CodigoLancamento
                F.rodapeOperacao.Text = OperacaoDDT
                F.rodapeEntidade.Text = ENTITY
                F.textoPrecoCompra.Enabled = False
                F.textoBanco.Enabled = False
                F.textoCaixa.Enabled = False
                F.textoPrecoCompra.Enabled = False
                F.textoPrecoCompra.Enabled = False
                F.ShowDialog()
            Else
                Dim R1 As String = "Não é possível editar este lançamento."
                Dim R2 As String = "Porque foi lançado automáticamente."
                Dim MIXER As String = R1 & vbNewLine & R2
                MessageBox.Show(MIXER, "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            ' Reloads whether or not the dialog was opened, as long as one row was selected.
            CARREGAR_TABELA_GERAL()
        Else
            'Pede para seleccionar
            MessageBox.Show("Por favor seleccione um registo para editar!", "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub
    
    ''' <summary>
    ''' Deletion passes these gates in order: cash check, one selected row, MANUAL origin, today's
    ''' date, then a Yes/No confirmation. Only after all of them is zz.EXCLUIR_PARA_RECICLAGEM
    ''' called with the code from column 1. The grid reloads only when that call returns True; on
    ''' False the row stays listed so the user can select it and retry.
    ''' </summary>
    Private Sub EXCLUIR_GASTO()
        If VERIFICAR_E_VALIDAR_CAIXA() = True Then
            If tabelaProdutos.SelectedRows.Count = 1 Then
                Dim Id_registo As String = tabelaProdutos.SelectedRows(0).Cells(1).Value
                Dim Quem_lancou As String = UCase(tabelaProdutos.SelectedRows(0).Cells(6).Value)
                If Quem_lancou = "MANUAL" Then
                    Dim DataLancamento = CDate(tabelaProdutos.SelectedRows(0).Cells(2).Value)
                    If Now.Date.Date = DataLancamento Then
                        ' The text from EU2.Adjectivo is joined directly in front of the question,
                        ' with no separator added.
                        Dim PEDIDO_CONFIRMACAO As String = EU2.Adjectivo & "Tem certeza de que deseja EXCLUIR este Lancamento?"
                        If MessageBox.Show(PEDIDO_CONFIRMACAO, "Confirmação de restauro!", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then

                            Dim RegistadoComSucesso As Boolean = zz.EXCLUIR_PARA_RECICLAGEM(Id_registo)
                            If RegistadoComSucesso = True Then
                                'Aqui preparamos para excluir
                                Dim msg As String
                                msg = "O LANÇAMENTO FOI EXCLUÍDO!"
                                MessageBox.Show(msg, "JALNEVAN/Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Me.CARREGAR_TABELA_GERAL()
                            Else
                                Dim msg As String
                                msg = "Não foi possível excluir o lançamento!" & vbNewLine & _
                                    "Seleccione-o e tente novamente."

                                MessageBox.Show(msg, "JALNEVAN/Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            End If
                        End If
                    Else
                        Dim R1 As String = "Os registos da caixa anterior já foram contabilizados"
                        Dim R2 As String = "Portanto, só é possível excluir registos de hoje."
                        Dim MIXER00 As String = R1 & vbNewLine & R2
                        MessageBox.Show(MIXER00, "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    Dim R1 As String = "Não é possível excluir este lançamento."
                    Dim R2 As String = "Porque foi lançado automáticamente."
                    Dim MIXER As String = R1 & vbNewLine & R2
                    MessageBox.Show(MIXER, "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                'Pede para seleccionar
                MessageBox.Show("Por favor seleccione um registo para Excluir!""", "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The NÓS_GOSTAMOS.DE_ECRAM setting can only switch DisplayedCells sizing on, and
    ''' selectorAjustarTela can change it later. The grid loads before the categories, so the first
    ''' load uses whatever text comboOperacao holds when the form opens.
    ''' </summary>
    Private Sub Fz02MenuGastos_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda = True Then
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        End If
        
        CARREGAR_TABELA_GERAL()

        CONTROLO_DE_VISIBILIDADE()

        LISTAR_CATEGORIAS()
    End Sub

    Private Sub CONTROLO_DE_VISIBILIDADE()
      
    End Sub
    ''' <summary>
    ''' Enables editing and deletion, on both the buttons and the menu items, only when exactly one
    ''' row is selected. Zero or several selected rows disable all four.
    ''' </summary>
    Private Sub PREPARAR_VISIBILIDADE_DOS_BOTOES1()
        If tabelaProdutos.SelectedRows.Count = 1 Then
            botaoEditar.Enabled = True
            itemEditarregisto.Enabled = True

            botaoExcluir.Enabled = True
            itemExcluirRegisto.Enabled = True
        Else
            botaoEditar.Enabled = False
            itemEditarregisto.Enabled = False

            botaoExcluir.Enabled = False
            itemExcluirRegisto.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Opens frmCompras for a new entry, passing "Novo" instead of an existing code, along with the
    ''' operation given by the caller ("Receita" or "Despesa" from the handlers below). ENTRADA or
    ''' RECEITA, in any case, pick the Cliente entity, title and label, and every other value picks
    ''' Fornecedor. Nothing opens when VERIFICAR_E_VALIDAR_CAIXA returns False.
    ''' </summary>
    Private Sub ADD_NOVO_RESUMIDO(ByVal Operacao50 As String)
        If VERIFICAR_E_VALIDAR_CAIXA() = True Then
            Dim ENTITY As String = "Vazio"
            Dim TITULO As String = "Vazio"
            Dim RECIPIENT_LABEL As String = "Vazio"
            If UCase(Operacao50) = "ENTRADA" Or UCase(Operacao50) = "RECEITA" Then
                ENTITY = "Cliente"
                TITULO = "JALNEVAN/Registo de receitas"
                RECIPIENT_LABEL = "Cliente:"
            Else
                ENTITY = "Fornecedor"
                TITULO = "JALNEVAN/Registo de despesas"
                RECIPIENT_LABEL = "Fornecedor:"
            End If

            Dim F = New frmCompras
            F.rodapeCodigoCompra.Text = "Novo"
            F.rodapeOperacao.Text = Operacao50
            F.rodapeEntidade.Text = ENTITY
            F.Label6.Text = RECIPIENT_LABEL

            F.ShowDialog()
            ' Runs after the modal form closes, so an entry saved there appears if it matches the
            ' current operation and dates.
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
    ''' In this form a cell click is the only call that can find one row selected, so it is what
    ''' re-enables the edit and delete controls after a load.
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
    ''' Each date change reloads by operation, which discards a category view chosen in
    ''' comboCategoria.
    ''' </summary>
    Private Sub textoData1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles textoData1.ValueChanged
        CARREGAR_TABELA_GERAL()
    End Sub

    Private Sub textoData2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles textoData2.ValueChanged
        CARREGAR_TABELA_GERAL()
    End Sub

    ''' <summary>
    ''' The grid and the category list both depend on the operation, so both are refreshed.
    ''' </summary>
    Private Sub comboOperacao_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboOperacao.SelectedIndexChanged
        CARREGAR_TABELA_GERAL() : LISTAR_CATEGORIAS()
    End Sub

    Private Sub selectorAjustarTela_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles selectorAjustarTela.CheckedChanged
        If selectorAjustarTela.Checked = True Then
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        End If
    End Sub

    ''' <summary>
    ''' Choosing a category switches the grid to that category's entries for the current dates.
    ''' </summary>
    Private Sub comboCategoria_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboCategoria.SelectedIndexChanged
        CARREGAR_EVENTOS_DESTA_RUBRICA()
    End Sub

    Private Sub CorrigirRubricaEFornecedorToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CorrigirRubricaEFornecedorToolStripMenuItem.Click
        EDITAR_TIPO_DE_RUBRICA()
    End Sub

    ''' <summary>
    ''' Looks up the group of the selected entry through GrupoDeGastoAJUDA. A returned "0" is
    ''' treated as no group and reported as not coming from a grouped sale; any other code opens
    ''' FrtDetalheLanmtoAgrupado for that group.
    ''' </summary>
    Private Sub VerDetalhasDoLançamentoAgrupadoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles VerDetalhasDoLançamentoAgrupadoToolStripMenuItem.Click
        If tabelaProdutos.SelectedRows.Count = 1 Then
            'Possível codigo do lançamento
            Dim CodigoGasto As String = tabelaProdutos.SelectedRows(0).Cells(1).Value
            'Agora carrega a rubrica desse código ja descoberto
            Dim JAJUDA As New GrupoDeGastoAJUDA
            Dim CodigoDoGrupo As String = JAJUDA.BUSCAR_CODIGO_GRUPO_DE_GASTO_POR_CODIGO_GASTO(CodigoGasto)
            If CodigoDoGrupo <> "0" Then
                Dim FT As New FrtDetalheLanmtoAgrupado
                FT.rodapeCodigoGrupo.Text = CodigoDoGrupo
                FT.ShowDialog()
            Else
                MessageBox.Show("Este registo não veio de venda agrupada!", "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            'Pede para seleccionar
            MessageBox.Show("Por favor seleccione um registo para Ver detalhes!", "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub GeriCategoriasToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles GeriCategoriasToolStripMenuItem.Click
        Dim F00 = New F00MenuCategoriaGasto
        F00.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the report form in its "Dia" mode by setting the rodapeModelo label before showing it.
    ''' </summary>
    Private Sub botaoRelatorios_Click(sender As System.Object, e As System.EventArgs) Handles botaoRelatorios.Click
        Dim JUERGEN = New frmRelatorioGastosDia
        JUERGEN.rodapeModelo.Text = "Dia"
        JUERGEN.ShowDialog()
    End Sub

    Private Sub botaoRelatorios2_Click(sender As System.Object, e As System.EventArgs) Handles botaoRelatorios2.Click
        Dim PETER = New frmRelatorioGastosDiaMes
        PETER.rodapeUsername.Text = "Todos"
        PETER.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens FrmGastosExtorno for the selected entry only when the cash check passes, one row is
    ''' selected and cell 8 is not True. Unlike editing and deletion, it does not test the
    ''' Manual/Auto origin or the date, and it reports a failed cash check with its own message. The
    ''' grid reloads after the dialog, so any change made there is shown and recoloured.
    ''' </summary>
    Private Sub FAZER_EXTORNO()
        If VERIFICAR_E_VALIDAR_CAIXA() = True Then
            If tabelaProdutos.SelectedRows.Count = 1 Then
                'Possível codigo compra
                Dim CodigoCompra As String = tabelaProdutos.SelectedRows(0).Cells(1).Value
                ' Cell 8 holds the reversed flag, which both loaders fill in.
                Dim FoiExtornado As String = CBool(tabelaProdutos.SelectedRows(0).Cells(8).Value)
                If FoiExtornado = False Then
                    Dim F = New FrmGastosExtorno
                    F.rodapeCodigoCompra.Text = CodigoCompra
                    F.ShowDialog()
                    CARREGAR_TABELA_GERAL()
                Else
                    Dim MSG1 = "Este lançamento já foi rectificado!"
                    MessageBox.Show(MSG1, "Validação de dados", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                Dim MSG2 = "Por favor seleccione um registo para fazer extorno"
                MessageBox.Show(MSG2, "Validação de dados", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim MSG2 = "A caixa ainda não foi aberta!"
            MessageBox.Show(MSG2, "Validação de dados", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    
    Private Sub EfectuarExtornoDaOperaçãoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EfectuarExtornoDaOperaçãoToolStripMenuItem.Click
        FAZER_EXTORNO()
    End Sub

End Class
