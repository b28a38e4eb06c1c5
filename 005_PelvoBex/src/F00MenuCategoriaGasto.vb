' Windows form for listing, filtering, adding, editing and deleting expense categories, each tied
' to an expense class. On load it fills the class combos and the grid, and filter changes reload
' the grid through Carregar_Tabela, which also adds a link count per row from expense and rubric
' links. Adding and editing share one form panel. The footer code field holds either an existing
' category code or "Novo", and GRAVAR_DADOS uses it to choose between insert and update. A
' duplicate-name check runs as the designation changes, and saved names and codes travel through
' Moduloteste's two shared values, which LIMPAR_CAMPOS resets to "Vazio".
Imports Lanrobex

Public Class F00MenuCategoriaGasto
    ''' <summary>
    ''' ff is used for listing, duplicate-name checks, expense-link counts and deletion. gg, a
    ''' second instance built the same way, is used for add, update and single-record lookup. cc is
    ''' used for class names, codes and class records.
    ''' </summary>
    Dim ff As New Lanrobex.CategoriaGasto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim gg As New Lanrobex.CategoriaGasto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim cc As New Lanrobex.ClasseGasto((VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao))
    ''' <summary>
    ''' GRAVAR_DADOS sets this and GRAVAR reads it right afterwards to decide whether to close the
    ''' form panel.
    ''' </summary>
    Dim Gravacao_bem_sucedida As Boolean = False

    ''' <summary>
    ''' Both combos are cleared before refilling, so repeated calls do not duplicate entries.
    ''' "Todas" is appended only to the filter combo, so it can be chosen as a filter but never as a
    ''' category's class.
    ''' </summary>
    Private Sub LISTAR_CLASSES()
        Dim LISTAR_CLASSES_EXISTENTES As New List(Of String)
        LISTAR_CLASSES_EXISTENTES = cc.LISTAR_NOMES_DE_CATEGORIAS("Todas")
        comboClasse.Items.Clear()
        comboClasseFiltro.Items.Clear()
        For Each NomeDeclasse As String In LISTAR_CLASSES_EXISTENTES
            comboClasse.Items.Add(NomeDeclasse)
            comboClasseFiltro.Items.Add(NomeDeclasse)
        Next
        comboClasseFiltro.Items.Add("Todas")

    End Sub
    Private Sub Carregar_Tabela()

        Dim CodigoClasseFiltro As String = UCase(comboClasseFiltro.Text)
        Dim Natureza As String = comboNatureza.Text
        Dim CodigoClasse As String = "Todos"
        If CodigoClasseFiltro <> "TODOS" And CodigoClasseFiltro <> "TODAS" And CodigoClasseFiltro.Length > 1 Then
            CodigoClasse = cc.BUSCAR_CODIGO_DE_UMA_CATEGORIA(comboClasseFiltro.Text)
        End If

        tabela2.Rows.Clear()
        Dim LISTAR_TODAS_AS_CATEGORIAS As New List(Of Lanrobex.CategoriaGasto)
        LISTAR_TODAS_AS_CATEGORIAS = ff.LISTAR_CATEGORIAS_RESUMIDAMENTE11(Natureza, CodigoClasse)
        Dim Numero As Integer = 0
        For Each i As Lanrobex.CategoriaGasto In LISTAR_TODAS_AS_CATEGORIAS
            Numero = Numero + 1
            Dim CodigoDaCodigoCategoria As String = i.CodigoCategoria
            Dim Classe As String = i.NomeClasseGasto
            Dim DesignacaoCategoria As String = i.Designacao
            Dim Naturezaa As String = i.Natureza
            Dim Eh_Padrao As Boolean = i.Eh_Padrao
            ' Each row uses a fresh instance and makes two count queries. Their sum goes in column
            ' 6, so a category with 3 expenses and 1 rubric link shows 4.
            Dim Rubrica As New Lanrobex.CategoriaGasto((VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao))
            Dim QuantasVezesTemGasto As Integer = Rubrica.QUANTAS_LIGACOES_TEM_COM_GASTOS(CodigoDaCodigoCategoria)
            Dim QuantasLigacoesTemComRubrica As Integer = Rubrica.QUANTAS_LIGACOES_TEM_COM_RUBRICAS(CodigoDaCodigoCategoria)
            Dim Quantas_Ligacoes As Integer = QuantasVezesTemGasto + QuantasLigacoesTemComRubrica
            ' Column order matters: EDITAR_REGISTO and the delete handlers read cell 1 as the
            ' code, cell 5 as Eh_Padrao and cell 6 as the link count.
            tabela2.Rows.Add(Numero, CodigoDaCodigoCategoria, DesignacaoCategoria, Classe, Naturezaa, Eh_Padrao, Quantas_Ligacoes)
        Next
        tabela2.ClearSelection()

    End Sub
    Private Sub GRAVAR_DADOS()
        ' The flag is reset first so that a failed save never reports an earlier success.
        Gravacao_bem_sucedida = False
        ' Every save sends this fixed format and the fixed comment below. The class code comes
        ' from the footer field, which comboClasse, the new-class dialog or
        ' ESCREVER_DETALHADAMENTE fills in.
        Dim Formato_Contabilistico As String = "11.1"
        Dim Eh_categoria_padrao As String = "NÃO"
        Dim Designacao_desta_categoria As String = textoDesignacao.Text
        Dim Apelido As String = textoApelido.Text
        Dim Classe As String = rodapeCodigoClasse.Text
        Dim Comentario_desta_categoria As String = "Sem comentários"
        Dim Natureza As String = textoNatureza.Text
        ' "Novo" is written by ADICIONAR_RUBRICA. Any other footer value is treated as the code of
        ' the category to update.
        If rodapeCodigoCategoria.Text = "Novo" Then
            Dim Codigo_do_Resultado = gg.ADICIONAR1(Classe, Designacao_desta_categoria, Apelido, Formato_Contabilistico, Comentario_desta_categoria, Natureza)
            ' An insert counts as successful when the returned code is non-empty. The name and
            ' code are then stored in Moduloteste for GRAVAR to keep.
            If Codigo_do_Resultado.Length > 0 Then
                Dim Mensagem As String = "Registo gravado com sucesso!"
                MessageBox.Show(Mensagem, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Moduloteste.String_do_momento = Designacao_desta_categoria
                Moduloteste.Codigo_do_momento = Codigo_do_Resultado
                Gravacao_bem_sucedida = True
                Carregar_Tabela()
            Else
                MessageBox.Show("Falha ao tentar registar a categoria!")
            End If
        Else
            Dim codigoDaCategoria As String = rodapeCodigoCategoria.Text
            Dim RESPOSTA_DO_ACTUALIZADOR_DE_CONTAS As Boolean = gg.ACTUALIZAR12(Classe, codigoDaCategoria, Formato_Contabilistico, Designacao_desta_categoria, Apelido, Comentario_desta_categoria, Natureza)
            If RESPOSTA_DO_ACTUALIZADOR_DE_CONTAS Then
                Dim Mensagem As String = "Dados gravados com sucesso!"
                MessageBox.Show(Mensagem, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Gravacao_bem_sucedida = True
                Carregar_Tabela()
            Else
                Dim Mensagem_de_insucesso = "Falha: Não foi possível gravar os daodos!" & vbCrLf & "tente novamente."
                MessageBox.Show(Mensagem_de_insucesso, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

    End Sub

    ''' <summary>
    ''' "Novo" is matched case-insensitively and leaves the fields as they are. The category code is
    ''' written before the designation because changing textoDesignacao fires VALIDAR, which must
    ''' exclude this category's own code from the duplicate check.
    ''' </summary>
    Private Sub ESCREVER_DETALHADAMENTE(ByVal Codigo50 As String)
        If UCase(Codigo50) <> "NOVO" Then
            Dim Categoria As New Lanrobex.CategoriaGasto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Categoria = gg.BUSCAR_UMA_CATEGORIA(Codigo50)
            rodapeCodigoCategoria.Text = Categoria.CodigoCategoria
            textoDesignacao.Text = Categoria.Designacao
            textoApelido.Text = Categoria.Apelido
            textoNatureza.Text = Categoria.Natureza
            comboClasse.Text = Categoria.NomeClasseGasto
            ' The class code is written last, so it holds the category's stored value after the
            ' other fields are set.
            rodapeCodigoClasse.Text = Categoria.CodigoClasseGasto
        End If
    End Sub
    Private Sub EDITAR_REGISTO()
        If tabela2.SelectedRows.Count = 1 Then
            Dim Codigoo As String = tabela2.SelectedRows(0).Cells(1).Value
            ' Cell 5 holds the row's Eh_Padrao value. Editing proceeds when it is False or when
            ' the test flag is set.
            Dim Eh_modificavel As Boolean = tabela2.SelectedRows(0).Cells(5).Value
            If Eh_modificavel = False Or NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste Then
                Panel1.Visible = False
                painelFormulario.Visible = True
                ' A category with any expense or rubric links shows the warning legend and locks
                ' its class combo, except in test mode. For example, a link count of 4 gives True
                ' here.
                Dim Descricao_do_motivo_contido As Boolean = CInt(tabela2.SelectedRows(0).Cells(6).Value) > 0
                legendaValidaRubrica.Visible = Descricao_do_motivo_contido
                comboClasse.Enabled = Not Descricao_do_motivo_contido Or NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
                ESCREVER_DETALHADAMENTE(Codigoo)

            Else
                Dim Mensagem As String = "Esta é uma categoria padrã. não pode ser modificada!"
                MessageBox.Show(Mensagem, "Confirmação de exclusão!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Else
            Dim Mensagem As String = "Por favor, seleccione um registo para editar!"
            MessageBox.Show(Mensagem, "Confirmação de exclusão!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Checks run in this order: exactly one selected row, no linked expenses, not a default
    ''' category, then user confirmation. Only expense links are counted here, not rubric links.
    ''' </summary>
    Private Sub EXCLUIR_REGISTO()
        If tabela2.SelectedRows.Count = 1 Then
            Dim Codigoo As String = tabela2.SelectedRows(0).Cells(1).Value
            Dim Eh_modificavel As Boolean = tabela2.SelectedRows(0).Cells(5).Value

            Dim Tem_gastos_associados As Integer = ff.QUANTAS_LIGACOES_TEM_COM_GASTOS(Codigoo)
            If Tem_gastos_associados < 1 Then
                If Eh_modificavel = False Then
                    If MessageBox.Show("Tem certeza de que deseja excluir esta categoria?", "Confirmação de exclusão!", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                        Dim Resultado_da_exclusaoi As String = ff.EXCLUIR_DEFINITIVAMENTE(Codigoo)
                        If Resultado_da_exclusaoi Then
                            Dim Mensagem_de_exclusao = "EXCLUÍDO COM SUCESSO!"
                            MessageBox.Show(Mensagem_de_exclusao, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Carregar_Tabela()
                        Else
                            Dim Mensagem_de_insucesso = "Não foi possível excluir o registo!" & vbCrLf & "Relecctione o registo e tente novamente.)"
                            MessageBox.Show(Mensagem_de_insucesso, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End If
                    End If

                Else
                    Dim Mensagem As String = "Esta é uma categoria padrã. não pode ser modificada!"
                    MessageBox.Show(Mensagem, "Confirmação de exclusão!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                Dim Mensagem As String = "Esta rubrica não pode ser excluída!" & vbCrLf & "Porque existem registo desta rubrica."
                MessageBox.Show(Mensagem, "Confirmação de exclusão!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim Mensagem As String = "Por favor, seleccione um registo para excluir!"
            MessageBox.Show(Mensagem, "Confirmação de exclusão!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub
    ''' <summary>
    ''' LISTAR_CLASSES runs before Carregar_Tabela so the filter combo is filled first. The admin
    ''' delete button and the footer with the raw codes are shown only when the test flag is set.
    ''' </summary>
    Private Sub F00MenuCategoriaGasto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        botaoExcluircomoAdministrador.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        LISTAR_CLASSES()
        Carregar_Tabela()

    End Sub
    ''' <summary>
    ''' The fields are cleared before the code is set to "Novo", so the next save inserts instead of
    ''' updating.
    ''' </summary>
    Private Sub ADICIONAR_RUBRICA()
        painelFormulario.Visible = True
        Panel1.Visible = False
        LIMPAR_CAMPOS()
        rodapeCodigoCategoria.Text = "Novo"
    End Sub
    ''' <summary>
    ''' Both add buttons, and likewise both edit and delete button pairs below, share one routine,
    ''' so behavior stays identical whichever button is used.
    ''' </summary>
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
    ''' Fields are cleared only when validation passes and the save succeeds, so a rejected or
    ''' failed save keeps the user's input. A saved name and code stay in Moduloteste for the caller.
    ''' </summary>
    Private Sub GRAVAR()
        If VALIDAR_CAMPOS() = True Then
            GRAVAR_DADOS()
            If Gravacao_bem_sucedida Then
                ' LIMPAR_CAMPOS overwrites both shared values with "Vazio". They are copied here
                ' and restored afterwards, so the saved name and code survive closing the panel.
                Dim Nome_gravado As String = Moduloteste.String_do_momento
                Dim Codigo_gravado As String = Moduloteste.Codigo_do_momento
                Panel1.Visible = True
                painelFormulario.Visible = False
                LIMPAR_CAMPOS()
                Moduloteste.String_do_momento = Nome_gravado
                Moduloteste.Codigo_do_momento = Codigo_gravado
            End If
        End If

    End Sub
    ''' <summary>
    ''' Resetting the shared values to "Vazio" is what botaoNovaMicroCategoria_Click and GRAVAR rely
    ''' on to tell a fresh result from none. Re-enabling comboClasse undoes the lock that
    ''' EDITAR_REGISTO sets for linked categories.
    ''' </summary>
    Private Sub LIMPAR_CAMPOS()
        Moduloteste.String_do_momento = "Vazio"
        Moduloteste.Codigo_do_momento = "Vazio"
        textoDesignacao.Text = ""
        textoApelido.Text = ""

        comboClasse.Text = ""
        textoNatureza.Text = ""
        legendaValidaRubrica.Visible = False
        comboClasse.Enabled = True
    End Sub
    ''' <summary>
    ''' Checks run in a fixed order and only the first failure is reported. The class message also
    ''' covers an empty nature field, since nature is filled from the chosen class.
    ''' </summary>
    Private Function VALIDAR_CAMPOS() As Boolean
        ' The duplication legend is set by VALIDAR on each designation change, so a visible legend
        ' blocks saving.
        If legendaDuplicacao.Visible = False Then
            If textoDesignacao.Text <> "" Then
                If textoApelido.Text <> "" Then
                    If comboClasse.Text <> "" And textoNatureza.Text <> "" Then
                        Return True
                    Else
                        Dim Mensagem As String = "Por favor, informe a Classe!"
                        MessageBox.Show(Mensagem, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End If
                Else
                    Dim Mensagem As String = "Por favor, informe o apelido!"
                    MessageBox.Show(Mensagem, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If

            Else
                Dim Mensagem As String = "Por favor, informe a designação!"
                MessageBox.Show(Mensagem, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
        Else
            Dim Mensagem As String = "Esta rubrica já foi registada no sistema!" & vbCrLf & "Altere o nome da rubrica e tente novamente."
            MessageBox.Show(Mensagem, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

    End Function

    Private Sub botaoGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoGravar.Click
        GRAVAR()

    End Sub

    Private Sub tabela2_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabela2.CellDoubleClick
        EDITAR_REGISTO()
    End Sub
    Private Sub VALIDAR()
        ' The current footer code is passed so that an edited category does not count as a
        ' duplicate of itself. With "Novo", any existing category with this name counts as a
        ' duplicate.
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

    Private Sub comboClasse_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboClasse.SelectedIndexChanged
        ' The class record is looked up by name and then by code. Its code goes to the footer and
        ' its nature to the nature field, so nature always follows the selected class.
        Dim Codigoo As String = cc.BUSCAR_CODIGO_DE_UMA_CATEGORIA(comboClasse.Text)
        Dim MOdulo As New Lanrobex.ClasseGasto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        MOdulo = cc.BUSCAR_UMA_CATEGORIA(Codigoo)
        rodapeCodigoClasse.Text = MOdulo.Codigo
        textoNatureza.Text = MOdulo.Natureza
    End Sub

    ''' <summary>
    ''' Errors while reloading with a new filter are shown to the user as a message box.
    ''' </summary>
    Private Sub comboClasseFiltro_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboClasseFiltro.SelectedIndexChanged
        Try
            Carregar_Tabela()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    ''' <summary>
    ''' Both shared values are set to "Vazio" before the dialog opens. They are adopted as class
    ''' code and name only when both differ from "Vazio" (case-insensitive) after it closes.
    ''' </summary>
    Private Sub botaoNovaMicroCategoria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoNovaMicroCategoria.Click
        Moduloteste.Codigo_do_momento = "Vazio"
        Moduloteste.String_do_momento = "Vazio"
        Dim MENU_MicroCategoria As New F00MenuClasseGasto
        MENU_MicroCategoria.ShowDialog()
        If UCase(Moduloteste.Codigo_do_momento) <> "VAZIO" And UCase(Moduloteste.String_do_momento) <> "VAZIO" Then
            rodapeCodigoClasse.Text = Moduloteste.Codigo_do_momento
            comboClasse.Text = Moduloteste.String_do_momento
        End If

    End Sub

    ''' <summary>
    ''' Nothing is saved. The fields and shared values are cleared and the list panel is shown
    ''' again.
    ''' </summary>
    Private Sub botaoCancelarGravacao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoCancelarGravacao.Click
        LIMPAR_CAMPOS()
        Panel1.Visible = True
        painelFormulario.Visible = False
    End Sub

    Private Sub comboNatureza_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboNatureza.SelectedIndexChanged
        Try
            Carregar_Tabela()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Unlike EXCLUIR_REGISTO, this path skips the default-category check and deletes once there
    ''' are no expense links and the user confirms. The button is visible only in test mode.
    ''' </summary>
    Private Sub botaoExcluircomoAdministrador_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoExcluircomoAdministrador.Click
        If tabela2.SelectedRows.Count = 1 Then
            Dim Codigoo As String = tabela2.SelectedRows(0).Cells(1).Value
            Dim Eh_modificavel As Boolean = tabela2.SelectedRows(0).Cells(5).Value

            Dim Tem_gastos_associados As Integer = ff.QUANTAS_LIGACOES_TEM_COM_GASTOS(Codigoo)
            If Tem_gastos_associados < 1 Then
                If MessageBox.Show("Tem certeza de que deseja excluir esta categoria?", "Confirmação de exclusão!", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                    Dim Resultado_da_exclusaoi As String = ff.EXCLUIR_DEFINITIVAMENTE(Codigoo)
                    If Resultado_da_exclusaoi Then
                        Dim Mensagem_de_exclusao = "EXCLUÍDO COM SUCESSO!"
                        MessageBox.Show(Mensagem_de_exclusao, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Carregar_Tabela()
                    Else
                        Dim Mensagem_de_insucesso = "Não foi possível excluir o registo!" & vbCrLf & "Relecctione o registo e tente novamente.)"
                        MessageBox.Show(Mensagem_de_insucesso, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                End If

            Else
                Dim Mensagem As String = "Esta rubrica não pode ser excluída!" & vbCrLf & "Porque existem registo desta rubrica."
                MessageBox.Show(Mensagem, "Confirmação de exclusão!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim Mensagem As String = "Por favor, seleccione um registo para excluir!"
            MessageBox.Show(Mensagem, "Confirmação de exclusão!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

End Class
