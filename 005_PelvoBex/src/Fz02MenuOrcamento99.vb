' Shows monthly budget records in a grid filtered by nature, year and month. From the grid the
' user can add, edit, delete, manage, refresh and print the selected budget. CARREGAR_TABELA_GERAL
' is the one reload path: it reads the filter from rodapeAno, rodapeMes and comboNatureza, asks
' the OrcamentoMensal99 field for rows, refills the grid, recomputes the totals and resets the
' button state. The combo handlers write the chosen year or month into those footer labels before
' reloading, so the labels hold the current filter between calls. Every action that needs a row
' takes the budget code from cell 1 of the single selected row, and most editing actions reload
' the grid once their modal form closes.
Imports Lanrobex
Imports Torvalor.UniversalForms
Imports Torvalor.Soldevan
Public Class Fz02MenuOrcamento99
    ''' <summary>
    ''' Both fields share one class and one connection string and are built with the form. This one
    ''' serves listing and the concluded lookup, and ObjListaRubrica serves deletion.
    ''' </summary>
    Dim ObjListaOrcamentos As New Lanrobex.OrcamentoMensal99(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim ObjListaRubrica As New Lanrobex.OrcamentoMensal99(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Private Sub PINTAR_TABELA_INSERCAO()
        Dim estilo As New DataGridViewCellStyle
        Dim QtdlinVenda As Integer = tabelaProdutos.Rows.Count
        For i As Integer = 0 To QtdlinVenda - 1
            Dim cor1 As Color = Color.Black
            Dim cor2 As Color = Color.Black
        Next

    End Sub
    Private Sub CARREGAR_TABELA_GERAL()
        Dim natureza As String = comboNatureza.Text
        Dim QtdDespesasPrevistas As Double
        Dim QtdDespesasRealizadas As Double
        Dim QtdReceitasPrevistas As Double

        ' The combo text is compared upper-cased, so "Receitas" becomes "RECEITAS" and maps to
        ' "Entrada". "Despesas" maps to "Saída", and any other text, including an empty combo,
        ' maps to "Todas".
        If UCase(comboNatureza.Text) = "RECEITAS" Then
            natureza = "Entrada"
        ElseIf UCase(comboNatureza.Text) = "DESPESAS" Then
            natureza = "Saída"
        Else
            natureza = "Todas"
        End If

        ' Implicit String-to-Integer conversion throws on non-numeric text.
        ' comboMes_SelectedIndexChanged catches that, but the other callers of this method do not.
        Dim FiltroAno As Integer = rodapeAno.Text
        Dim FiltroMes As Integer = rodapeMes.Text

        Dim ListaRegisto As New List(Of Lanrobex.OrcamentoMensal99)
        ListaRegisto = ObjListaOrcamentos.LISTAR_TODOS_GASTOS(natureza, FiltroAno, FiltroMes)

        ' The grid is cleared before refilling so rows from the previous filter never mix with the
        ' new ones.
        tabelaProdutos.Rows.Clear()
        Dim nr As Integer = 0
        QtdDespesasPrevistas = 0
        QtdDespesasRealizadas = 0
        For Each item As Lanrobex.OrcamentoMensal99 In ListaRegisto
            ' Running row number starting at 1, converted to text with a length of 2.
            nr = nr + 1
            Dim NrIndicador As String
            NrIndicador = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(nr, 2)

            Dim CodigoOrcamento As String
            Dim Descricao As String
            Dim QuantidadeEstoque, ReceitasPrevistas, DespesasPrevistas, DespesasReais, EstadoPT, NomeMes As String

            CodigoOrcamento = item.CodigoOrcamento
            Descricao = item.Descricao
            ReceitasPrevistas = item.ReceitasPrevistas
            QuantidadeEstoque = item.ReceitasPrevistas
            DespesasPrevistas = item.DespesasPrevistas
            DespesasReais = item.DespesasReais
            EstadoPT = item.EstadoPT
            NomeMes = item.NomeMes
            Dim A As String = item.AnoFiscal
            ' Totals cover every returned row. For example, two rows with planned expenses 100 and
            ' 250 give QtdDespesasPrevistas = 350, which the expense legend then shows.
            QtdDespesasPrevistas = QtdDespesasPrevistas + item.DespesasPrevistas
            QtdReceitasPrevistas = QtdReceitasPrevistas + item.ReceitasPrevistas

            ' Values fill cells in this order: 0 row number, 1 budget code, 2 description, 3 month
            ' name, 4 fiscal year, 5 planned revenue, 6 planned expense, 7 the same planned
            ' revenue again, 8 actual expense, 9 EstadoPT. The other methods read cells by these
            ' indexes, so reordering the values here changes what they read.
            tabelaProdutos.Rows.Add(NrIndicador,
                CodigoOrcamento,
                Descricao,
                NomeMes,
                A, ReceitasPrevistas, DespesasPrevistas, QuantidadeEstoque, DespesasReais, EstadoPT)


        Next
        ' Both totals go through the shared client formatter with the same currency and flag
        ' arguments, so the two legends display in the same format.
        legendaDespesas.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(QtdDespesasPrevistas, True, "AOA", 4)
        legendaReceitas.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(QtdReceitasPrevistas, True, "AOA", 4)

        PINTAR_TABELA_INSERCAO()
        ' Clearing the selection before PREPARAR_VISIBILIDADE_DOS_BOTOES1 means that after every
        ' reload the edit and delete controls are disabled until the user clicks a cell.
        tabelaProdutos.ClearSelection()
        PREPARAR_VISIBILIDADE_DOS_BOTOES1()
    End Sub
    Private Sub LISTAR_ANOS_ECONOMICOS()
        ' Years are appended to comboAno without clearing it first, so each extra call would add
        ' the same years again; Load calls this once.
        Dim ObjListaAnos As New Lanrobex.AnoEconomico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim Lista As New List(Of Integer)
        Lista = ObjListaAnos.LISTAR_NOMES


        For Each item As Integer In Lista
            Dim CodigoFiscal As Integer


            CodigoFiscal = item

            comboAno.Items.Add(CodigoFiscal)
        Next
    End Sub
    Private Sub EDITAR_GASTO()
        ' When the check returns False, none of the edit logic runs and this method shows no
        ' message of its own.
        If ModuloExposicao.VERIFICAR_E_VALIDAR_CAIXA() = True Then
            If tabelaProdutos.SelectedRows.Count = 1 Then
                Dim VariavelDaApresentacao As String
                Dim EstadoGasto As String

                ' Cell 1 holds the budget code written by CARREGAR_TABELA_GERAL, so despite the
                ' variable's name this value is the key used for the lookup and for opening the
                ' form.
                Dim Descricao As String = tabelaProdutos.SelectedRows(0).Cells(1).Value

                ' Cell 9 is converted to Boolean and then stored in a String, so the comparison
                ' below depends on VB converting "True" or "False" back to Boolean.
                EstadoGasto = CType(tabelaProdutos.SelectedRows(0).Cells(9).Value, Boolean)

                If EstadoGasto = False Then
                    ' The grid holds no status, so the budget's own concluded flag decides.
                    If ObjListaOrcamentos.BUSCAR_UMA_VENDA(Descricao).EstaConcluido = False Then
                        ' An upper-cased value of "ENTRADA" or "E" selects "Cliente"; any other
                        ' value, including an empty cell, selects "Fornecedor".
                        Dim Natureza As String = tabelaProdutos.SelectedRows(0).Cells(6).Value
                        VariavelDaApresentacao = ""
                        If UCase(Natureza) = "ENTRADA" Or UCase(Natureza) = "E" Then
                            VariavelDaApresentacao = "Cliente"
                        Else
                            VariavelDaApresentacao = "Fornecedor"
                        End If
                        Dim FormEditarGastoOperacional As New FrmOrcamentoCadastro99
                        ' ADICIONAR_NOVO_ORCAMENTO puts the literal "Novo" into this label; here
                        ' it receives the selected code instead.
                        FormEditarGastoOperacional.rodapeCodigoCompra.Text = Descricao

                        ' ShowDialog blocks until the form closes, so the dispose and the reload
                        ' that follow only run after the user is done.
                        FormEditarGastoOperacional.ShowDialog()
                        FormEditarGastoOperacional.Dispose()
                    Else
                        Dim mensagem1 As String = "Não é possível editar este registo."
                        Dim mensagem2 As String = "Porque este gasto já foi autorizado."
                        Dim mensagem3 As String = mensagem1 & vbNewLine & mensagem2
                        MessageBox.Show(mensagem3, "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    ' The reload runs on both branches of the concluded check, so the grid is
                    ' refreshed even after the refusal message.
                    CARREGAR_TABELA_GERAL()
                Else
                    ' This branch builds its message from cells 10 and 11, labelled as the origin
                    ' document type and number.
                    Dim Origem As String = tabelaProdutos.SelectedRows(0).Cells(10).Value
                    Dim NUM As String = tabelaProdutos.SelectedRows(0).Cells(11).Value
                    Dim mensagem1 As String = "Este registo foi criado automáticamente e não pode ser editado!" & vbNewLine
                    Dim mensagem2 As String = "Foi gerado através de: [" & Origem & " Nº " & NUM & "]"
                    Dim mensagem3 As String = mensagem1 & mensagem2 & vbNewLine & vbNewLine

                    MessageBox.Show(mensagem3, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            Else

                Dim mensagem3 As String = "Por favor seleccione um registo para editar!"""
                MessageBox.Show(mensagem3, "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    Private Sub EXCLUIR_GASTO()
        If ModuloExposicao.VERIFICAR_E_VALIDAR_CAIXA() = True Then
            If tabelaProdutos.SelectedRows.Count = 1 Then

                Dim Descricao As String = tabelaProdutos.SelectedRows(0).Cells(1).Value

                ' A row can be deleted only if three checks pass in order: cell 8 converts to
                ' False, cell 9 is False, and the user answers Yes. Each failed check shows its
                ' own message.
                Dim EstadoEfectivacao As String = CType(tabelaProdutos.SelectedRows(0).Cells(8).Value, Boolean)
                If EstadoEfectivacao = False Then


                    Dim EstadoGasto As Boolean = tabelaProdutos.SelectedRows(0).Cells(9).Value
                    If EstadoGasto = False Then

                        Dim mensagem As String = EU2.Adjectivo & "Tem certeza de que deseja excluir este registo?"

                        ' Any answer other than Yes leaves the record and the grid untouched.
                        If MessageBox.Show(mensagem, "Confirmação de exclusão!", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                            Dim EstadoExclusao As Boolean
                            ' Deletion uses the second data object and returns True on success.
                            ' Only a success reloads the grid; on failure the current rows stay so
                            ' the user can retry.
                            EstadoExclusao = ObjListaRubrica.EXCLUIR_PARA_DEFINITIVAMENTE1(Descricao)

                            If EstadoExclusao = True Then
                                Dim mensagem2 As String = "Registo ecluído com sucesso!"
                                MessageBox.Show(mensagem2, "JALNEVAN/Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)

                                CARREGAR_TABELA_GERAL()
                            Else
                                Dim msgg As String = "Não foi possível excluir o registo!" & vbNewLine & "Seleccione-o e tente novamente."
                                MessageBox.Show(msgg, "JALNEVAN/Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                            End If
                        End If

                    Else

                        ' Deletion of a generated record is refused with the origin from cells 10
                        ' and 11 and an instruction to cancel that origin document instead.
                        Dim Origem As String = tabelaProdutos.SelectedRows(0).Cells(10).Value
                        Dim NUM As String = tabelaProdutos.SelectedRows(0).Cells(11).Value
                        Dim mensagem1 As String = "Este registo foi criado automáticamente e não pode ser excluído!" & vbNewLine
                        Dim mensagem2 As String = "Foi gerado através de: [" & Origem & " Nº " & NUM & "]"
                        Dim Para_excluir As String = "Para excluir, terá que anular o respectivo " & Origem & " Nº " & NUM & "]"
                        Dim mensagem3 As String = mensagem1 & mensagem2 & vbNewLine & vbNewLine & Para_excluir

                        MessageBox.Show(mensagem3, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                Else

                    Dim mensagem1 As String = "Não é possível excluir este registo!"
                    Dim mensagem2 As String = "Porque já foi efectivado."
                    Dim mgg As String = mensagem1 & vbNewLine & mensagem2
                    MessageBox.Show(mgg, "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If


            Else

                Dim mgg As String = "Por favor seleccione um registo para Excluir!"""
                MessageBox.Show(mgg, "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    Private Sub Fz02MenuOrcamento99_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The footer labels are set to today's year and month before the first reload, so the grid
        ' opens on the current month.
        rodapeAno.Text = Now.Year
        rodapeMes.Text = Now.Month

        comboAno.Text = Now.Year

        LISTAR_ANOS_ECONOMICOS()


        ' A global display setting can switch the grid to size columns to the displayed cells from
        ' the start.
        If NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda = True Then
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        End If

        ' This first reload runs after the year list and the sizing mode are set up.
        CARREGAR_TABELA_GERAL()


        CONTROLO_DE_VISIBILIDADE()


    End Sub

    Private Sub CONTROLO_DE_VISIBILIDADE()

    End Sub
    Private Sub PREPARAR_VISIBILIDADE_DOS_BOTOES1()
        ' Exactly one selected row enables all four edit and delete controls. No selection or a
        ' multi-row selection disables them all.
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
    ''' Adding goes through the same gate and form as editing and reloads after the dialog closes so
    ''' the new budget appears.
    ''' </summary>
    Private Sub ADICIONAR_NOVO_ORCAMENTO()
        If ModuloExposicao.VERIFICAR_E_VALIDAR_CAIXA() = True Then
            Dim FormAdd As New FrmOrcamentoCadastro99
            FormAdd.rodapeCodigoCompra.Text = "Novo"
            FormAdd.ShowDialog()
            FormAdd.Dispose()
            CARREGAR_TABELA_GERAL()
        End If
    End Sub
    Private Sub RecarregarTabelaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RecarregarTabelaToolStripMenuItem.Click
        CARREGAR_TABELA_GERAL()
    End Sub

    Private Sub botaoAddReceita_Click(sender As Object, e As EventArgs) Handles botaoAddReceita.Click
        ADICIONAR_NOVO_ORCAMENTO()
    End Sub

    Private Sub itemNovaReceita_Click(sender As Object, e As EventArgs) Handles itemNovaReceita.Click
        ADICIONAR_NOVO_ORCAMENTO()
    End Sub

    Private Sub botaoExcluir_Click(sender As Object, e As EventArgs) Handles botaoExcluir.Click
        EXCLUIR_GASTO()
    End Sub

    Private Sub botaoEditar_Click(sender As Object, e As EventArgs) Handles botaoEditar.Click
        EDITAR_GASTO()
    End Sub

    ''' <summary>
    ''' Clicking a cell re-evaluates the selection so the edit and delete controls follow it.
    ''' </summary>
    Private Sub tabelaProdutos_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles tabelaProdutos.CellClick
        PREPARAR_VISIBILIDADE_DOS_BOTOES1()
    End Sub
    Private Sub itemEditarregisto_Click(sender As Object, e As EventArgs) Handles itemEditarregisto.Click
        EDITAR_GASTO()
    End Sub

    Private Sub itemExcluirRegisto_Click(sender As Object, e As EventArgs) Handles itemExcluirRegisto.Click
        EXCLUIR_GASTO()
    End Sub

    Private Sub botaoCotegoria_Click(sender As Object, e As EventArgs) Handles botaoCotegoria.Click
        Dim Form1 As New F00MenuCategoriaGasto
        Form1.ShowDialog()
        Form1.Dispose()
    End Sub

    Private Sub botaoRelatorios_Click(sender As Object, e As EventArgs) Handles botaoRelatorios.Click
        IR_PARA_RELATORIO_ORCAMENTO_PREVISTO("Inicio01")
    End Sub

    ''' <summary>
    ''' Checked sizes columns to the displayed cells; unchecked leaves column widths as they are.
    ''' </summary>
    Private Sub selectorAjustarTela_CheckedChanged(sender As Object, e As EventArgs) Handles selectorAjustarTela.CheckedChanged
        If selectorAjustarTela.Checked = True Then
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        End If

    End Sub

    Private Sub comboAno_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboAno.SelectedIndexChanged
        ' The year chosen in the combo is copied to rodapeAno because CARREGAR_TABELA_GERAL reads
        ' its filter from that label.
        rodapeAno.Text = comboAno.Text

        CARREGAR_TABELA_GERAL()

    End Sub

    Private Sub comboMes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboMes.SelectedIndexChanged
        Try
            ' The month name is turned into its number through a helper. Any exception from that
            ' or from the reload is swallowed with no message, so the grid may keep rows from the
            ' earlier filter.
            Dim MeS As Integer = Torvalor.Soldevan.BUSCAR_NUMERO_APARTIR_DO_NOME(comboMes.Text)
            rodapeMes.Text = MeS
            CARREGAR_TABELA_GERAL()
        Catch ex As Exception

        End Try


    End Sub

    Private Sub comboNatureza_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboNatureza.SelectedIndexChanged
        CARREGAR_TABELA_GERAL()
    End Sub
    ''' <summary>
    ''' The three report methods differ only in the stage text ("Inicio", "Final" or "Geral") they
    ''' give the report form. The model string comes from the caller, and with no single selected
    ''' row they show a message instead of opening the form.
    ''' </summary>
    Private Sub IR_PARA_RELATORIO_ORCAMENTO_PREVISTO(Modelo50 As String)
        If tabelaProdutos.SelectedRows.Count = 1 Then

            Dim CODIGO_COMPRA As String = tabelaProdutos.SelectedRows(0).Cells(1).Value
            Dim Form1 As New FrmPreGastoRelatorio
            Form1.rodapeCodigoOrcamento.Text = CODIGO_COMPRA
            Form1.rodapeEtapa.Text = "Inicio"
            Form1.rodapeModelo.Text = Modelo50
            Form1.ShowDialog()
            Form1.Dispose()

        Else
            Dim mensagem3 As String = "Por favor seleccione um Orçamento para Pré-visualizar!"
            MessageBox.Show(mensagem3, "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub
    ''' <summary>
    ''' Used by the Modelo01, Modelo02 and Button1 handlers with models "Final01" and "Final02".
    ''' </summary>
    Private Sub IR_PARA_RELATORIO_ORCAMENTO_executado(Modelo50 As String)
        If tabelaProdutos.SelectedRows.Count = 1 Then

            Dim CODIGO_COMPRA As String = tabelaProdutos.SelectedRows(0).Cells(1).Value
            Dim Form1 As New FrmPreGastoRelatorio
            Form1.rodapeCodigoOrcamento.Text = CODIGO_COMPRA
            Form1.rodapeEtapa.Text = "Final"
            Form1.rodapeModelo.Text = Modelo50
            Form1.ShowDialog()
            Form1.Dispose()

        Else
            Dim mensagem3 As String = "Por favor seleccione um Orçamento para Pré-visualizar!"
            MessageBox.Show(mensagem3, "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub
    ''' <summary>
    ''' Used by the two grouping menu items with models "Geral01" and "Geral02".
    ''' </summary>
    Private Sub IR_PARA_RELATORIO_ORCAMENTO_geral(Modelo50 As String)
        If tabelaProdutos.SelectedRows.Count = 1 Then

            Dim CODIGO_COMPRA As String = tabelaProdutos.SelectedRows(0).Cells(1).Value
            Dim Form1 As New FrmPreGastoRelatorio
            Form1.rodapeCodigoOrcamento.Text = CODIGO_COMPRA
            Form1.rodapeEtapa.Text = "Geral"
            Form1.rodapeModelo.Text = Modelo50
            Form1.ShowDialog()
            Form1.Dispose()

        Else
            Dim mensagem3 As String = "Por favor seleccione um Orçamento para Pré-visualizar!"
            MessageBox.Show(mensagem3, "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub
    ''' <summary>
    ''' Opens the budget's line items for the selected code behind the same gate as editing and
    ''' reloads afterwards so changed totals show. Both the approve button and a double click on the
    ''' grid lead here.
    ''' </summary>
    Private Sub IR_PARA_GERIR_ORCAMENTO()
        If ModuloExposicao.VERIFICAR_E_VALIDAR_CAIXA() = True Then
            If tabelaProdutos.SelectedRows.Count = 1 Then

                Dim CODIGO_COMPRA As String = tabelaProdutos.SelectedRows(0).Cells(1).Value
                Dim Form1 As New FrmTodasRubricas99
                Form1.rodapeCodigoOrcamento.Text = CODIGO_COMPRA
                Form1.ShowDialog()
                Form1.Dispose()
                CARREGAR_TABELA_GERAL()
            Else
                Dim mensagem3 As String = "Por favor seleccione um Orçamento para abrir!"
                MessageBox.Show(mensagem3, "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        End If

    End Sub
    Private Sub botaoAprovar_Click(sender As Object, e As EventArgs) Handles botaoAprovar.Click
        IR_PARA_GERIR_ORCAMENTO()
    End Sub
    Private Sub tabelaProdutos_DoubleClick(sender As Object, e As EventArgs) Handles tabelaProdutos.DoubleClick
        IR_PARA_GERIR_ORCAMENTO()
    End Sub

    Private Sub PrevistoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrevistoToolStripMenuItem.Click
        IR_PARA_RELATORIO_ORCAMENTO_PREVISTO("Inicio01")
    End Sub

    Private Sub ExecutadoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExecutadoToolStripMenuItem.Click
        ' This item also goes through the "Inicio" method, so the report receives stage "Inicio"
        ' with model "Inicio02".
        IR_PARA_RELATORIO_ORCAMENTO_PREVISTO("Inicio02")
    End Sub

    Private Sub Modelo01ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Modelo01ToolStripMenuItem.Click
        IR_PARA_RELATORIO_ORCAMENTO_executado("Final01")
    End Sub

    Private Sub Modelo02ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Modelo02ToolStripMenuItem.Click
        IR_PARA_RELATORIO_ORCAMENTO_executado("Final02")
    End Sub

    Private Sub PorNaturesaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PorNaturesaToolStripMenuItem.Click
        IR_PARA_RELATORIO_ORCAMENTO_geral("Geral01")
    End Sub

    Private Sub PorClasseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PorClasseToolStripMenuItem.Click
        IR_PARA_RELATORIO_ORCAMENTO_geral("Geral02")
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Same call as Modelo01ToolStripMenuItem_Click.
        IR_PARA_RELATORIO_ORCAMENTO_executado("Final01")
    End Sub
    ''' <summary>
    ''' Asks a new line-item data object to update all items of the selected budget and reports its
    ''' Boolean result. It skips the gate the other editing actions use and does not reload the
    ''' grid, so shown totals stay as they were until the next reload.
    ''' </summary>
    Private Sub ACTUALIZAR_TUDO()
        If tabelaProdutos.SelectedRows.Count = 1 Then
            Dim CodigoOrcamento As String = tabelaProdutos.SelectedRows(0).Cells(1).Value
            Dim objectoGeneralizado As New Lanrobex.RubricaDoOrcamento99(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim estado As Boolean = objectoGeneralizado.ACTUALIZAR_TODAS_RUBRICAS(CodigoOrcamento)
            If estado = True Then
                Dim mensagem3 As String = "Os dados do orçamento foram actualizados!"
                MessageBox.Show(mensagem3, "ANGO-GESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Dim mensagem2 As String = "Não foi possível actualizar tudo!"
                MessageBox.Show(mensagem2, "ANGO-GESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim mensagem4 As String = "Por favor seleccione um Orçamento para actualizar!"
            MessageBox.Show(mensagem4, "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
    End Sub
    Private Sub ActualizarEsteOrçamentoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ActualizarEsteOrçamentoToolStripMenuItem.Click
        ACTUALIZAR_TUDO()
    End Sub
End Class
