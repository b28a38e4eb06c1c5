' Maintains room records on a single form: a grid lists the rooms, and an editing panel
' (contentorCentralCONTEUDO) alternates with the top container through MOSTRAR_ESCONDER. Loading
' fills the category and colour combos and then the grid. Editing, started from a double-click,
' the menu or the button, reads the room code from grid column 1, fetches that room and writes it
' into the fields. Saving checks rodapeCodigoQuarto to choose between adding ("Novo") and
' updating, and the grid is reloaded afterwards. Module values in Moduloteste are set after a room
' is added and read back after the category dialog closes.
Imports Lanrobex
Imports System.Data.SqlClient
Imports Torvalor.UniversalForms
Public Class F17Quarto
    ''' <summary>
    ''' Each data object is built once per form with the same connection string; kk answers the
    ''' category lookups and cc every room query and write below.
    ''' </summary>
    Dim kk As New CategoriaQuarto7(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim cc As New Quarto14(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim vv As New Viagem(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Private Sub PINTAR_TABELA_INSERCAO()
        Dim DefaultCellStyle As New DataGridViewCellStyle
        Dim QuantidadeDeLinhasNaTabelaNosPagamentos = Me.Tabela2.Rows.Count
        For Linha_seleccionada As Integer = 0 To QuantidadeDeLinhasNaTabelaNosPagamentos - 1
        Next

    End Sub

    ''' <summary>
    ''' The incoming filter is passed unchanged to LISTAR_TODOS_QUARTOS together with the one from
    ''' DEFINIR_FILTRO, and the grid is rebuilt from scratch each time.
    ''' </summary>
    Private Sub CARREGAR_TABELA_GERAL(ByVal Filtro_Estatico_com_espaco_e_AND50 As String)
        Dim Filtro_Dinamico50 = DEFINIR_FILTRO()
        Dim Provimento As New List(Of Quarto14)
        Provimento = cc.LISTAR_TODOS_QUARTOS(Filtro_Estatico_com_espaco_e_AND50, Filtro_Dinamico50)

        Tabela2.Rows.Clear()

        Dim Contador_Global = 0
        For Each entidade In Provimento
            Contador_Global = Contador_Global + 1
            Dim Nlinha As String
            Dim CodigoDeBarras2 As String
            Dim Designacao2 As String
            Dim CATEGORIA2 As String
            Dim ID2 As String


            ' The running counter is formatted with a length argument of 2, so the first column
            ' numbers rows in display order rather than by database code.
            Nlinha = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador_Global, 2)
            ID2 = entidade.CodigoQuarto
            CATEGORIA2 = entidade.NomeCategoria
            Designacao2 = entidade.Designacao
            CodigoDeBarras2 = entidade.CodigoDeBarras

            ' Column order matters: index 1 holds the room code, which EDITAR_ESTE_REGISTO and
            ' EXCLUIR_PRODUTO read back from the selected row.
            Me.Tabela2.Rows.Add(New Object() {Nlinha, ID2, Designacao2, CATEGORIA2})

        Next
        ' The total counts grid rows after the rebuild, so with an empty result the label reads
        ' "TOTAL: 0".
        Dim Quantidade = Me.Tabela2.Rows.Count()
        Dim legenda = "TOTAL: " & Quantidade
        legendaTotal.Text = legenda

        PINTAR_TABELA_INSERCAO()

        ' No row stays selected after a reload, so edit and delete act only once the user picks a
        ' row again.
        Me.Tabela2.ClearSelection()
        PREPARAR_VISIBILIDADE_DOS_BOTOES2()
    End Sub


    Private Sub LISTAR_CATEGORIAS()
        comboCategoria.Items.Clear()
        For Each ENTIDADE In kk.LISTAR_NOME_DE_CATEGORIA_Activas
            comboCategoria.Items.Add(ENTIDADE)
        Next

    End Sub
    Private Sub LISTAR_ORES()
        Dim Result1 As New List(Of String)
        ' Colours come from the Tb00Cores table over the local connection string, not the main one
        ' used by the data objects.
        Result1 = Torvalor.UniversalForms.TabelaUniversalmente.LISTAR_TODOS_NOMES(Lanrobex.Aplicacao.CRIAR_STRING_DE_CONEXAO_LOCAL, "Tb00Cores")
        comboCor.Items.Clear()
        For Each ENTIDADE In Result1
            comboCor.Items.Add(ENTIDADE)
        Next
    End Sub
    ''' <summary>
    ''' Fills the edit fields and both footer codes from the room whose code is given, so a later
    ''' save updates that same code.
    ''' </summary>
    Private Sub BUSCAR_E_ESCREVER(ByVal CodigoAutocarro50 As String)
        Dim ee As New Quarto14(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ee = cc.BUSCAR_UM_QUARTO_POR_CODIGO(CodigoAutocarro50)
        comboCategoria.Text = ee.NomeCategoria
        textoDesignacao.Text = ee.Designacao
        textoCodigoDeBarras.Text = ee.CodigoDeBarras
        rodapeCodigoCategoria.Text = ee.CodigoCategoria
        rodapeCodigoQuarto.Text = ee.CodigoQuarto
    End Sub
    Private Sub PREPARAR_VISIBILIDADE_DOS_BOTOES2()

    End Sub
    Private Function VALIDAR_FORMULARIO()
    End Function

    Private Sub GRAVAR_AUTOCARRO()
        ' The category code is looked up again from the combo text at save time, so the category
        ' that counts is the name shown in the combo.
        Dim CodigoCategoria50 = kk.BUSCAR_CODIGO_DE_CATEGORIA(comboCategoria.Text)
        Dim Codigo50 = rodapeCodigoQuarto.Text
        Dim Codigo_Quarto50 = rodapeCodigoQuarto.Text
        Dim Designacao50 = textoDesignacao.Text
        ' State, duties and comment are fixed values here; the form has no fields for them.
        Dim Estado50 = 1
        Dim Deveres50 = "Sem comentário"
        Dim Comentario50 = "Sem comentário"
        Dim Quantidade50 = 1

        If IsNumeric(textoQuantidade.Text) Then
            ' Dots are stripped only after IsNumeric accepts the text, so "1.000" becomes "1000";
            ' non-numeric text leaves the default of 1.
            Quantidade50 = textoQuantidade.Text.Replace(".", "")
        End If

#Region "ADICIONAR QUARTO"
        ' PREPARAR_PARA_NOVO_REGISTO writes "Novo", and UCase turns it into "NOVO", so a new
        ' record takes this branch whatever the case.
        If UCase(rodapeCodigoQuarto.Text) = "NOVO" Then
            Dim CodigoDevolvido As String
            CodigoDevolvido = cc.ADICIONAR_AUTOCARRO(CodigoCategoria50, Designacao50, textoCodigoDeBarras.Text, Estado50, Deveres50)
            ' A non-empty returned code counts as success; an empty one keeps the panel open so
            ' the user can retry.
            If CodigoDevolvido.Length > 0 Then
                Dim Notificacao = "SERVÍÇO REGISTADO COM SUCESSO!"
                MessageBox.Show(Notificacao, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' These module values let other forms pick up the code and name of the room just
                ' added.
                Moduloteste.Codigo_do_momento = CodigoDevolvido
                Moduloteste.String_do_momento = Designacao50

                MOSTRAR_ESCONDER(False)
            Else
                Dim Notificacao = "A acção falhou!" & vbCrLf & "Verifique os dados e tente novamnte"
                MessageBox.Show(Notificacao, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Exit Sub
        End If
#End Region

#Region "ACTUALIZAR QUARTO"
        ' Adding exits before this point, so only updates are checked against other rooms with the
        ' same designation, excluding the room being edited by its own code.
        If cc.EXISTE_UM_QUARTO_COM_ESTE_NOME_MAS_NAO_EH_ESTE(textoDesignacao.Text, rodapeCodigoQuarto.Text) = False Then
            Dim activo = cc.ACTUALIZAR_AUTOCARRO(Codigo_Quarto50, CodigoCategoria50, Designacao50, textoCodigoDeBarras.Text, Estado50, Deveres50)
            If activo = True Then
                Dim Notificacao = "DADOS ACTUALIZADOS COM SUCESSO!"
                MessageBox.Show(Notificacao, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                MOSTRAR_ESCONDER(False)
            Else
                Dim Notificacao = "A acção falhou!" & vbCrLf & "Verifique os dados e tente novamnte"
                MessageBox.Show(Notificacao, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Exit Sub
        Else
            ' On a duplicate name nothing is written and the panel stays open with the user's
            ' input.
            MessageBox.Show("Este Servíço já existe no sistema!")
        End If
#End Region


    End Sub
    Private Sub CARREGAR_CATGORIAS()
    End Sub
    Private Function VALIDAR_TODOS_CAMPOS11() As Boolean
        Dim kk As New Quarto14(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim aa As Boolean = True
        Return aa
    End Function
    Private Function DEFINIR_FILTRO() As String
    End Function
    ''' <summary>
    ''' True shows the editing panel and hides the top container; False does the reverse, so the two
    ''' are never visible together.
    ''' </summary>
    Private Sub MOSTRAR_ESCONDER(ByVal Codigo50 As Boolean)
        contentorCentralCONTEUDO.Visible = Codigo50
        contentorTOPO.Visible = Not Codigo50
    End Sub
    Private Sub PREPARAR_AMBIENTE()

        contentorAjustePesquisa1.BackColor = Me.contentorPesquisa.BackColor
        contentorAjustePesquisa2.BackColor = Me.contentorPesquisa.BackColor
    End Sub
    Private Sub F17Quarto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The footer holding the room and category codes is shown only when the test flag is set;
        ' hidden, it still keeps the codes the save logic reads.
        Me.rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        PREPARAR_AMBIENTE()
        LISTAR_CATEGORIAS()
        LISTAR_ORES()
        ' Combos are filled before the grid so that editing a row can set comboCategoria to an
        ' existing name.
        CARREGAR_TABELA_GERAL("")
    End Sub

    Private Sub EDITAR_ESTE_REGISTO()
        ' Exactly one selected row is required; with none or several, the user only gets an error
        ' message.
        If Me.Tabela2.SelectedRows.Count = 1 Then
            Dim Codigo2 As String
            Codigo2 = Me.Tabela2.SelectedRows(0).Cells(1).Value
            BUSCAR_E_ESCREVER(Codigo2)
            MOSTRAR_ESCONDER(True)
            ' Reloading here clears the grid selection while the panel shows the chosen room.
            CARREGAR_TABELA_GERAL("")
        Else
            'pedir que seleccione uma linha
            MessageBox.Show("Por favor, seleccione um registo", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub
    Private Sub EXCLUIR_PRODUTO()
        If Me.Tabela2.SelectedRows.Count = 1 Then
            ' Nothing is deleted unless the user answers Yes; any other answer falls through to
            ' the reload at the end.
            If MessageBox.Show("Tem certeza de que deseja excluír este produto?", "Confirmação de exclusão de produtos!", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                Dim IdProduto As String
                IdProduto = Me.Tabela2.SelectedRows(0).Cells(1).Value.ToString
                Dim quantidadeDeViagens As Integer
                ' The rows carry no count of linked trips, so it stays 0 and the deletion goes ahead.
                quantidadeDeViagens = 0
                If quantidadeDeViagens < 1 Then
                    Dim eliminado44 As Boolean
                    ' The deletion call gets the code from grid column 1 and reports success as a
                    ' Boolean.
                    eliminado44 = cc.EXCLUIR_PARA_RECICLAGEM(IdProduto)
                    If eliminado44 Then
                        MessageBox.Show("EXCLUÍDO COM SUCESSO!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        CARREGAR_TABELA_GERAL("")
                    Else
                        Dim iii2 = "Não foi possível excluir o registo!" & vbCrLf & "Por favor tente novamente."
                        MessageBox.Show(iii2, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                Else
                    Dim LL1 = String.Concat("Este autocarro não pode ser excluído!")
                    Dim LL2 = String.Concat("Porque existem viagens ligadas a ele.")
                    Dim iii = LL1 & vbCrLf & LL2
                    MessageBox.Show(iii, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Else
            MessageBox.Show("Você deve seleccionar o produto alvo!")

        End If
        ' The grid is reloaded on every path, including a cancelled confirmation or a missing
        ' selection.
        Me.CARREGAR_TABELA_GERAL("")
    End Sub
    Private Sub itemNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemNovo.Click
        PREPARAR_PARA_NOVO_REGISTO()
    End Sub
    ''' <summary>
    ''' Clearing the fields and writing "Novo" into the room code is what makes GRAVAR_AUTOCARRO add
    ''' rather than update.
    ''' </summary>
    Private Sub PREPARAR_PARA_NOVO_REGISTO()
        MOSTRAR_ESCONDER(True)
        textoDesignacao.Text = ""
        comboCategoria.Text = ""
        comboCor.Text = ""
        textoCodigoDeBarras.Text = ""
        rodapeCodigoQuarto.Text = "Novo"
    End Sub

    Private Sub botaoNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoNovo.Click
        PREPARAR_PARA_NOVO_REGISTO()
    End Sub

    Private Sub botaoEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoEditar.Click
        EDITAR_ESTE_REGISTO()
    End Sub

    Private Sub Tabela_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub botaoGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoGravar.Click

        ' The grid is reloaded whether or not the save succeeded.
        GRAVAR_AUTOCARRO()
        Me.CARREGAR_TABELA_GERAL("")
    End Sub

    Private Sub botaoCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoCancelar.Click
        ' Cancelling hides the panel but leaves the field values; a new record clears them, and
        ' editing overwrites them.
        MOSTRAR_ESCONDER(False)
        Tabela2.ClearSelection()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        EXCLUIR_PRODUTO()
    End Sub

    Private Sub Tabela2_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabela2.CellDoubleClick
        EDITAR_ESTE_REGISTO()

    End Sub

    Private Sub EditarEsteBancoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditarEsteBancoToolStripMenuItem.Click
        EDITAR_ESTE_REGISTO()
    End Sub

    Private Sub textoDesignacao_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.VALIDAR_FORMULARIO()
    End Sub

    Private Sub textoAbreviatura_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.VALIDAR_FORMULARIO()
    End Sub

    ''' <summary>
    ''' Choosing a category writes its code into the footer straight away, so the footer follows the
    ''' combo.
    ''' </summary>
    Private Sub comboCategoria_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboCategoria.SelectedIndexChanged
        Dim NomeCategoria33 = comboCategoria.Text
        Dim CodigoCategoria33 = kk.BUSCAR_CODIGO_DE_CATEGORIA(NomeCategoria33)
        rodapeCodigoCategoria.Text = CodigoCategoria33
        VALIDAR_TODOS_CAMPOS11()
    End Sub

    Private Sub botaoAddServico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoAddServico.Click
        Dim F09CategoriaQuarto1 As New F09CategoriaQuarto
        ' The category dialog opens in "Novo" mode; ShowDialog blocks, so the lines after it run
        ' only once it closes.
        F09CategoriaQuarto1.rodapeCodigoCategoria.Text = "Novo"
        F09CategoriaQuarto1.ShowDialog()
        CARREGAR_CATGORIAS()
        ' The combo and footer take whatever name and code Moduloteste holds when the dialog
        ' closes.
        comboCategoria.Text = Moduloteste.String_do_momento
        rodapeCodigoCategoria.Text = Moduloteste.Codigo_do_momento
    End Sub

    Private Sub comboPesquisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboPesquisa.SelectedIndexChanged
        Dim tipo33 = comboPesquisa.Text
        ' Single quotes are doubled before being embedded, so O'Neil becomes " and C.Designacao=
        ' 'O''Neil'"; the leading space and "and" let the text be appended to an existing
        ' condition.
        Dim Filtro_Estatico_com_espaco_e_AND50 = " and C.Designacao= " & "'" & tipo33.Replace("'", "''") & "'"

        ' "Todas" means no filter, so the empty string returns every room.
        If tipo33 = "Todas" Then Filtro_Estatico_com_espaco_e_AND50 = ""
        CARREGAR_TABELA_GERAL(Filtro_Estatico_com_espaco_e_AND50)
    End Sub

    Private Sub RecarregarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecarregarToolStripMenuItem.Click
        CARREGAR_TABELA_GERAL("")

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' The generic table editor is pointed at Tb00Cores, and the colour combo is refilled only
        ' after that dialog closes, so new colours appear at once.
        Dim camera2 As New FrmUniversalmente
        camera2.rodapeNomeTabela.Text = "Tb00Cores"
        camera2.rodapeStringDeConexao.Text = Lanrobex.Aplicacao.CRIAR_STRING_DE_CONEXAO_LOCAL()
        camera2.ShowDialog()
        LISTAR_ORES()
    End Sub


    Private Sub VER_LISTA_DE_QUARTOS()
        Dim tvtv As New Frt17RelatoriQuartos
        ' The report form gets "01" in rodapeModelo before it opens modally.
        tvtv.rodapeModelo.Text = "01"
        tvtv.ShowDialog()


    End Sub
    Private Sub VerListaDeQuartosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerListaDeQuartosToolStripMenuItem.Click
        VER_LISTA_DE_QUARTOS()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        VER_LISTA_DE_QUARTOS()
    End Sub
End Class
