''' <summary>
''' Windows form for maintaining expense categories: a grid lists the categories of the class chosen
''' in comboClassePesquisa, and painelFormulario replaces Panel1 while one category is added or
''' edited. Grid rows come from ff, while gg fetches, adds and updates single records.
''' rodapeCodigoCategoria holds either "Novo" or the code being edited, and GRAVAR_DADOS uses it to
''' choose between insert and update. VALIDAR shows legendaDuplicacao on each designation change,
''' and botaoGravar_Click reads that label to refuse saving. A successful save leaves the name and
''' code in Moduloteste and reloads the grid.
''' </summary>
Public Class F00MenuClasseGasto
    Dim ff As New Lanrobex.ClasseGasto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim gg As New Lanrobex.ClasseGasto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Set by GRAVAR_DADOS and read by GRAVAR right after the call, to decide whether to close the
    ''' form panel.
    ''' </summary>
    Private gravouComSucesso As Boolean = False

    ''' <summary>
    ''' Rebuilds the grid from scratch. Column order is fixed by the Rows.Add call below: 0 row
    ''' number, 1 code, 2 designation, 3 nature, 4 default flag. The Cells(1), Cells(2) and Cells(4)
    ''' reads elsewhere depend on that order.
    ''' </summary>
    Sub Carregar_Tabela()
        tabela2.Rows.Clear()
        Dim listaDeHojeEmDiante As New List(Of Lanrobex.ClasseGasto)
        ' The list is filtered by the text of comboClassePesquisa, so changing that combo changes
        ' which rows appear.
        listaDeHojeEmDiante = ff.LISTAR_CATEGORIAS_RESUMIDAMENTE(comboClassePesquisa.Text)
        Dim contador As Integer = 0
        For Each registo As Lanrobex.ClasseGasto In listaDeHojeEmDiante
            ' Row numbers are 1-based and only for display; three records show as 1, 2 and 3
            ' whatever their codes.
            contador += 1
            Dim codigo, designacao, natureza As String
            Dim eh_Padrao As Boolean
            codigo = registo.Codigo
            designacao = registo.Designacao
            natureza = registo.Natureza
            eh_Padrao = registo.Eh_Padrao
            tabela2.Rows.Add(contador, codigo, designacao, natureza, eh_Padrao)
        Next
        ' Nothing is left selected after a reload, so edit, delete and view actions demand an
        ' explicit click, since they all require exactly one selected row.
        tabela2.ClearSelection()
    End Sub

    Private Sub GRAVAR_DADOS()
        'criar ou editar
        gravouComSucesso = False
        ' Every save sends this same creator value and the fixed comment text below, whatever the
        ' user enters.
        Dim criador As String = "11"
        Dim designacao As String = textoDesignacao.Text
        Dim apelido As String = textoApelido.Text
        Dim comentario As String = "Sem comentários"
        Dim natureza As String = comboNatureza.Text
        ' Case-sensitive test against the marker set by ADICIONAR_RUBRICA; any other text is
        ' treated as the code of an existing record to update.
        If rodapeCodigoCategoria.Text = "Novo" Then
            Dim resultadoDoRegisto As String
            resultadoDoRegisto = gg.ADICIONAR(designacao, apelido, criador, comentario, natureza)
            ' ADICIONAR returns the new record's code as a string; an empty string counts as
            ' failure.
            If resultadoDoRegisto.Length > 0 Then
                Dim mensagem As String
                mensagem = "Registo gravado com sucesso!"
                MessageBox.Show(mensagem, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Leaves the saved name and code in shared module fields, where other code can
                ' read the category just created.
                Moduloteste.String_do_momento = designacao
                Moduloteste.Codigo_do_momento = resultadoDoRegisto
                gravouComSucesso = True
                Carregar_Tabela()
            Else
                MessageBox.Show("Falha ao tentar registar a categoria!")
            End If
        Else
            Dim codigo As String = rodapeCodigoCategoria.Text
            Dim resultadoDoRegisto As Boolean
            ' Unlike ADICIONAR, ACTUALIZAR12 reports success as a Boolean, and the code kept in
            ' Moduloteste is the one already shown in the footer.
            resultadoDoRegisto = gg.ACTUALIZAR12(codigo, criador, designacao, apelido, comentario, natureza)
            If resultadoDoRegisto Then
                Moduloteste.String_do_momento = designacao
                Moduloteste.Codigo_do_momento = codigo
                gravouComSucesso = True
                Dim mensagem As String
                mensagem = "Dados gravados com sucesso!"
                MessageBox.Show(mensagem, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Carregar_Tabela()
            Else
                Dim mensagemErro As String = "Falha: Não foi possível gravar os daodos!" & vbNewLine & "tente novamente."
                MessageBox.Show(mensagemErro, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Fills the form fields from the database for an existing code. The comparison is
    ''' case-insensitive, so "Novo", "NOVO" or "novo" leaves the fields as they are.
    ''' </summary>
    Private Sub ESCREVER_DETALHADAMENTE(ByVal Codigo50 As String)
        'aqui, vamos montar una cópia de Gasto, que poderá ser consultada pela classe GASTO ao reuquerer informações
        If UCase(Codigo50) = "NOVO" Then
        Else
            Dim novoFundoSimplificado As New Lanrobex.ClasseGasto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            novoFundoSimplificado = gg.BUSCAR_UMA_CATEGORIA(Codigo50)
            ' The code is written before the designation, so when textoDesignacao's TextChanged
            ' fires VALIDAR, the duplicate check already excludes the record being edited.
            rodapeCodigoCategoria.Text = novoFundoSimplificado.Codigo
            textoDesignacao.Text = novoFundoSimplificado.Designacao
            textoApelido.Text = novoFundoSimplificado.Apelido
            comboNatureza.Text = novoFundoSimplificado.Natureza
        End If
    End Sub

    Private Sub EDITAR_REGISTO()
        ' Needs exactly one selected row; zero or several selected rows both get the same message.
        If tabela2.SelectedRows.Count = 1 Then
            Dim codigo As String = tabela2.SelectedRows(0).Cells(1).Value
            ' Column 4 holds the default flag; default categories open no form and are never
            ' editable here.
            Dim eh_padrao As Boolean = tabela2.SelectedRows(0).Cells(4).Value
            If eh_padrao = False Then 'aqui verificaremos se esta categoria é uma das padrão do sistema. um vez que as padrões não podem ser editadas
                Panel1.Visible = False
                painelFormulario.Visible = True
                ESCREVER_DETALHADAMENTE(codigo)
            Else
                Dim mensagem As String = "Esta é uma categoria padrã. não pode ser modificada!"
                MessageBox.Show(mensagem, "Confirmação de exclusão!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim mensagem As String = "Por favor, seleccione um registo para editar!"
            MessageBox.Show(mensagem, "Confirmação de exclusão!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Deletion passes three checks in order: one selected row, no linked expense records, and not
    ''' a default category. Only then is the user asked to confirm.
    ''' </summary>
    Private Sub EXCLUIR_REGISTO()
        If tabela2.SelectedRows.Count = 1 Then
            Dim codigo As String = tabela2.SelectedRows(0).Cells(1).Value
            Dim eh_padrao As Boolean = tabela2.SelectedRows(0).Cells(4).Value
            ' Any count of 1 or more blocks deletion before the default flag is even considered,
            ' so a linked default category gets the "has records" message.
            Dim numeroDeLigacoes As Integer = ff.QUANTAS_LIGACOES_TEM_COM_GASTOS(codigo)
            If numeroDeLigacoes < 1 Then 'aqui, vamos permitir ou nçao a exclusão desta categoria. dependendo do número de ligações que ela tem com regastos ou seus subgrupos
                If eh_padrao = False Then 'aqui verificaremos se esta categoria é uma das padrão do sistema. um vez que as padrões não podem ser excluídas
                    ' Only a Yes answer deletes; No closes the dialog with nothing changed and no
                    ' reload.
                    If MessageBox.Show("Tem certeza de que deseja excluir esta categoria?", "Confirmação de exclusão!", MessageBoxButtons.YesNo) = vbYes Then
                        Dim resultado As String = ff.EXCLUIR_DEFINITIVAMENTE(codigo)
                        If resultado Then 'confirmação que foi bem apagado
                            Dim mensagem As String
                            mensagem = "EXCLUÍDO COM SUCESSO!"
                            MessageBox.Show(mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Carregar_Tabela()
                        Else 'aqui houve algum erro, então para o utilizador
                            Dim mensagamErro As String
                            mensagamErro = "Não foi possível excluir o registo!" & vbNewLine & "Relecctione o registo e tente novamente.)"
                            MessageBox.Show(mensagamErro, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        End If
                    End If
                Else
                    Dim mensagem As String = "Esta é uma categoria padrã. não pode ser modificada!"
                    MessageBox.Show(mensagem, "Confirmação de exclusão!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                Dim mensagem2 As String = "Esta rubrica não pode ser excluída!" & vbNewLine & "Porque existem registo desta rubrica."
                MessageBox.Show(mensagem2, "Confirmação de exclusão!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim mensagem As String = "Por favor, seleccione um registo para excluir!"
            MessageBox.Show(mensagem, "Confirmação de exclusão!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub F00MenuClasseGasto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The admin delete button and the footer that shows the current code appear only while
        ' SIGE_Estamos_em_teste is true.
        botaoExcluirComoAdmin.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Carregar_Tabela()
    End Sub
    ''' <summary>
    ''' Switches to the form panel in insert mode. textoApelido is not cleared here, so a nickname
    ''' left from a cancelled-out path would carry into the new record; the cancel and
    ''' successful-save paths do clear it.
    ''' </summary>
    Private Sub ADICIONAR_RUBRICA()
        painelFormulario.Visible = True
        Panel1.Visible = False
        textoDesignacao.Text = ""
        comboNatureza.Text = ""
        ' The "Novo" marker is what GRAVAR_DADOS tests to insert rather than update.
        rodapeCodigoCategoria.Text = "Novo"
    End Sub
    Private Sub botaoAdicionar2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoAdicionar2.Click
        ADICIONAR_RUBRICA()
    End Sub
    Private Sub botaoAddRubrica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoAddRubrica.Click
        ADICIONAR_RUBRICA()
    End Sub
    Private Sub notaoRecarregar2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles notaoRecarregar2.Click
        Carregar_Tabela()
    End Sub
    Private Sub botaoEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoEditar.Click
        EDITAR_REGISTO()
    End Sub

    Private Sub botaoExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoExcluir.Click
        EXCLUIR_REGISTO()
    End Sub

    Private Sub botaoEditar2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoEditar2.Click
        EDITAR_REGISTO()
    End Sub

    Private Sub botaoExcluir2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoExcluir2.Click
        EXCLUIR_REGISTO()
    End Sub
    ''' <summary>
    ''' Both fields need at least two characters: "A" is rejected, "Ab" passes. The designation is
    ''' checked first, so with both empty only the name message shows.
    ''' </summary>
    Private Sub GRAVAR()
        If textoDesignacao.Text.Length > 1 Then
            If comboNatureza.Text.Length > 1 Then
                GRAVAR_DADOS()
                ' The form closes and is cleared only after a successful save; on failure the
                ' user's input stays for another try.
                If gravouComSucesso Then
                    Panel1.Visible = True
                    painelFormulario.Visible = False
                    textoDesignacao.Text = "" : textoApelido.Text = ""
                    comboNatureza.Text = ""
                End If
            Else
                Dim mensagem As String = "Por favor, digite a natureza da rubrica!"
                MessageBox.Show(mensagem, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim mensagem As String = "Por favor, digite o nome da rubrica!"
            MessageBox.Show(mensagem, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub botaoCancelarGravacao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoCancelarGravacao.Click
        ' Clears the shared name and code so other code does not read a category from an abandoned
        ' edit.
        Moduloteste.String_do_momento = ""
        Moduloteste.Codigo_do_momento = ""
        textoDesignacao.Text = ""
        textoApelido.Text = ""
        comboNatureza.Text = ""
        Panel1.Visible = True
        painelFormulario.Visible = False
    End Sub
    Private Sub botaoGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoGravar.Click
        ' legendaDuplicacao doubles as the duplicate flag, kept current by VALIDAR on each
        ' designation change.
        If legendaDuplicacao.Visible = False Then
            GRAVAR()
        Else
            Dim mensagem As String = "Esta rubrica já foi registada no sistema!" & vbNewLine & "Altere o nome da rubrica e tente novamente."
            MessageBox.Show(mensagem, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub tabela2_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabela2.CellDoubleClick
        EDITAR_REGISTO()
    End Sub

    ''' <summary>
    ''' Asks ff whether the typed name exists on another category, passing the footer code so the
    ''' record being edited does not count as its own duplicate. It runs on every keystroke,
    ''' including when code fills or clears the field.
    ''' </summary>
    Private Sub VALIDAR()
        If ff.NAO_EXISTE_CATEGORIA_COM_ESTE_NOME_ALEM_DESTA(textoDesignacao.Text, rodapeCodigoCategoria.Text) = False Then
            textoDesignacao.ForeColor = Color.Red
            legendaDuplicacao.Visible = True
        Else
            textoDesignacao.ForeColor = Color.Black
            legendaDuplicacao.Visible = False
        End If
    End Sub
    Private Sub textoDesignacao_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoDesignacao.TextChanged
        VALIDAR()
    End Sub

    Private Sub comboClassePesquisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboClassePesquisa.SelectedIndexChanged
        ' Any exception from reloading is caught and discarded, and the rows were already cleared
        ' at the start of Carregar_Tabela.
        Try
            Carregar_Tabela()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub botaoVerContasDaClasse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoVerContasDaClasse.Click
        If tabela2.SelectedRows.Count = 1 Then
            Dim codigo As String
            Dim frm_ContasDesteCaregoria As New F00MenuCategoriaGasto
            ' Column 2 holds the designation, not the code, so the child form's filter combo
            ' receives the category name; the combo is then locked so the filter cannot be changed
            ' there.
            codigo = tabela2.SelectedRows(0).Cells(2).Value
            frm_ContasDesteCaregoria.comboClasseFiltro.Text = codigo
            frm_ContasDesteCaregoria.comboClasseFiltro.Enabled = False
            frm_ContasDesteCaregoria.ShowDialog()
        Else
            Dim mensagem As String = "Por favor, seleccione um registo para ver suas contas!"
            MessageBox.Show(mensagem, "Confirmação de exclusão!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub comboNatureza_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles comboNatureza.KeyPress
        ' Discards every typed character, so the nature can only be chosen from the combo's list.
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Same flow as EXCLUIR_REGISTO but without the default-category check, so while the button is
    ''' visible a default category with no linked records can be deleted. The linked-records check
    ''' and the confirmation still apply.
    ''' </summary>
    Private Sub botaoExcluirComoAdmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoExcluirComoAdmin.Click
        If tabela2.SelectedRows.Count = 1 Then
            Dim codigo As String = tabela2.SelectedRows(0).Cells(1).Value
            Dim eh_padrao As Boolean = tabela2.SelectedRows(0).Cells(4).Value
            Dim numeroDeLigacoes As Integer = ff.QUANTAS_LIGACOES_TEM_COM_GASTOS(codigo)
            If numeroDeLigacoes < 1 Then 'aqui, vamos permitir ou nçao a exclusão desta categoria. dependendo do número de ligações que ela tem com regastos ou seus subgrupos
                If MessageBox.Show("Tem certeza de que deseja excluir esta categoria?", "Confirmação de exclusão!", MessageBoxButtons.YesNo) = vbYes Then
                    Dim resultado As String = ff.EXCLUIR_DEFINITIVAMENTE(codigo)
                    If resultado Then 'confirmação que foi bem apagado
                        Dim mensagem As String
                        mensagem = "EXCLUÍDO COM SUCESSO!"
                        MessageBox.Show(mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Carregar_Tabela()
                    Else 'aqui houve algum erro, então para o utilizador
                        Dim mensagamErro As String
                        mensagamErro = "Não foi possível excluir o registo!" & vbNewLine & "Relecctione o registo e tente novamente.)"
                        MessageBox.Show(mensagamErro, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                End If
            Else
                Dim mensagem2 As String = "Esta rubrica não pode ser excluída!" & vbNewLine & "Porque existem registo desta rubrica."
                MessageBox.Show(mensagem2, "Confirmação de exclusão!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim mensagem As String = "Por favor, seleccione um registo para excluir!"
            MessageBox.Show(mensagem, "Confirmação de exclusão!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
End Class
