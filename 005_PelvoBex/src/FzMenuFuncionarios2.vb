' Shows the staff list in a grid and is the starting point for each per-employee action. The two
' loaders fill TABELA2 from the FuncionarioResumo1 data object, either with every row or filtered
' by the search text. Each then calls PINTAR_TABELA_INSERCAO to colour the rows, clears the
' selection and disables edit and delete. Cell 1 of the selected row holds the employee code that
' most dialogs, reports and data calls take, and cell 8 holds the status, whose text "Excluído"
' blocks editing and deleting. The add and edit dialogs and the delete are each followed by a full
' reload.
Imports Lanrobex
Public Class FzMenuFuncionarios2

    ''' <summary>
    ''' Data objects shared by the handlers, all built on the same connection string: dd fills the
    ''' grid, ff deletes records and resets access codes, and pppp looks up the day's page of the
    ''' attendance book.
    ''' </summary>
    Dim dd As New FuncionarioResumo1(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim ff As New Funcionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim pppp As New PaginaDoLivroDePontos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    ''' <summary>
    ''' Colours every row from its own cells. Status "Excluído" in cell 8 makes cells 0 to 8 red;
    ''' otherwise "SIM" in the vacation cell 9 makes them green; otherwise black. Cell 9 itself is
    ''' not recoloured. This must run after the rows are added, because it reads the grid back
    ''' rather than the source list.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()
        Dim ff2 As New DataGridViewCellStyle
        For i As Integer = 0 To TABELA2.Rows.Count - 1
            Dim corFonte As Color = Color.Black
            If TABELA2.Rows(i).Cells(8).Value = "Excluído" Then
                corFonte = Color.Red
            Else
                If UCase(TABELA2.Rows(i).Cells(9).Value) = "SIM" Then
                    corFonte = Color.Green
                Else
                    corFonte = Color.Black
                End If
            End If
            TABELA2.Rows(i).Cells(0).Style.ForeColor = corFonte
            TABELA2.Rows(i).Cells(1).Style.ForeColor = corFonte
            TABELA2.Rows(i).Cells(2).Style.ForeColor = corFonte
            TABELA2.Rows(i).Cells(3).Style.ForeColor = corFonte
            TABELA2.Rows(i).Cells(4).Style.ForeColor = corFonte
            TABELA2.Rows(i).Cells(5).Style.ForeColor = corFonte
            TABELA2.Rows(i).Cells(6).Style.ForeColor = corFonte
            TABELA2.Rows(i).Cells(7).Style.ForeColor = corFonte
            TABELA2.Rows(i).Cells(8).Style.ForeColor = corFonte

            Dim cVERIF As String
            cVERIF = UCase(UCase(TABELA2.Rows(i).Cells(8).Value))

            ' Independently of the row colour, the name cell turns red whenever the upper-cased
            ' status is neither REGULAR nor NORMAL. Example: a vacationing row with status
            ' "Regular" stays all green, but the same row with any other status gets a red name on
            ' a green row.
            If cVERIF <> "REGULAR" And cVERIF <> "NORMAL" Then
                TABELA2.Rows(i).Cells(2).Style.ForeColor = Color.Red
            End If
        Next
    End Sub
    ''' <summary>
    ''' Called only from TABELA2_CellClick. The loaders disable both buttons again after each
    ''' refresh, so the buttons stay off until a row is clicked.
    ''' </summary>
    Private Sub SELECCIONAR_LINHA(ByVal Linha As Integer)

        ' Edit and delete are enabled only for rows whose status text is not "Excluído". The row is
        ' the clicked one: Mono raises CellClick before it selects the row.
        If Not TABELA2.Rows(Linha).Cells(8).Value = "Excluído" Then
            botaoEditar.Enabled = True
            botaoExcluir.Enabled = True
        Else
            botaoEditar.Enabled = False
            botaoExcluir.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the grid with every employee and recounts those on vacation for the caption. The
    ''' argument order passed to Rows.Add fixes the column indexes the rest of the form relies on: 1
    ''' code, 2 name, 7 icon, 8 status, 9 vacation flag.
    ''' </summary>
    Private Sub CARREGAR_TABELA_COM_TODOS_FUNCIONARIOS()
        TABELA2.Rows.Clear()

        Dim lista As New List(Of FuncionarioResumo1)

        lista = dd.ListarFuncionarios_Resumidos()

        ' numerador is a running display number, one per added row and independent of the employee
        ' code.
        Dim numerador, numFerias As Integer : numerador = 0 : numFerias = 0
        For Each f As FuncionarioResumo1 In lista
            numerador += 1
            Dim codigo, nome, genero, Bilhete, funcao, categoria, estado, estado2, ferias As String

            codigo = f.ID
            nome = f.NOME_COMPLETO
            genero = f.GÊNERO
            Bilhete = f.Bi
            funcao = f.FUNÇÃO
            categoria = f.CATEGORIA
            estado = f.Estado
            estado2 = f.Estado
            ferias = "NÃO"

            ' Icon index is 0 by default and 2 for vacation, then 1 for an excluded record, which
            ' wins over vacation. An excluded employee on vacation still counts in numFerias and
            ' shows "SIM", yet gets icon 1 and a red row.
            Dim tipoImg As Integer = 0
            'é ferias?
            If f.Esta_de_Feria = True Then
                ferias = "SIM"
                numFerias += 1
                tipoImg = 2
            End If

            If estado = "Excluído" Then
                tipoImg = 1
            End If


            TABELA2.Rows.Add(numerador, codigo, nome, genero, Bilhete, categoria, funcao, ImageList1.Images(tipoImg), estado, ferias)

        Next
        ' Colouring needs the finished rows. ClearSelection and disabling the buttons then keep
        ' the default first-row selection from leaving edit or delete enabled.
        PINTAR_TABELA_INSERCAO()


        TABELA2.ClearSelection()
        botaoEditar.Enabled = False : botaoExcluir.Enabled = False

        ' Example: 3 employees on vacation give "(3) Funcionários estão de férias"; counts of 1
        ' and 0 use fixed sentences.
        If numFerias > 1 Then
            legendaTotalDeFeria.Text = "(" & numFerias & ") Funcionários estão de férias"
        ElseIf numFerias = 1 Then
            legendaTotalDeFeria.Text = "Um Funcionários está de férias"
        Else
            legendaTotalDeFeria.Text = "Ninguém está de férias"
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the full loader, but the rows come from LISTAR_FUNCIONARIOS_POR_NOME with the
    ''' search box text. The numbering, vacation count and caption then describe only the filtered
    ''' rows.
    ''' </summary>
    Private Sub CARREGAR_TABELA_POR_NOME()
        TABELA2.Rows.Clear()

        Dim lista As New List(Of FuncionarioResumo1)

        lista = dd.LISTAR_FUNCIONARIOS_POR_NOME(textoPesquisa.Text, False)
        Dim numerador, numFerias As Integer : numerador = 0 : numFerias = 0
        For Each f As FuncionarioResumo1 In lista
            numerador += 1
            Dim codigo, nome, genero, Bilhete, funcao, categoria, estado, ferias As String

            codigo = f.ID
            nome = f.NOME_COMPLETO
            genero = f.GÊNERO
            funcao = f.FUNÇÃO
            categoria = f.CATEGORIA
            Bilhete = f.Bi
            estado = f.Estado

            Dim tipoImg As Integer = 0
            'é ferias?
            ferias = "NÃO"
            If f.Esta_de_Feria = True Then
                ferias = "SIM"
                numFerias += 1
                tipoImg = 2
            End If

            If estado = "Excluído" Then
                tipoImg = 1
            End If


            TABELA2.Rows.Add(numerador, codigo, nome, genero, Bilhete, categoria, funcao, ImageList1.Images(tipoImg), estado, ferias)

        Next

        PINTAR_TABELA_INSERCAO()

        TABELA2.ClearSelection()
        botaoEditar.Enabled = False : botaoExcluir.Enabled = False

        If numFerias > 1 Then
            legendaTotalDeFeria.Text = "(" & numFerias & ") Funcionários estão de férias"
        ElseIf numFerias = 1 Then
            legendaTotalDeFeria.Text = "Um Funcionários está de férias"
        Else
            legendaTotalDeFeria.Text = "Ninguém está de férias"
        End If
    End Sub

    ''' <summary>
    ''' Column auto-sizing follows the saved screen preference. The check box is set from the same
    ''' value so that later toggles in selectorAjustamento_CheckedChanged start from a matching
    ''' state.
    ''' </summary>
    Private Sub FzMenuFuncionarios2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        selectorAjustamento.Checked = NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda
        If NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda = True Then
            TABELA2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        End If

        CARREGAR_TABELA_COM_TODOS_FUNCIONARIOS()
    End Sub

    ''' <summary>
    ''' Opens the employee form in creation mode, marked by "Novo" in its code footer, and reloads
    ''' the full list after the dialog closes, whatever the user did in it.
    ''' </summary>
    Private Sub botaoAdicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoAdicionar.Click
        Dim f As New Frm02Funcionario
        f.rodapeCodigoFuncionario.Text = "Novo"
        f.ShowDialog()
        CARREGAR_TABELA_COM_TODOS_FUNCIONARIOS()
    End Sub

    ''' <summary>
    ''' Shared by the edit button and double-click. Requires exactly one selected row whose status
    ''' is not "Excluído". The form receives the code from cell 1, and afterwards the grid is
    ''' refilled with all employees rather than the name search results.
    ''' </summary>
    Private Sub EDITAR_FUNCIONARIO()
        If TABELA2.SelectedRows.Count = 1 Then
            If Not TABELA2.SelectedRows(0).Cells(8).Value = "Excluído" Then
                Dim codigo As String
                codigo = TABELA2.SelectedRows(0).Cells(1).Value.ToString
                Dim f As New Frm02Funcionario
                f.rodapeCodigoFuncionario.Text = codigo
                f.ShowDialog()
                CARREGAR_TABELA_COM_TODOS_FUNCIONARIOS()
            Else
                MessageBox.Show("Este registo foi excluído, não pode ser editado." & vbNewLine & "Para editar, primeiro restaure o mesmo!")
            End If
        Else
            MessageBox.Show("Por favor, Seleccione um funcionário!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub


    Private Sub botaoExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoExcluir.Click


        ' Code "0" marks the default employee and is refused before any status check.
        Dim cod As String = CStr(TABELA2.SelectedRows(0).Cells(1).Value)

        If cod = "0" Then
            MessageBox.Show("Este é um funcionário PADRÃO" & vbNewLine & "Não pode ser excluído", "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If Not TABELA2.SelectedRows(0).Cells(8).Value = "Excluído" Then
                ' After confirmation the code goes to ff.EXCLUIR. The grid reloads whether or not
                ' the call succeeded, so the table then shows what the data source holds.
                If MessageBox.Show("Tem certeza de que deseja excluir este Funcionário?", "JALNEVAN/Notificação", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then

                    Dim resultado As Boolean
                    resultado = ff.EXCLUIR(cod)

                    Dim msg As String
                    If resultado = True Then
                        msg = "REGISTO EXCLUÍDO COM SUCESSO!"
                        MessageBox.Show(msg, "JALNEVAN/Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        msg = "Não foi possível excluir o registo!" & vbNewLine & "Seleccione o registo e tente novamente."
                        MessageBox.Show(msg, "JALNEVAN/Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If

                    CARREGAR_TABELA_COM_TODOS_FUNCIONARIOS()

                End If
            Else
                MessageBox.Show("Este registo foi excluído, não pode ser Excluído novamente." & vbNewLine & "Para editar, primeiro restaure o mesmo!")
            End If
        End If


    End Sub

    Private Sub botaoEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoEditar.Click
        EDITAR_FUNCIONARIO()
    End Sub


    ''' <summary>
    ''' Double-click goes straight to the edit flow, which checks the selection count and status
    ''' itself.
    ''' </summary>
    Private Sub TABELA2_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TABELA2.CellDoubleClick
        EDITAR_FUNCIONARIO()
    End Sub


    ''' <summary>
    ''' Together with SELECCIONAR_LINHA, this is the only path that re-enables the edit and delete
    ''' buttons.
    ''' </summary>
    Private Sub TABELA2_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TABELA2.CellClick
        SELECCIONAR_LINHA(e.RowIndex)
    End Sub

    ''' <summary>
    ''' Checked sizes columns to the cells currently displayed; unchecked stops automatic sizing and
    ''' leaves the widths as they are.
    ''' </summary>
    Private Sub selectorAjustamento_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectorAjustamento.CheckedChanged
        If selectorAjustamento.Checked = True Then
            TABELA2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else
            TABELA2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        End If
    End Sub

    Private Sub TABELA2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TABELA2.CellContentClick
    End Sub

    ''' <summary>
    ''' Opens the salary calculation demo for the selected employee, with the current month and year
    ''' as text in the dialog's footers.
    ''' </summary>
    Private Sub DemonstraçãoSoCálculoSalarialToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DemonstraçãoSoCálculoSalarialToolStripMenuItem.Click
        If TABELA2.SelectedRows.Count = 1 Then

            Dim f As New F_Teste_dos_calculos
            f.rodapeCodigoFuncionario.Text = CStr(TABELA2.SelectedRows(0).Cells(1).Value)
            f.rodapeAno.Text = CStr(Now.Year)
            f.rodapeMes.Text = CStr(Now.Month)
            f.ShowDialog()
        Else
            MessageBox.Show("Por favor seleccione um funcionário!", "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Menu twin of botaoAdicionar_Click, with the same creation flow and reload.
    ''' </summary>
    Private Sub AddNovoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNovoToolStripMenuItem.Click
        Dim f As New Frm02Funcionario
        f.rodapeCodigoFuncionario.Text = "Novo"
        f.ShowDialog()
        CARREGAR_TABELA_COM_TODOS_FUNCIONARIOS()
    End Sub

    Private Sub itemRecarregarTabela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemRecarregarTabela.Click
        CARREGAR_TABELA_COM_TODOS_FUNCIONARIOS()
    End Sub

    ''' <summary>
    ''' Every edit of the search text runs a new query and rebuilds the grid, which also resets the
    ''' selection and the buttons.
    ''' </summary>
    Private Sub textoPesquisa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoPesquisa.TextChanged
        CARREGAR_TABELA_POR_NOME()
    End Sub

    Private Sub botaoDeclaracaoDeServico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoDeclaracaoDeServico.Click
        If TABELA2.SelectedRows.Count = 1 Then
            Dim codigoFuncionario As String = TABELA2.SelectedRows(0).Cells(1).Value.ToString

            Dim ff As New Funcionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

            Dim NoDeclaracao2 As String
            ' Asks for the purpose of the declaration, prefilled with "DIVERSOS". CRIAR_RELATORIO
            ' here takes that text first and the employee code second.
            NoDeclaracao2 = InputBox("Captura de valor", "É PARA EFEITO DE DE:", "DIVERSOS")

            DeclaracaoDeServico2.CRIAR_RELATORIO(NoDeclaracao2, codigoFuncionario, 0, NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.A10_TipoCalculoSalarial)
        Else
            MessageBox.Show("Por favor, Seleccione um funcionário!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub GuiaDeMarchaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuiaDeMarchaToolStripMenuItem.Click
        If TABELA2.SelectedRows.Count = 1 Then
            Dim codigoFuncionario As String = TABELA2.SelectedRows(0).Cells(1).Value.ToString

            Dim ff As New Funcionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

            Dim NoDeclaracao2 As String

            ' Asks for the destination town, prefilled with "Luanda". Unlike the service
            ' declaration, this CRIAR_RELATORIO takes the employee code first and the text second.
            NoDeclaracao2 = InputBox("LOCALIDADE ONDE VAI:", "Captura de valor", "Luanda" & "")

            GuiaDeMarchaTFC.CRIAR_RELATORIO(codigoFuncionario, NoDeclaracao2, 0, NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.A10_TipoCalculoSalarial)
        Else
            MessageBox.Show("Por favor, Seleccione um funcionário!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub RessetarSemhaDoLivroToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RessetarSemhaDoLivroToolStripMenuItem.Click
        If TABELA2.SelectedRows.Count <> 1 Then
            MessageBox.Show("Por favor seleccione um funcionário!", "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim cod As String = TABELA2.SelectedRows(0).Cells(1).Value.ToString
        ' The employee code is passed as both arguments, so the restored access code equals the
        ' employee code: employee 15 is told its code is now "15". The grid is not reloaded.
        Dim criar As Boolean = ff.EDITAR_SO_O_CODIGO_DE_ASSINATURA(cod, cod)

        If criar = True Then
            Dim mensagen As String
            mensagen = "O côdigo de acesso foi restaurado!" & vbNewLine & "Côdigo de acesso: " & cod
            MessageBox.Show(mensagen, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else

            Dim mensagen As String
            mensagen = "Não foi possível concluir a operação!"
            MessageBox.Show(mensagen, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other handlers, this one picks the employee by the name in cell 2, not by the
    ''' code. FrmPresencasMensais opens in mode "3".
    ''' </summary>
    Private Sub VerResumoMensalDeFaltasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerResumoMensalDeFaltasToolStripMenuItem.Click
        If TABELA2.SelectedRows.Count = 1 Then


            Dim nome As String = TABELA2.SelectedRows(0).Cells(2).Value


            Dim f As New FrmPresencasMensais
            f.rodapeDocumento.Text = "3"
            f.ComboFuncionario.Text = "Todos"

            f.ComboFuncionario.Text = nome
            f.ShowDialog()

        Else
            MessageBox.Show("Por favor seleccione um funcionário!", "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Opens the absence justification for the selected employee in the current month and year,
    ''' with the period field holding a placeholder of dashes.
    ''' </summary>
    Private Sub JustificarFaltasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JustificarFaltasToolStripMenuItem.Click
        If TABELA2.SelectedRows.Count <> 1 Then
            MessageBox.Show("Por favor seleccione um funcionário!", "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim codigoFuncionario As String = TABELA2.SelectedRows(0).Cells(1).Value.ToString
        Dim f As New LivroDePontosJalnevanEP.F02JustificacaoDeFaltas2
        f.rodapeCodigoFuncionario.Text = codigoFuncionario
        f.rodapeMes.Text = CStr(Now.Month)
        f.rodapeAno.Text = CStr(Now.Year)
        f.textoPeriodo.Text = "-----"
        f.ShowDialog()

    End Sub

    ''' <summary>
    ''' Opens today's attendance-book page for the selected employee. The page code given to the
    ''' form comes from BUSCAR_CODIGO_DE_UMA_PAGINA_DO_LIVRO_DESTA_DATA for today's date, and the
    ''' form's date picker is set to the same day.
    ''' </summary>
    Private Sub CONTROLO_DE_CARGA_HORARIA_DIARIA()
        If TABELA2.SelectedRows.Count = 1 Then

            Dim CODIGO_FUNCIONARIO, CODIGO_DA_PAGINA As String

            Dim DATA As Date = Now.Date

            CODIGO_FUNCIONARIO = TABELA2.SelectedRows(0).Cells(1).Value.ToString

            'Se existir uma pagina de livro desta data 
            CODIGO_DA_PAGINA = pppp.EISTE_UMA_PAGINA_PARA_HOJE(Now.Date)

            If TABELA2.SelectedRows.Count = 1 Then
                Dim f As New LivroDePontosJalnevanEP.FrtLivroDia
                f.rodapeCodigoFuncionario.Text = CODIGO_FUNCIONARIO
                f.rodapeCodigoPagina.Text = pppp.BUSCAR_CODIGO_DE_UMA_PAGINA_DO_LIVRO_DESTA_DATA(Now.Date)
                f.textoData.Value = DATA
                f.ShowDialog()
            Else
                Dim msg As String
                msg = "O Livro Ainda não foi rubricado!"
                MessageBox.Show(msg, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Else 'Sé não estiver seleccionado
            Dim msg As String
            msg = "Por favor seleccione um registo!"
            MessageBox.Show(msg, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Opens FrmPresencasMensais in mode "2", keyed by the employee code in
    ''' rodapeCodigoFuncionarioActual, and keeps it out of the taskbar.
    ''' </summary>
    Private Sub VerTítuloDeVencimentoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerTítuloDeVencimentoToolStripMenuItem.Click
        If TABELA2.SelectedRows.Count = 1 Then
            Dim CODIGO_DO_FUNCIONARIO As String = TABELA2.SelectedRows(0).Cells(1).Value


            Dim f As New FrmPresencasMensais
            f.rodapeDocumento.Text = "2"
            f.rodapeCodigoFuncionarioActual.Text = CODIGO_DO_FUNCIONARIO
            f.ShowInTaskbar = False
            f.ShowDialog()
        Else
            Dim msg As String
            msg = "Por favor seleccione um registo!"
            MessageBox.Show(msg, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Menu entry for the daily hours control of the selected employee.
    ''' </summary>
    Private Sub VerControloDeHorasPorDiaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerControloDeHorasPorDiaToolStripMenuItem.Click
        CONTROLO_DE_CARGA_HORARIA_DIARIA()
    End Sub
End Class
