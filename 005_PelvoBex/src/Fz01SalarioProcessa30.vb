''' <summary>
''' Lists salary processing runs in a grid and lets the user start a new run, edit one, view its pay
''' sheet or monthly attendance, or cancel it. CARREGAR_TABELA rebuilds the grid from the
''' ProcessamentoSalarial30 listing and runs again after each dialog or deletion that can change the
''' runs. Each action that works on one run needs exactly one selected row and reads the run's
''' processing code from cell 1 of that row. A new run is refused when one already exists in the
''' current month, unless multi-processing is enabled in the settings. Editing is allowed only while
''' the test flag is set.
''' </summary>
Public Class Fz01SalarioProcessa30

    Dim vv As New Lanrobex.Funcionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Private Sub CARREGAR_TABELA()
        Dim B1_Colectar_INSS As Boolean
        ' The INSS setting is read on each load and passed unchanged to LISTAR, so what the
        ' listing returns can differ with that setting.
        B1_Colectar_INSS = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.B1_Colectar_INSS
        Dim linha As Integer = 0
        ' Rows are cleared first because this method is called again after dialogs and deletions;
        ' without the clear, each reload would add the runs a second time.
        Tabela_Funcionario.Rows.Clear()
        Dim result As New List(Of Lanrobex.ProcessamentoSalarial30)
        Dim ProcessamentoSalarial30_X As New Lanrobex.ProcessamentoSalarial30(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        result = ProcessamentoSalarial30_X.LISTAR(B1_Colectar_INSS)
        Dim codigoProcesso, DESCRICAO_FUNCIONARIO, SalarioBase, INSS, IRT, HistoricoOperacao, CODIGO, SalarioLiquido, SalarioTotal As String
        For Each teste1 In result

            linha = linha + 1
            ' CODIGO is only the row's position in this listing, counted from 1, with 2 as the
            ' length argument. It is rebuilt on every load and is not a stored key; the processing
            ' code in the next cell identifies the run.
            CODIGO = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(linha, 2)
            codigoProcesso = teste1.CodigoProcesso
            DESCRICAO_FUNCIONARIO = teste1.Descricao
            HistoricoOperacao = teste1.Historico
            ' Each amount becomes a display string for currency "AOA", so the grid holds formatted
            ' text and not numbers.
            SalarioBase = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(teste1.SalarioBase, False, "AOA", 4)
            INSS = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(teste1.INSS, False, "AOA", 4)
            IRT = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(teste1.IRT, False, "AOA", 4)
            SalarioLiquido = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(teste1.SalarioLiquido, False, "AOA", 4)
            SalarioTotal = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(teste1.SalarioTotal, False, "AOA", 4)
            ' Column order is code, processing code, description, base, IRT, INSS, net, total,
            ' history. IRT comes before INSS here, and cell 1 must stay the processing code
            ' because every per-row action reads it.
            Me.Tabela_Funcionario.Rows.Add(CODIGO, codigoProcesso, DESCRICAO_FUNCIONARIO, SalarioBase, IRT, INSS, SalarioLiquido, SalarioTotal, HistoricoOperacao)
        Next
        PINTAR_TABELA()

        ' No row is left selected after a load, so per-row actions show their "select a record"
        ' prompt until the user picks a row.
        Tabela_Funcionario.ClearSelection()
    End Sub

    Private Sub PINTAR_TABELA()

    End Sub
    Private Sub alterar()
        Dim linha, coluna As Integer
        linha = Tabela_Funcionario.SelectedCells(0).RowIndex
        coluna = 6
        Dim coluna_que_pode_editar As Integer = 5

        If Tabela_Funcionario.SelectedCells(0).ColumnIndex = coluna Then
            'alterar aqui
            EDITAR_PROCESSAMENTO()
        End If

    End Sub

    Private Sub RUBRICAR()
        Dim PermitirMultiProcessamento As Boolean
        PermitirMultiProcessamento = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.MultiProcessamentoSalarial
        Dim PROCESSADO_NESTE_MES As Boolean
        Dim SEM_DADOS, SEm_Dados2, SEmdados3, Totalsemdados As String

        Dim frm As New Lanrobex.ProcessamentoSalarial30(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The check uses the machine clock at the moment of the click, so "this month" is the
        ' current calendar year and month.
        PROCESSADO_NESTE_MES = frm.JA_EXISTE_UM_PROCESSAMENTO_NESTE_MES(Now.Year, Now.Month)

        ' The form opens when no run exists this month or multi-processing is on. For example, if
        ' a run already exists and the setting is off, only the error message is shown.
        If PROCESSADO_NESTE_MES = False Or PermitirMultiProcessamento = True Then

            Dim FrmSalarioProcessa30 As New FrmSalarioProcessa30
            ' "Novo" in the footer opens the dialog for a new run, where EDITAR_PROCESSAMENTO
            ' passes an existing code instead. The two button visibilities are also the reverse of
            ' the edit case.
            FrmSalarioProcessa30.rodapeCodigoProcessamento.Text = "Novo"
            FrmSalarioProcessa30.botaoSairSemGravar.Visible = False
            FrmSalarioProcessa30.botaoCancelar.Visible = True

            FrmSalarioProcessa30.ShowDialog()

            ' The grid is reloaded however the dialog was closed, so a run saved there appears
            ' straight away.
            CARREGAR_TABELA()
        Else
            'Proibe
            SEM_DADOS = "Lamentamos, mas notamos que Já processou salários neste Mês!"
            SEm_Dados2 = "Portanto, só poderá processar outro salário no Próximo Mês"
            SEmdados3 = "Se pretende fazê-lo mesmo assim, altere as definições no painel de controlo."
            ' A blank line separates the refusal from the hint about the control panel setting.
            Totalsemdados = SEM_DADOS & vbNewLine & SEm_Dados2 & vbNewLine & vbNewLine & SEmdados3
            MessageBox.Show(Totalsemdados, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub REcarregarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles REcarregarToolStripMenuItem.Click
        CARREGAR_TABELA()
    End Sub

    Private Sub Fz01SalarioProcessa30_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' This footer is shown only while the test flag is set.
        rodapeCima.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        Dim calculohoras As Boolean
        calculohoras = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.Controlar_Horas
        ' The hour-control setting is shown as the text "True" or "False".
        rodapeControlaHoras.Text = calculohoras.ToString

        CARREGAR_TABELA()
    End Sub


    Private Sub VER_FOLHA_DE_SALARIO()
        ' Exactly one whole selected row is needed. With none or several rows selected, only the
        ' prompt is shown.
        If Tabela_Funcionario.SelectedRows.Count = 1 Then
            ' Despite its name, codigoMedico holds the processing code from cell 1.
            Dim codigoMedico As String = Tabela_Funcionario.SelectedRows(0).Cells(1).Value
            Dim frm As New FrmNossaFolhaSalarial
            ' The sheet model is preset from the stored setting before the dialog opens.
            frm.comboModelo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.ModeloDaFolha
            frm.rodapeCodigoProcessamento.Text = codigoMedico
            frm.ShowDialog()
        Else
            MessageBox.Show("Por favor, seleccione um registo!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub
    ''' <summary>
    ''' This handler is wired to botaoVerFolha, not to a button named after the handler.
    ''' </summary>
    Private Sub botaoVerResumo2_Click(sender As Object, e As EventArgs) Handles botaoVerFolha.Click
        VER_FOLHA_DE_SALARIO()
    End Sub

    Private Sub botaoRubricar2_Click(sender As Object, e As EventArgs) Handles botaoRubricar2.Click
        RUBRICAR()
    End Sub

    ''' <summary>
    ''' This menu item runs the same new-run flow, with the same monthly check, as botaoRubricar2.
    ''' </summary>
    Private Sub AdicionarTodosFuncionáriosNoLivroToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdicionarTodosFuncionáriosNoLivroToolStripMenuItem.Click
        RUBRICAR()
    End Sub

    Private Sub EDITAR_PROCESSAMENTO()
        If Tabela_Funcionario.SelectedRows.Count = 1 Then
            ' Processed runs can be opened for editing only when the test flag is true; otherwise
            ' the user gets an explanation and nothing opens.
            If NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True Then
                Dim codigoFolha As String = Tabela_Funcionario.SelectedRows(0).Cells(1).Value
                Dim FrmSalarioProcessa30 As New FrmSalarioProcessa30

                FrmSalarioProcessa30.rodapeCodigoProcessamento.Text = codigoFolha
                FrmSalarioProcessa30.botaoSairSemGravar.Visible = True
                FrmSalarioProcessa30.botaoCancelar.Visible = False


                ' After the dialog closes, the grid is reloaded so that any edited amounts show.
                FrmSalarioProcessa30.ShowDialog()
                CARREGAR_TABELA()
            Else
                Dim linha1, linha2, linha3, Totalsemdados As String
                'linha1 para dizer que não pode editar folhas de salários já processadas.
                linha1 = "Não é permitido editar folha de salário já processada!"
                'linha2 para dizer que onde pode editar.
                linha2 = "Salvo se activar o mode de manutenção, com licença do"
                'linha3 para dizer que so o programador pode activar esta licença.
                linha3 = "programador!"
                Totalsemdados = linha1 + vbNewLine + vbNewLine + linha2 + vbNewLine + linha3
                MessageBox.Show(Totalsemdados, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)


            End If

        Else
            MessageBox.Show("Por favor, seleccione um registo para editar!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub
    Private Sub botaoEditar_Click(sender As Object, e As EventArgs) Handles botaoEditar.Click
        EDITAR_PROCESSAMENTO()
    End Sub


    Private Sub Tabela_Funcionario_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Tabela_Funcionario.CellDoubleClick
        VER_FOLHA_DE_SALARIO()
    End Sub
    Private Sub CANCELAR_PROCESSO()
        Dim msg1, msg2, msg3 As String
        If Tabela_Funcionario.SelectedRows.Count = 1 Then
            msg1 = "Cancelar do processamento salarial não tem retrocesso!" + vbNewLine
            msg1 = msg1 + "E notamos que está prestes a anular um registo."
            msg2 = "Tem certeza de que deseja anular?"
            msg3 = msg1 + vbNewLine + vbNewLine + msg2

            ' Any answer other than Yes leaves the run untouched and shows no further message.
            If MessageBox.Show(msg3, "Confirmação de anulação!", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
                'vou peachar o codigo de processamento agora
                Dim codigo As String = Tabela_Funcionario.SelectedRows(0).Cells(1).Value
                Dim ProcessamentoSalarial30_X As New Lanrobex.ProcessamentoSalarial30(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                ' The run is deleted first, and the linked pre-expense is looked up only if that
                ' deletion reports success.
                Dim WWW As Boolean = ProcessamentoSalarial30_X.EXCLUIRDEFINITIVAMENTE(codigo)
                'eliminar definitivamente o processamento
                If WWW = True Then
                    'agora Vou eliminar o pre-gasto tambem, ainda que nao seja eliminacao propriamente dita, mas sim, apagar deixar sem valor
                    Dim PreGastos_X As New Lanrobex.PreGastos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                    ' The pre-expense is found by using the processing code as its origin code, so
                    ' this lookup must use the same code just deleted. A run that made none finds an
                    ' empty code, and nothing is deleted.
                    Dim CodPreGasto As String = PreGastos_X.BUSCAR_CODIGO_PRE_GASTO_POR_CODIGO_ACT_ORIGEM(codigo)
                    ' The cancellation counts as complete when the pre-expense deletion succeeds
                    ' or when no pre-expense code was found. Only in that branch is the grid
                    ' reloaded.
                    Dim QEPGE As Boolean = PreGastos_X.EXCLUIR_PARA_DEFINITIVAMENTE1(CodPreGasto)
                    ' Fim da remocao do pre-gasto

                    If QEPGE = True Or CodPreGasto = "" Then
                        msg1 = "O Processamento de salário foi Anulado!"
                        MessageBox.Show(msg1, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        CARREGAR_TABELA()
                    Else
                        ' At this point the run is already deleted but its pre-expense is still
                        ' there, and the grid is not reloaded.
                        msg1 = "O processamento foi cancelado!" + vbNewLine + "Mas, o pré-gastom não."
                        MessageBox.Show(msg1, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    ' This message shows when deletion of the run itself returns False; nothing
                    ' else is touched.
                    msg1 = "Não foi possível concluir esta acção!" + vbNewLine + "Tente novamente."
                    MessageBox.Show(msg1, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            End If


        Else
            msg1 = "Por favor seleccione um registo!"
            MessageBox.Show(msg1, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If

    End Sub
    Private Sub botaoExcluir_Click(sender As Object, e As EventArgs) Handles botaoExcluir.Click
        CANCELAR_PROCESSO()
    End Sub

    Private Sub botaoEditar2_Click(sender As Object, e As EventArgs) Handles botaoEditar2.Click
        EDITAR_PROCESSAMENTO()
    End Sub

    Private Sub botaoFolha2_Click(sender As Object, e As EventArgs) Handles botaoFolha2.Click
        VER_FOLHA_DE_SALARIO()

    End Sub

    Private Sub botaoExcluir2_Click(sender As Object, e As EventArgs) Handles botaoExcluir2.Click
        CANCELAR_PROCESSO()

    End Sub



    Private Sub botaoTituloVencimento_Click(sender As Object, e As EventArgs) Handles botaoTituloVencimento.Click
        If Tabela_Funcionario.SelectedRows.Count = 1 Then
            ' The selected run's processing code goes to the attendance form, the same cell 1
            ' value the other actions use.
            Dim codigoProcessamentoSalarial As String = Tabela_Funcionario.SelectedRows(0).Cells(1).Value
            Dim FrmPresencasMensais As New FrmPresencasMensais
            ' Both footer values are set before ShowDialog. ShowInTaskbar False keeps this modal
            ' form off the taskbar.
            FrmPresencasMensais.rodapeDocumento.Text = "1"
            FrmPresencasMensais.ShowInTaskbar = False
            FrmPresencasMensais.rodapeCodigoProcessamento.Text = codigoProcessamentoSalarial
            FrmPresencasMensais.ShowDialog()
        Else
            Dim msg1 As String = "Por favor seleccione um registo!"
            MessageBox.Show(msg1, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

End Class
