''' <summary>
''' Lists the client categories of the entity named in rodapeEntidade, each with the number of
''' clients linked to it, and lets the user add, rename, delete and search them by name. Every
''' reload goes through CARREGAR_TABELA or CARREGAR_TABELA_POR_NOME, which rebuild the grid, colour
''' it and end in the idle button state. Editing starts from ADD or editar, and both put the target
''' code in rodapeCodigo. That code is "Novo" for a new record or the selected category's code, and
''' GRAVAR_DADOS uses it to choose between insert and update. VALIDAR_NOME reads rodapeCodigo and
''' textoNome to gate the save button, so both must be set before it runs.
''' </summary>
Public Class F001CliForneCatMenu

    Private Sub PINTAR_TABELA_INSERCAO()

        '--------------------------------------------------------
        '-- PINTAS OS CLIENTES DE PRETO --- USADO NO NOVO MENU --
        '--------------------------------------------------------
        Dim estilo As New DataGridViewCellStyle
        ' Runs after the rows are filled because it reads the count column. Columns 1 to 3 go
        ' green when a category has linked clients and stay black otherwise. Column 0, the running
        ' number, is left uncoloured.
        For i As Integer = 0 To Me.Tabela.Rows.Count - 1
            Dim Cor_da_letra As Color = Color.Black
            ' Column 3 holds Num_Ligacoes from the load. For example, a value of 2 turns the row
            ' green and 0 leaves it black.
            Dim patatas As Integer = CInt(Me.Tabela.Rows(i).Cells(3).Value)
            If patatas > 0 Then
                Cor_da_letra = Color.Green
            End If
            Me.Tabela.Rows(i).Cells(1).Style.ForeColor = Cor_da_letra
            Me.Tabela.Rows(i).Cells(2).Style.ForeColor = Cor_da_letra
            Me.Tabela.Rows(i).Cells(3).Style.ForeColor = Cor_da_letra
        Next i

    End Sub

    Private Sub CARREGAR_TABELA()

        ' rodapeEntidade.Text is passed to the constructor and again to the count query, so the
        ' list and counts belong to whichever entity that footer names.
        Dim CLIENTE_Ctaegoria As New Lanrobex.ClienteCategoria(dalbenia.String_de_Conexao, rodapeEntidade.Text)
        ' Clearing first keeps repeated reloads, such as after a save or delete, from adding rows
        ' on top of the old ones.
        Me.Tabela.Rows.Clear()
        Dim lista As New List(Of Lanrobex.ClienteCategoria)
        lista = CLIENTE_Ctaegoria.LISTAR_CATEGORIAS_DE_CLIENTES
        Dim X As Integer = 0
        For Each Cate As Lanrobex.ClienteCategoria In lista
            ' X is a display position only, not the category code. Three categories get 1, 2 and 3
            ' whatever their codes are.
            X += 1
            Dim ID As String = Cate.Codigo_Categoria
            Dim designacao As String = Cate.Designacao
            ' This makes one extra count query per category, and its result fills column 3, which
            ' the colouring and the delete check read.
            Dim Num_Ligacoes As Integer = CLIENTE_Ctaegoria.QUANTOS_CLIENTES_TEM_ESTA_CATEGORIA(rodapeEntidade.Text, ID)
            Me.Tabela.Rows.Add(X, ID, designacao, Num_Ligacoes)
        Next Cate
        ' Leaves no row selected, which matches the idle state set next, where edit and delete are
        ' disabled.
        Me.Tabela.ClearSelection()
        Me.PINTAR_TABELA_INSERCAO()
        Me.ATENCAO_TERMINEI_A_EDICAO()

    End Sub

    Private Sub CARREGAR_TABELA_POR_NOME(ByVal Nome50 As String)

        Dim CLIENTE_Ctaegoria As New Lanrobex.ClienteCategoria(dalbenia.String_de_Conexao, rodapeEntidade.Text)
        Me.Tabela.Rows.Clear()
        Dim lista As New List(Of Lanrobex.ClienteCategoria)
        ' Works the same as CARREGAR_TABELA except that the list is filtered by the search text.
        lista = CLIENTE_Ctaegoria.LISTAR_CATEGORIAS_DE_CLIENTES_POR_NOME(Nome50)
        Dim X As Integer = 0
        For Each Cate As Lanrobex.ClienteCategoria In lista
            X += 1
            Dim ID As String = Cate.Codigo_Categoria
            Dim designacao As String = Cate.Designacao
            Dim Num_Ligacoes As Integer = CLIENTE_Ctaegoria.QUANTOS_CLIENTES_TEM_ESTA_CATEGORIA(rodapeEntidade.Text, ID)
            Me.Tabela.Rows.Add(X, ID, designacao, Num_Ligacoes)
        Next Cate
        Me.Tabela.ClearSelection()
        Me.PINTAR_TABELA_INSERCAO()
        ' Ends any edit in progress, so a search reload also hides the edit panel.
        Me.ATENCAO_TERMINEI_A_EDICAO()

    End Sub

    Private Sub F001CliForneCatMenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.RODAPE.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        ' The title and every data call in the form read rodapeEntidade.Text, so it already holds
        ' the entity name when Load runs.
        Me.Text = "JALNEVAN/Registo de Família/Categoria de " & rodapeEntidade.Text
        Me.CARREGAR_TABELA()

    End Sub

    Private Sub mostrar_esconder()

        ' Edit and delete are enabled only when exactly one row is selected. Save stays disabled
        ' here in both cases and add is always enabled.
        If (Me.Tabela.SelectedRows.Count = 1) Then
            Me.botaoSalavar.Enabled = False
            Me.botaoEditar.Enabled = True
            Me.botaoExcluir.Enabled = True
            Me.opcaoEditar.Enabled = True
            Me.opcaoExcluir.Enabled = True
        Else
            Me.botaoSalavar.Enabled = False
            Me.botaoEditar.Enabled = False
            Me.botaoExcluir.Enabled = False
            Me.opcaoEditar.Enabled = False
            Me.opcaoExcluir.Enabled = False
        End If
        Me.opcaoAdd.Enabled = True

    End Sub

    Private Sub Tabela_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabela.CellClick

        ' Each cell click refreshes the buttons to match the current selection.
        Me.mostrar_esconder()

    End Sub

    Private Sub ADD()

        Me.textoNome.Text = ""
        ' "Novo" is the marker that makes GRAVAR_DADOS insert instead of update. It is compared in
        ' upper case, so the case used here does not matter.
        Me.rodapeCodigo.Text = "Novo"
        Me.botaoEditar.Enabled = False
        Me.botaoExcluir.Enabled = False
        Me.botaoSalavar.Enabled = True
        Me.Panel8.Visible = True
        Me.botaoAdicionar.Enabled = False
        Me.opcaoAdd.Enabled = False
        ' Checks the empty name against the "Novo" code, and the result decides whether save stays
        ' enabled.
        Me.VALIDAR_NOME()
    End Sub

    Private Sub editar()

        If Me.Tabela.SelectedRows.Count = 1 Then
            ' seleccionou 
            Me.textoNome.Text = Me.Tabela.SelectedRows.Item(0).Cells(2).Value
            Me.rodapeCodigo.Text = Me.Tabela.SelectedRows.Item(0).Cells(1).Value
            ' CONTRALAR OS BOTÕES
            Me.botaoEditar.Enabled = False
            Me.botaoExcluir.Enabled = False
            Me.botaoSalavar.Enabled = True
            Me.botaoSalavar.Enabled = False
            Me.Panel8.Visible = True
            ' Runs last, so its flags decide the final state: save is enabled while add, edit,
            ' delete and search are disabled.
            ATENCAO_ESTOU_EDITANTO()
        Else
            ' Não seleccionou 
            Dim MSG As String = "Por favor, seleccione um registo!"
            MessageBox.Show(MSG, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ' Re-validates only after rodapeCodigo holds the selected id. Setting textoNome above
        ' fires TextChanged while the footer still has the previous code, so that earlier check
        ' may compare against the wrong record.
        Me.VALIDAR_NOME()

    End Sub

    Private Sub EXCLUIR()

        If (Me.Tabela.SelectedRows.Count = 1) Then
            ' Seleccionou 
            ' Mensagem de Cofirmação
            Dim QTS As Integer = Me.Tabela.SelectedRows.Item(0).Cells(3).Value
            ' QTS=quantos/quantas
            If QTS < 1 Then
                Dim MSG As String = EU2.Adjectivo & "Tem certeza de que deseja excluir este registo?"
                If MessageBox.Show(MSG, "Confirmação de Exclusão!", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    Dim CC As New Lanrobex.ClienteCategoria(dalbenia.String_de_Conexao, rodapeEntidade.Text)
                    ' The category code in column 1 is the key passed to the delete call. Only on
                    ' success is the table reloaded, which also resets the buttons.
                    Dim Resultado As Boolean = CC.EXCLUIR11(Me.Tabela.SelectedRows.Item(0).Cells(1).Value)
                    If Resultado = True Then
                        Dim MSG1 As String = "Registo excluído com sucesso!"
                        MessageBox.Show(MSG1, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Me.CARREGAR_TABELA()
                    Else
                        Dim MSG2 As String = "Não foi possível excluir o registo!"
                        MessageBox.Show(MSG2, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                End If
            Else
                ' SE HÁ ENTIDADES LIGADAS A ESTA CATEGORIA NÃO A EXCLUO
                Dim MSG3 As String = "ESTA CATEGORIA NÃO PODE SER EXCLUÍDA!" & vbCrLf & _
                                     "PORQUE EXISTEM " & UCase(rodapeEntidade.Text) & "S LIGADOS A ELA."
                MessageBox.Show(MSG3, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            ' não seleccionou 
            Dim MSG As String = "Por favor, seleccione um registo!"
            MessageBox.Show(MSG, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub ATENCAO_ESTOU_EDITANTO()

        ' Search is disabled while editing because any search keystroke reloads the table, and
        ' that reload ends the edit and hides this panel.
        Panel8.Visible = True  ' ENTIDADE
        botaoSalavar.Enabled = True
        botaoAdicionar.Enabled = False
        opcaoAdd.Enabled = False
        botaoEditar.Enabled = False
        opcaoEditar.Enabled = False
        botaoExcluir.Enabled = False
        opcaoExcluir.Enabled = False
        textoPesquisa2.Enabled = False

    End Sub

    Private Sub ATENCAO_TERMINEI_A_EDICAO()

        ' Idle state, reached at the end of every table load: only add and search are available.
        Panel8.Visible = False  ' ENTIDADE
        botaoSalavar.Enabled = False
        botaoAdicionar.Enabled = True
        opcaoAdd.Enabled = True
        botaoEditar.Enabled = False
        opcaoEditar.Enabled = False
        botaoExcluir.Enabled = False
        opcaoExcluir.Enabled = False
        textoPesquisa2.Enabled = True

    End Sub

    Private Sub GRAVAR_DADOS()

        Dim CLIENTE_Ctaegoria As New Lanrobex.ClienteCategoria(dalbenia.String_de_Conexao, rodapeEntidade.Text)

        ' rodapeCodigo is either "Novo", set by ADD, or the code of the row being edited, set by
        ' editar.
        If UCase(Me.rodapeCodigo.Text) = "NOVO" Then
            ' Adicionar um novo 
            Dim Resultado As String = CLIENTE_Ctaegoria.ADICIONAR_TIPO_DE_CLIENTE(Me.textoNome.Text, "Sem comentário")
            If Resultado.Length > 1 Then
                ' Registou com sucesso 
                System.Windows.Forms.MessageBox.Show("Categoria registada com sucesso!", "JALNEVAN/Notificação", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                ' String_do_momento and Codigo_do_momento keep the name and code of the category
                ' just saved.
                String_do_momento = textoNome.Text
                Codigo_do_momento = Resultado
                Me.botaoAdicionar.Enabled = True
                Me.opcaoAdd.Enabled = True
                String_do_momento = Me.textoNome.Text
                Codigo_do_momento = Resultado
                Me.CARREGAR_TABELA()
            Else
                ' ERRO AO REGISTAR 
                System.Windows.Forms.MessageBox.Show("A acção não foi bem sucedida!" & vbCrLf & "Revê os dados e tente novamente", "JALNEVAN/Notificação", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            End If
        Else
            ' ACTUALIZAR O QUE JÁ EXISTe
            Dim Resultado As Boolean = CLIENTE_Ctaegoria.ACTUALIZAR1(Me.rodapeCodigo.Text, Me.textoNome.Text, "Sem comentário")
            If Resultado = True Then
                System.Windows.Forms.MessageBox.Show("Os dados foram gravados com sucesso!", "JALNEVAN/Notificação", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                ' The reload does not touch textoNome or rodapeCodigo, so both can still be read
                ' after it.
                Me.CARREGAR_TABELA()
                String_do_momento = textoNome.Text
                Codigo_do_momento = Me.rodapeCodigo.Text
            Else
                ' ERRO AO ACTUALIZAR
                System.Windows.Forms.MessageBox.Show("A acção não foi bem sucedida!" & vbCrLf & "Revê os dados e tente novamente", "JALNEVAN/Notificação", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            End If
        End If

    End Sub

    Private Sub opcaoEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opcaoEditar.Click

        Me.editar()

    End Sub

    Private Sub opcaoAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opcaoAdd.Click

        Me.ADD()

    End Sub

    Private Sub botaoExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoExcluir.Click

        ' The button and the menu option both call EXCLUIR, so a change there affects both.
        Me.EXCLUIR()


    End Sub

    Private Sub opcaoExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opcaoExcluir.Click

        Me.EXCLUIR()

    End Sub

    Private Sub Tabela_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabela.CellDoubleClick

        ' A double-click on any cell edits the selected row through the same path as the edit
        ' button and menu option.
        Me.editar()

    End Sub

    Private Sub textoPesquisa2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoPesquisa2.TextChanged

        Dim n50 As String = Me.textoPesquisa2.Text
        ' The search text reaches the query only if
        ' Torvalor.Validar.Nao_existem_Caracteres_estranhos accepts it. Otherwise the table is
        ' left as it was and the warning label is shown.
        If Torvalor.Validar.Nao_existem_Caracteres_estranhos(n50) Then
            ' Não existem caracteres estranhos 
            Me.CARREGAR_TABELA_POR_NOME(n50)
            Me.legendaValidacao.Text = "Pesquisa concluída!"
            ' The label is hidden right after its text is set, so on a valid search the user sees
            ' no message.
            Me.legendaValidacao.Visible = False
        Else
            ' Tinemos caracteres estranhos 
            Me.legendaValidacao.Text = "Digitou caracteres que não são permitidos!"
            Me.legendaValidacao.Visible = True
        End If

    End Sub

    Private Sub botaoAdicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoAdicionar.Click

        Me.ADD()

    End Sub

    Private Sub botaoCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoCancelar.Click

        ' CARREGAR_TABELA ends by calling ATENCAO_TERMINEI_A_EDICAO, which hides Panel8 again and
        ' resets the buttons, so cancelling always ends in the idle state.
        Me.Panel8.Visible = True  ' ENTIDADE
        Me.botaoAdicionar.Enabled = True
        Me.opcaoAdd.Enabled = True
        Me.CARREGAR_TABELA()

    End Sub

    Private Sub botaoEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoEditar.Click

        Me.editar()

    End Sub

    Private Function VALIDAR_NOME() As Boolean

        Dim CLIENTE_Ctaegoria As New Lanrobex.ClienteCategoria(dalbenia.String_de_Conexao, rodapeEntidade.Text)
        ' Asks whether a category other than the one whose code is in rodapeCodigo already uses
        ' this name. A unique name enables save and a duplicate disables it, and the Boolean
        ' result is also used by the Enter-key path.
        If CLIENTE_Ctaegoria.EXISTE_JA_UMA_CATEGORIA_ALEM_DESTA(rodapeEntidade.Text, rodapeCodigo.Text, textoNome.Text) = False Then
            Me.textoNome.ForeColor = Color.Black
            Me.botaoSalavar.Enabled = True
            Me.legendaValidaNome.Text = ""
            Me.legendaValidaNome.Visible = False
            Me.legendaValidaNome.ForeColor = Color.Green
            Return True
        Else
            Me.textoNome.ForeColor = Color.Red
            Me.botaoSalavar.Enabled = False
            Me.legendaValidaNome.Text = "Esta categoria já exite!"
            Me.legendaValidaNome.Visible = True
            Me.legendaValidaNome.ForeColor = Color.Red
            Return False
        End If

    End Function

    Private Sub textoNome_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoNome.TextChanged

        ' Each change to the name runs the duplicate check, so save is enabled or disabled as the
        ' user types.
        VALIDAR_NOME()

    End Sub

    Private Sub textoNome_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles textoNome.KeyPress

        ' AndAlso makes the duplicate check run only for Enter, and the record is saved only when
        ' the name is unique.
        If e.KeyChar = Chr(Keys.Enter) AndAlso Me.VALIDAR_NOME() Then
            Me.GRAVAR_DADOS()
        End If

    End Sub

    Private Sub botaoSalavar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoSalavar.Click

        ' No check runs here. The button depends on VALIDAR_NOME having disabled it when the name
        ' is a duplicate.
        Me.GRAVAR_DADOS()

    End Sub

End Class
