' Shows the budget lines of one budget, identified by the rodapeCodigoOrcamento footer field, in
' the tabelaProdutos grid, and lets the user add, edit, delete or authorize them.
' CARREGAR_TABELA_GERAL rebuilds the grid from the gg instance. The add dialog, a successful
' delete and a successful authorization all end by calling it again. The edit and delete buttons
' and menu items are enabled only while exactly one row is selected, and every action reads that
' row's cells by fixed column index. Authorizing a row that is not income creates a withdrawal
' order and opens that order's form.
Imports System.Data.SqlClient
Public Class Fz02MenuRubricaDoOcmto99
    ''' <summary>
    ''' Used only for listing the budget lines. Deletion goes through the separate zz instance,
    ''' which is built with the same connection string.
    ''' </summary>
    Dim gg As New Lanrobex.RubricaDoOrcamento99(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim zz As New Lanrobex.RubricaDoOrcamento99(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private Sub PINTAR_TABELA_INSERCAO()


        Dim estilobranco As New DataGridViewCellStyle
        Dim correnteBack As Color
        Dim correnteFonte As Color
        For I As Integer = 0 To tabelaProdutos.Rows.Count - 1
            correnteFonte = Color.Black

            correnteBack = Color.Black
        Next
    End Sub

    ''' <summary>
    ''' Clears and refills the grid, so rows never accumulate across reloads. Each row's first
    ''' column is a sequence number, and its second holds CodigoRubricaOrcamento, which the edit,
    ''' delete and authorize actions later read back as Cells(1).
    ''' </summary>
    Private Sub CARREGAR_TABELA_GERAL()

        Dim NaturezaDoGasto As String
        Dim CodigoOrcamento As String
        Dim AnoEconomico As Integer
        Dim MesEconmico As Integer


        NaturezaDoGasto = "Todas"
        CodigoOrcamento = rodapeCodigoOrcamento.Text
        ' Converting the footer text to Integer throws if the text is not numeric. Load fills the
        ' year and month footers from the current date before the first call, so they are numeric
        ' then.
        AnoEconomico = rodapeAno.Text
        MesEconmico = rodapeMes.Text
        '..criar uma lista que conterá gastos deste orcamento

        Dim listatemp As New List(Of Lanrobex.RubricaDoOrcamento99)
        ' The nature filter is fixed to "Todas" here, so only the budget code read from the footer
        ' narrows the list.
        listatemp = gg.LISTAR_RUBRICAS_DESTE_ORCAMENTO(CodigoOrcamento, NaturezaDoGasto)

        'LimpaR o datagridview
        tabelaProdutos.Rows.Clear()
        Dim SequenciaLinha, CodGasto As Integer
        Dim DescGasto, CodCategoria, CodRubrica, DescRubrica, V_Previsto, V_Realizado, V_Residual, UserCaria, Natureza, Autorizado, Estado, codigoCriador, criadoPela, MemoObs As String
        Dim total, TotalReceita, TotalDespesa As Double
        TotalDespesa = 0
        TotalReceita = 0
        For Each ROC99 As Lanrobex.RubricaDoOrcamento99 In listatemp
            ' The counter starts at zero on every call, so the first row gets 1, which is passed
            ' with a length argument of 2 to build the text shown in the sequence column.
            SequenciaLinha = SequenciaLinha + 1
            Dim seq As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(SequenciaLinha, 2)
            CodigoOrcamento = ROC99.CodigoOrcamento
            DescGasto = ROC99.NomeDaRubrica1

            V_Previsto = ROC99.ValorPrevisto
            V_Realizado = ROC99.ValorRealizado
            V_Residual = ROC99.ValorResidual
            Estado = ROC99.EstadoPT

            ' Seven values per row, in grid column order: sequence, line code, name, planned,
            ' realized, residual and state.
            tabelaProdutos.Rows.Add(
         seq,
         ROC99.CodigoRubricaOrcamento,
         DescGasto,
         V_Previsto,
         V_Realizado,
         V_Residual,
         Estado
         )

        Next
        legendaDespesas.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(TotalDespesa, True, "AOA", 4)
        legendaReceitas.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(TotalReceita, True, "AOA", 4)
        PINTAR_TABELA_INSERCAO()
        ' Clearing the selection right before the button check means every reload leaves edit and
        ' delete disabled until the user clicks a cell again.
        tabelaProdutos.ClearSelection()
        PREPARAR_VISIBILIDADE_DOS_BOTOES1()
    End Sub
    Private Sub LISTAR_ANOS_ECONOMICOS()
        Dim X As New Lanrobex.AnoEconomico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        Dim listatemp As New List(Of Integer)
        listatemp = X.LISTAR_NOMES()

        ' Items are appended without clearing the combo. Load is the only caller in this class, so
        ' the list is filled once.
        For Each Nome As Integer In listatemp

            comboAno.Items.Add(Nome)

        Next

    End Sub
    ''' <summary>
    ''' Does nothing without exactly one selected row. An unauthorized row whose state, upper-cased,
    ''' is "EM CURSO" passes silently. Any other unauthorized state shows a validation message, and
    ''' both unauthorized paths reload the table. An authorized row instead shows which source and
    ''' code generated it, read from cells 10 and 11.
    ''' </summary>
    Private Sub EDITAR_GASTO()
        If tabelaProdutos.SelectedRows.Count = 1 Then
            'VERIFICA SE E POSSIVEL EDITAR
            Dim Nome As String = tabelaProdutos.SelectedRows(0).Cells(1).Value
            Dim estado As String
            ' UCase makes the state comparison case-insensitive, so "em curso" matches "EM CURSO".
            estado = UCase(tabelaProdutos.SelectedRows(0).Cells(7).Value)
            Dim Autorizado As String
            Autorizado = CBool(tabelaProdutos.SelectedRows(0).Cells(9).Value)


            If Autorizado = False Then

                If estado = "EM CURSO" Then

                Else

                    Dim m1, m2, m3 As String
                    m1 = "Não é possível editar este registo."
                    m2 = "Porque este gasto já foi autorizado."
                    m3 = m1 & vbCrLf & m2
                    MessageBox.Show(m3, "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If
                CARREGAR_TABELA_GERAL()
            Else


                Dim Origem, CodigoCriador, CodigoCriado, MSG2, MSG3, MSG1 As String
                Origem = tabelaProdutos.SelectedRows(0).Cells(10).Value
                CodigoCriado = tabelaProdutos.SelectedRows(0).Cells(11).Value
                MSG1 = "Este registo foi criado automáticamente e não pode ser editado!" & vbCrLf
                MSG2 = "Foi gerado através de: [" & Origem & " Nº " & CodigoCriado & "]"
                MSG3 = MSG1 & MSG2 & vbCrLf & vbCrLf
                MessageBox.Show(MSG3, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)


            End If

        Else
            Dim msg15 As String = "Por favor seleccione um registo para editar!"""
            MessageBox.Show(msg15, "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
    End Sub
    ''' <summary>
    ''' The delete is offered only when the row is neither authorized (cell 8) nor created by the
    ''' system (cell 9), and only after the user answers Yes. A system-created row explains which
    ''' source generated it instead.
    ''' </summary>
    Private Sub EXCLUIR_GASTO()
        If tabelaProdutos.SelectedRows.Count = 1 Then
            Dim Nome As String = tabelaProdutos.SelectedRows(0).Cells(1).Value
            Dim Autorizado As String
            Autorizado = CBool(tabelaProdutos.SelectedRows(0).Cells(8).Value)
            If Autorizado = False Then
                Dim CriadoPorSistema As Boolean
                CriadoPorSistema = tabelaProdutos.SelectedRows(0).Cells(9).Value

                If CriadoPorSistema = False Then


                    Dim ms As String
                    ms = EU2.Adjectivo & "Tem certeza de que deseja excluir este registo?"

                    If MessageBox.Show(ms, "Confirmação de exclusão!", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                        Dim cc As Boolean
                        ' Deletes by budget code from the footer and the line code from Cells(1).
                        ' The Boolean result decides the message.
                        cc = zz.EXCLUIR_RUBRICA(rodapeCodigoOrcamento.Text, Nome)
                        If cc = True Then
                            Dim ms2 As String
                            ms2 = "Registo ecluído com sucesso!"
                            MessageBox.Show(ms2, "JALNEVAN/Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            ' The table is reloaded only on success. On failure the grid and its
                            ' selection are left as they were, so the user can retry on the same
                            ' row.
                            CARREGAR_TABELA_GERAL()
                        Else
                            Dim ms2 As String
                            ms2 = "Não foi possível excluir o registo!" & vbCrLf & "Seleccione-o e tente novamente."
                            MessageBox.Show(ms2, "JALNEVAN/Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Warning)


                        End If

                    End If

                Else


                    Dim Origem, CodigoCriador, CodigoCriado, MSG2, MSG3, MSG1 As String
                    Origem = tabelaProdutos.SelectedRows(0).Cells(10).Value
                    CodigoCriado = tabelaProdutos.SelectedRows(0).Cells(11).Value
                    MSG1 = "Este registo foi criado automáticamente e não pode ser excluído!" & vbCrLf
                    MSG2 = "Foi gerado através de: [" & Origem & " Nº " & CodigoCriado & "]"
                    MSG3 = "Para excluir, terá que anular o respectivo " & Origem & " Nº " & CodigoCriado & "]"
                    MSG3 = MSG1 & MSG2 & vbCrLf & vbCrLf & MSG3
                    MessageBox.Show(MSG3, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If

            Else
                Dim m1, m2, m3 As String
                m1 = "Não é possível excluir este registo!"
                m2 = "Porque já foi efectivado."
                m3 = m1 & vbCrLf & m2
                MessageBox.Show(m3, "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim msg15 As String = "Por favor seleccione um registo para Excluir!"""
            MessageBox.Show(msg15, "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    Private Sub Fz02MenuRubricaDoOcmto99_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The footers must be set before CARREGAR_TABELA_GERAL runs, because it reads the year and
        ' month from them.
        rodapeAno.Text = Now.Year
        rodapeMes.Text = Now.Month
        comboAno.Text = Now.Year

        LISTAR_ANOS_ECONOMICOS()

        ' Applies the same DisplayedCells auto-size mode that selectorAjustarTela sets, when the
        ' global screen flag is on.
        If NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda = True Then
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        End If
        CARREGAR_TABELA_GERAL()
        CONTROLO_DE_VISIBILIDADE()
    End Sub
    Private Sub CONTROLO_DE_VISIBILIDADE()


    End Sub
    ''' <summary>
    ''' Keeps the button and the menu item of each action in step, both enabled or both disabled.
    ''' The rule is exactly one selected row, so zero rows or a multi-row selection disable all
    ''' four.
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
    ''' The comparison is case-insensitive and accepts "ENTRADA" or "E". Every other value,
    ''' including "Saída", takes the supplier branch.
    ''' </summary>
    Private Sub ADD_NOVO_RESUMIDO(ByVal Operacao50 As String)
        Dim nfornecedor1, NcondutorName As String
        Dim NcondutorNumBI As String
        Dim niveis As String
        nfornecedor1 = "Vazio"
        NcondutorName = "Vazio"
        NcondutorNumBI = "Vazio"
        If UCase(Operacao50) = "ENTRADA" Or UCase(Operacao50) = "E" Then
            nfornecedor1 = "Cliente"
            NcondutorName = "JALNEVAN/Registo de receitas"
            NcondutorNumBI = "Cliente:"


        Else
            nfornecedor1 = "Fornecedor"
            NcondutorName = "JALNEVAN/Registo de despesas"
            NcondutorNumBI = "Fornecedor:"

        End If

        ' The dialog opens modally, with "Novo" as its line code and the current budget code. The
        ' table reloads after it closes, whatever the user did in it.
        Dim mm2 As New FrmTodasRubricasNova
        mm2.rodapeCodigoRubrica.Text = "Novo"
        mm2.rodapeCodigoOrcamento.Text = rodapeCodigoOrcamento.Text
        mm2.ShowDialog()

        CARREGAR_TABELA_GERAL()

    End Sub


    Private Sub RecarregarTabelaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RecarregarTabelaToolStripMenuItem.Click
        CARREGAR_TABELA_GERAL()
    End Sub

    Private Sub botaoAddReceita_Click(sender As Object, e As EventArgs) Handles botaoAddReceita.Click
        ADD_NOVO_RESUMIDO("Entrada")
    End Sub

    Private Sub botaoAddDespesa_Click(sender As Object, e As EventArgs) Handles botaoAddDespesa.Click
        ADD_NOVO_RESUMIDO("Saída")
    End Sub

    Private Sub itemNovaReceita_Click(sender As Object, e As EventArgs) Handles itemNovaReceita.Click
        ADD_NOVO_RESUMIDO("Entrada")
    End Sub

    Private Sub itemNovaDespesa_Click(sender As Object, e As EventArgs) Handles itemNovaDespesa.Click
        ADD_NOVO_RESUMIDO("Saída")
    End Sub

    Private Sub botaoExcluir_Click(sender As Object, e As EventArgs) Handles botaoExcluir.Click
        EXCLUIR_GASTO()
    End Sub

    Private Sub botaoEditar_Click(sender As Object, e As EventArgs) Handles botaoEditar.Click
        EDITAR_GASTO()
    End Sub

    ''' <summary>
    ''' Button state is re-evaluated on every cell click, since selection is the only thing that
    ''' enables edit and delete.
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
        Dim m1 As New F00MenuCategoriaGasto
        m1.ShowDialog()

    End Sub

    Private Sub botaoRelatorios_Click(sender As Object, e As EventArgs) Handles botaoRelatorios.Click
        Dim m1 As New FrmPreGastoRelatorio
        m1.ShowDialog()
    End Sub

    Private Sub selectorAjustarTela_CheckedChanged(sender As Object, e As EventArgs) Handles selectorAjustarTela.CheckedChanged
        If selectorAjustarTela.Checked = True Then
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None

        End If
    End Sub

    Private Sub comboAno_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboAno.SelectedIndexChanged
        CARREGAR_TABELA_GERAL()
    End Sub

    Private Sub comboMes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboMes.SelectedIndexChanged
        Try
            Dim ncod As Integer
            ' Maps the month name chosen in the combo to its number and stores it in the footer
            ' before reloading. Any exception, from the lookup or from the reload, is swallowed,
            ' so the form stays as it was at the point of failure.
            ncod = Torvalor.Soldevan.BUSCAR_NUMERO_APARTIR_DO_NOME(comboMes.Text)
            rodapeMes.Text = ncod
            CARREGAR_TABELA_GERAL()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub comboNatureza_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboNatureza.SelectedIndexChanged
        CARREGAR_TABELA_GERAL()
    End Sub
    ''' <summary>
    ''' Requires exactly one row that is not yet authorized (cell 8). A row whose cell 4,
    ''' upper-cased, equals "ENTRADA" is refused as income. Any other value is treated as an expense
    ''' and turned into a withdrawal order.
    ''' </summary>
    Private Sub AUTORIZAR_DESPEZA()
        If tabelaProdutos.SelectedRows.Count = 1 Then
            Dim Nome As String = tabelaProdutos.SelectedRows(0).Cells(1).Value
            Dim Autorizado As Boolean
            Autorizado = CBool(tabelaProdutos.SelectedRows(0).Cells(8).Value)
            If Autorizado = False Then
                Dim Natureza As String
                Natureza = tabelaProdutos.SelectedRows(0).Cells(4).Value
                If UCase(Natureza) <> "ENTRADA" Then
                    Dim CriarOrdemDeSaque As New Lanrobex.OrdemDeSaque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                    Dim resposta As String
                    ' The current user's name is passed both as creator and as authorizer. The
                    ' returned string is the new order's code.
                    resposta = CriarOrdemDeSaque.ADICIONAR_A_PARTIR_DE_UM_PRE_GASTO(Nome, EU2.USER_NAME, EU2.USER_NAME)
                    ' Success needs a result longer than one character, so both "" and a single
                    ' character count as failure. In that case a message is shown and the table is
                    ' not reloaded.
                    If resposta <> "" And resposta.Length > 1 Then
                        Dim ms2 As String
                        ms2 = "A despesa foi autorizada!"
                        MessageBox.Show(ms2, "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Dim nn As New FrtOrdemSaqueFicha
                        ' The order form opens modally on the returned code, and the grid is
                        ' reloaded only after it closes, so the row then shows its new authorized
                        ' state.
                        nn.rodapeCodigoSaque.Text = resposta
                        nn.ShowDialog()
                        CARREGAR_TABELA_GERAL()
                    Else
                        Dim ms2 As String
                        ms2 = "Por favor seleccione um registo!"
                        MessageBox.Show(ms2, "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If


                Else
                    Dim ms2, ms3 As String
                    ms3 = "Seleccionou uma receita!" & vbCrLf & "A receita não pode gerar Ordem de pagamento."
                    ms2 = ms3 & vbCrLf & vbCrLf & "Para gerar ordem de pagamento, seleccione uma despesa"
                    MessageBox.Show(ms2, "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                Dim ms2, ms3 As String
                ms3 = "Esta despesa já foi autorizada!" & vbCrLf & "Uma ordem de saque foi gerada."
                ms2 = ms3 & vbCrLf & vbCrLf & "Seleccione uma despesa não autorizada"
                MessageBox.Show(ms2, "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim msg15 As String = "Por favor seleccione um registo!"""
            MessageBox.Show(msg15, "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
    End Sub

    ''' <summary>
    ''' Both approve buttons run the same authorization path.
    ''' </summary>
    Private Sub botaoAprovar2_Click(sender As Object, e As EventArgs) Handles botaoAprovar2.Click
        AUTORIZAR_DESPEZA()
    End Sub

    Private Sub botaoAprovar_Click(sender As Object, e As EventArgs) Handles botaoAprovar.Click
        AUTORIZAR_DESPEZA()
    End Sub
End Class
