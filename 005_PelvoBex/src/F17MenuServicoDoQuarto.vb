''' <summary>
''' Windows Forms screen that lists the room services of one category in grid Tabela2 and lets the
''' user add, edit and delete them. CARREGAR_TABELA_GERAL fills the grid from cc, using the category
''' code held in rodapeCodigoCategoria. Editing copies the selected service into the text boxes and
''' footer labels through BUSCAR_E_ESCREVER. The label rodapeCodigoServicoQuarto carries the mode:
''' "Novo" makes GRAVAR_AUTOCARRO insert, and any other value makes it update that code.
''' MOSTRAR_ESCONDER switches between the edit panel and the top panel, and the grid is reloaded
''' after saves and deletions.
''' </summary>
Public Class F17MenuServicoDoQuarto

    '===================ZONA DE INÍCIO DE DECLARAÇÕES DE VARIVEIS=================================================

    Dim kk As New Lanrobex.CategoriaQuarto7(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    ''' <summary>
    ''' cc is the instance this form calls to list, read, add, update and delete services, all
    ''' through the shared connection string.
    ''' </summary>
    Dim cc As New Lanrobex.ServicosDoQuarto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim vv As New Lanrobex.Viagem(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim ss As New Lanrobex.Servico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    '=========================ZONA DE HERANÇA DE MÉTODOS=========================================================

    Private Sub PINTAR_TABELA_INSERCAO()


        Dim Estilo As New DataGridViewCellStyle

        For a As Integer = 0 To Tabela2.Rows.Count - 1
        Next
    End Sub

    Private Sub CARREGAR_TABELA_GERAL(ByVal Filtro_Estatico_com_espaco_e_AND50 As String)


        ' The list is scoped to the category code in the footer label, so changing that label
        ' changes what the grid shows.
        Dim Codigo As String = rodapeCodigoCategoria.Text

        Dim D As String
        D = DEFINIR_FILTRO()

        Dim ListaDeProdutos As New List(Of Lanrobex.ServicosDoQuarto)
        ListaDeProdutos = cc.LISTAR_TODOS_SERVICOS_DO_QUARTO(Codigo)

        ' Rows are cleared before refilling because this method runs after every save, delete and
        ' edit; without it the grid would repeat entries.
        Tabela2.Rows.Clear()

        Dim Contador As Integer = 0
        Dim Total_Geral = 0.0
        For Each Produto In ListaDeProdutos

            Contador += 1
            ' Contador gives each row a running number starting at 1, converted to a string with a
            ' length argument of 2.
            Dim CodigoCarragemSTR As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador, 2)
            Dim CodigoAutocarro As String = Produto.CodigoServicoQuarto
            Dim NomeDaCategoria As String = Produto.NomeCategoria
            Dim Nomeproduto As String = Produto.NomServicoDoQuarto
            ' Only the formatted text reaches the grid, so the numeric price must be read back
            ' through cc, not from this cell.
            Dim Valor_a_vender As String = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(Produto.PrecoDeVenda, True, "AOA", 4)


            ' Column order matters: column 1 holds the service code, which EDITAR_ESTE_REGISTO and
            ' EXCLUIR_PRODUTO read back by index.
            Tabela2.Rows.Add(CodigoCarragemSTR, CodigoAutocarro, Nomeproduto, Valor_a_vender)

        Next


        PINTAR_TABELA_INSERCAO()
        ' After a reload no row is selected, and edit and delete both require exactly one selected
        ' row, so the user must pick again.
        Tabela2.ClearSelection()


        PREPARAR_VISIBILIDADE_DOS_BOTOES2()

    End Sub



    Private Sub BUSCAR_E_ESCREVER(ByVal CodigoAutocarro50 As String)

        Dim u As New Lanrobex.ServicosDoQuarto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' Looks up the service by the code taken from the grid and copies its fields into the
        ' form, including the three footer codes that GRAVAR_AUTOCARRO later reads.
        u = cc.BUSCAR_UM_SERVICO_DO_QUARTO_POR_CODIGO(CodigoAutocarro50)

        textoDesignacao.Text = u.NomServicoDoQuarto
        textoPreco.Text = u.PrecoDeVenda
        textoTempoEmHoras.Text = u.TempoEmHoras
        ' Writing the category code here also sets which category the next CARREGAR_TABELA_GERAL
        ' call lists.
        rodapeCodigoCategoria.Text = u.CodigoCategoria
        rodapeCodigoServico.Text = u.CodigoServicoGeral
        rodapeCodigoServicoQuarto.Text = u.CodigoServicoQuarto
    End Sub

    '======================Preparando visibilidade dos botöes===============================================

    Private Sub PREPARAR_VISIBILIDADE_DOS_BOTOES2()

    End Sub

    '==================Zona de validaçao do formulário==============================================
    Private Function VALIDAR_FORMULARIO()

    End Function

    Private Sub GRAVAR_AUTOCARRO()



        Dim CodigoCategoria As String = rodapeCodigoCategoria.Text
        Dim CodigosServicoGERAL As String = rodapeCodigoServico.Text
        Dim Codigo As String = rodapeCodigoServicoQuarto.Text 'Pode ser "Novo" ou o código de um serviço existente
        Dim Designacao As String = textoDesignacao.Text
        Dim Comentario As String = "Sem comentário"
        Dim Preco As Double = 0.0
        If IsNumeric(textoPreco.Text) = True Then
            ' Dots are stripped before the text converts to Double, so "1.500" becomes 1500; text
            ' that is not numeric leaves the price at 0.
            Preco = textoPreco.Text.Replace(".", "")
        End If

        Dim Tempo_de_reeferencia As Integer = 0
        If IsNumeric(textoTempoEmHoras.Text) = True Then
            ' Same handling for the hours: "2" gives 2, and text that is not numeric leaves 0.
            Tempo_de_reeferencia = textoTempoEmHoras.Text.Replace(".", "")
        End If

        ' UCase makes the check case-insensitive, so the "Novo" written by
        ' PREPARAR_PARA_NOVO_REGISTO selects the insert path.
        If UCase(rodapeCodigoServicoQuarto.Text) = "NOVO" Then
            Dim Rr As String
            Rr = cc.ADICIONAR_UM_SERVICO(CodigoCategoria, CodigosServicoGERAL, Designacao, Preco, Tempo_de_reeferencia)

            ' A non-empty returned string counts as success and is kept as the new record's code;
            ' an empty string counts as failure.
            If Rr.Length > 0 Then
                Dim Mensagem = "SERVÍÇO REGISTADO COM SUCESSO!"
                MessageBox.Show(Mensagem, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' The new code and designation are stored in Codigo_do_momento and
                ' String_do_momento for use outside this method.
                Codigo_do_momento = Rr
                String_do_momento = Designacao

                ' The edit panel closes only on success, so on failure the user keeps the entered
                ' data and can correct it.
                MOSTRAR_ESCONDER(False)

            Else

                Dim Mensagem = "A acção falhou!" & vbNewLine & "Verifique os dados e tente novamnte"
                MessageBox.Show(Mensagem, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)


            End If

            '----------------------Caso seja Edição-------------------------------------------------------------
        Else

            '=========================================================================================================================
            If cc.EXISTE_UM_SERVICO_DESTA_CATEGORIA_COM_ESTE_NOME_MAS_NAO_EH_ESTE(textoDesignacao.Text, rodapeCodigoServicoQuarto.Text, rodapeCodigoCategoria.Text) = False Then

                ' Reached only when no other service of the same category has this designation;
                ' the current code is excluded, so saving an unchanged name still succeeds.
                Dim Resultado As Boolean = cc.ACTUALIZAR_UM_SERVICO_DO_QUARTO(Codigo, CodigoCategoria, CodigosServicoGERAL, Designacao, Preco, Tempo_de_reeferencia)

                If Resultado = True Then
                    Dim Mensagem = "DADOS ACTUALIZADOS COM SUCESSO!"
                    MessageBox.Show(Mensagem, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    MOSTRAR_ESCONDER(False)

                Else

                    Dim Mensagem = "A acção falhou!" & vbNewLine & "Verifique os dados e tente novamnte"
                    MessageBox.Show(Mensagem, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)


                End If
            Else
                ' On a name clash nothing is saved and the edit panel stays open.
                MessageBox.Show("Este Servíço já existe no sistema!")
            End If


        End If

    End Sub


    Private Sub CARREGAR_CATGORIAS()

    End Sub


    Private Function VALIDAR_TODOS_CAMPOS11() As Boolean
        Dim u2 As New Lanrobex.ServicosDoQuarto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        VALIDAR_TODOS_CAMPOS11 = True

    End Function

    Private Function DEFINIR_FILTRO() As String


    End Function


    ''' <summary>
    ''' True shows the central content panel and hides the top panel; False does the opposite.
    ''' </summary>
    Private Sub MOSTRAR_ESCONDER(ByVal Codigo50 As Boolean)
        contentorCentralCONTEUDO.Visible = Codigo50
        contentorTOPO.Visible = Not (Codigo50)
    End Sub

    Private Sub PREPARAR_AMBIENTE()


    End Sub

    '===========================================ZONA DE CARREGAMENRO DE EVENTOS

    Private Sub F17MenuServicoDoQuarto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' "HT" is the general service code sent with inserts and updates until BUSCAR_E_ESCREVER
        ' replaces it with a loaded record's value.
        rodapeCodigoServico.Text = "HT"
        ' The footer with the hidden codes is shown only when this test flag is set.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        PREPARAR_AMBIENTE()
        CARREGAR_TABELA_GERAL("")
    End Sub

    Private Sub EDITAR_ESTE_REGISTO()

        ' Exactly one selected row is required; cell 1 of that row holds the service code.
        If Tabela2.SelectedRows.Count = 1 Then
            Dim CodigoDoProduto As String = Tabela2.SelectedRows(0).Cells(1).Value
            BUSCAR_E_ESCREVER(CodigoDoProduto)
            MOSTRAR_ESCONDER(True)

            ' The reload clears the grid selection while the edit panel is already filled from the
            ' chosen record.
            CARREGAR_TABELA_GERAL("")
        Else
            MessageBox.Show("Por favor, seleccione um registo", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
    End Sub

    Private Sub EXCLUIR_PRODUTO()

        If Tabela2.SelectedRows.Count = 1 Then
            If MessageBox.Show("Tem certeza de que deseja excluír este produto?", "Confirmação de exclusão de produtos!", MessageBoxButtons.YesNo) = DialogResult.Yes Then

                Dim CodigoDoAutocarro As String = Tabela2.SelectedRows(0).Cells(1).Value.ToString
                Dim QtdViagens As Integer = 0


                ' Rows carry no linked count column, so the count stays 0 and deletion goes ahead.
                If QtdViagens < 1 Then

                    ' The service is deleted through EXCLUIR_PARA_RECICLAGEM; on True the grid is
                    ' reloaded.
                    Dim Resultad As Boolean = cc.EXCLUIR_PARA_RECICLAGEM(CodigoDoAutocarro)
                    If Resultad = True Then

                        MessageBox.Show("EXCLUÍDO COM SUCESSO!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)

                        CARREGAR_TABELA_GERAL("")
                    Else

                        Dim texto = "Não foi possível excluir o registo!" & vbNewLine & "Por favor tente novamente."
                        MessageBox.Show(texto, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                Else
                    MessageBox.Show("Este autocarro não pode ser excluído!" & vbNewLine _
                    & "Porque existem viagens ligadas a ele.", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            End If
        Else
            MessageBox.Show("Você deve seleccionar o produto alvo!")

        End If
        ' This reload runs on every path, including "No" and no selection, so the grid is
        ' refreshed either way.
        CARREGAR_TABELA_GERAL("")

    End Sub

    Private Sub itemNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemNovo.Click
        PREPARAR_PARA_NOVO_REGISTO()
    End Sub

    Private Sub PREPARAR_PARA_NOVO_REGISTO()
        MOSTRAR_ESCONDER(True)
        textoDesignacao.Text = ""
        textoPreco.Text = ""

        ' "Novo" puts GRAVAR_AUTOCARRO in insert mode; the hours box and the footer category and
        ' service codes are not reset, so they keep their previous values.
        rodapeCodigoServicoQuarto.Text = "Novo"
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
        GRAVAR_AUTOCARRO()
        ' The grid is reloaded after every save attempt, whether it succeeded or not.
        CARREGAR_TABELA_GERAL("")
    End Sub

    Private Sub botaoCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoCancelar.Click
        MOSTRAR_ESCONDER(False)
        ' Cancel saves nothing; the text boxes keep their contents until the next new or edit
        ' action.
        Tabela2.ClearSelection()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        EXCLUIR_PRODUTO()
    End Sub
    Private Sub Tabela2_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabela2.CellDoubleClick
        EDITAR_ESTE_REGISTO()
    End Sub

    Private Sub EditarEsteBancoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditarEsteBancoToolStripMenuItem.Click
        EDITAR_ESTE_REGISTO()
    End Sub

    Private Sub textoDesignacao_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        VALIDAR_FORMULARIO()
    End Sub

    Private Sub textoAbreviatura_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        VALIDAR_FORMULARIO()
    End Sub

    Private Sub RecarregarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecarregarToolStripMenuItem.Click
        CARREGAR_TABELA_GERAL("")
    End Sub
    Private Sub VER_TABELA_DE_PRECOS()
        Dim K As New Frt17TabelaDeprecos
        ' rodapeModelo is set before ShowDialog, and the dialog is modal, so this form waits until
        ' the price table is closed.
        K.rodapeModelo.Text = "01"
        K.ShowDialog()
    End Sub
    Private Sub VerTabelaDePreçosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerTabelaDePreçosToolStripMenuItem.Click
        VER_TABELA_DE_PRECOS()
    End Sub
End Class
