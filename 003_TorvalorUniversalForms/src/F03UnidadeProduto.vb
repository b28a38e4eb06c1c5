''' <summary>
''' A Windows Forms screen that lists product units in a grid, filters them by name, and adds, edits
''' or deletes them through the shared UnidadeProduto methods. Either loader fetches the units, asks
''' for each unit's linked-product count, fills the rows and then recolours them by the state
''' column. A grid click goes to EDITAR_ou_excluir, which acts according to the clicked column. The
''' text of rodapeCodigoCategoria is shared state: "Novo" means add mode and any other value is the
''' code being edited, and CADASTRAR_OU_ACTUALIZAR reads it to choose insert or update. Every data
''' call takes rodapeStringDeConexao's text as the connection string.
''' </summary>
Public Class F03UnidadeProduto

#Region "Rotinas úteis para manipulação da interface"

    ''' <summary>
    ''' Reads the state in column 6 of each row and sets the text colour of columns 0 to 5: red only
    ''' when the state is exactly "Excluído", black otherwise. Both loaders write "Normal", so every
    ''' row they build comes out black.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()
        Dim estado As String
        Dim cor As System.Drawing.Color
        Dim estiloCelula As New DataGridViewCellStyle()

        ' An empty grid skips the loop and nothing is coloured.
        For IndiceLinhas As Integer = 0 To Tabela.Rows.Count - 1
            estado = Tabela.Rows(IndiceLinhas).Cells(6).Value

            If estado <> "Excluído" Then
                cor = Color.Black
            Else
                cor = Color.Red
            End If

            Tabela.Rows(IndiceLinhas).Cells(0).Style.ForeColor = cor 'código
            Tabela.Rows(IndiceLinhas).Cells(1).Style.ForeColor = cor 'id
            Tabela.Rows(IndiceLinhas).Cells(2).Style.ForeColor = cor 'designação
            Tabela.Rows(IndiceLinhas).Cells(3).Style.ForeColor = cor 'abreviatura
            Tabela.Rows(IndiceLinhas).Cells(4).Style.ForeColor = cor 'botão de editar
            Tabela.Rows(IndiceLinhas).Cells(5).Style.ForeColor = cor 'botão de apagar
        Next
    End Sub

    Private Sub BUSCAR_E_ESCREVER_UMA_CATEGORIA(Codigo50 As String)
        ' A requested code of "Novo" marks add mode, so nothing is loaded into the fields then.
        If Codigo50 <> "Novo" Then
            'Preenchê-lo para alteração
            Dim Classe As New UnidadeProduto
            ' The unit's current values are copied into the fields, so the edit panel opens
            ' already filled.
            Classe = UnidadeProduto.BUSCAR_UMA_UNIDADE(rodapeStringDeConexao.Text, Codigo50)

            ' Writing a real code here instead of "Novo" makes CADASTRAR_OU_ACTUALIZAR call
            ' ACTUALIZAR for this unit.
            rodapeCodigoCategoria.Text = Classe.Codigo_Unidade
            textoDesignacao.Text = Classe.Designacao
            textoAbreviatura.Text = Classe.Abreviatura

            panelTopo.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Clears and refills the grid with all units. The row layout is column 0 a row number, 1 code,
    ''' 2 designation, 3 abbreviation, 4 edit image, 5 delete image, 6 state and 7 linked-product
    ''' count. EDITAR_ou_excluir and PINTAR_TABELA_INSERCAO depend on these positions.
    ''' </summary>
    Private Sub CARREGAR_TABELA_GERAL()
        Dim ColecaoUnidades As New List(Of UnidadeProduto)
        ColecaoUnidades = UnidadeProduto.Listar_Todas_Categorias(rodapeStringDeConexao.Text)

        Tabela.Rows.Clear()

        Dim cod_contador As Integer = 0
        Dim totalUnidades As Double = 0.0

        Dim abreviatura As String
        Dim codigoUnidade As String
        Dim designacao As String
        Dim estado As String
        Dim cod_contador_string As String
        Dim totalDeProdutosLigados As Integer

        For Each Unidade As UnidadeProduto In ColecaoUnidades
            cod_contador = cod_contador + 1

            ' Rows are numbered from 1 in list order, and each number is passed to the converter
            ' with a length of 2.
            cod_contador_string = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(cod_contador, 2)
            codigoUnidade = Unidade.Codigo_Unidade
            designacao = Unidade.Designacao
            abreviatura = Unidade.Abreviatura
            estado = "Normal"

            ' One count call is made per unit, so 20 units cost one list call plus 20 count calls.
            totalDeProdutosLigados = UnidadeProduto.QUANTOS_PRODUTOS_TEM_ESTA_UNIDADE_A_GROSSO(rodapeStringDeConexao.Text, codigoUnidade)

            ' ImageList1 images 0 and 1 fill the edit and delete columns, which is why clicks on
            ' columns 4 and 5 act as buttons.
            Tabela.Rows.Add(cod_contador_string, codigoUnidade, designacao, abreviatura, ImageList1.Images.Item(0), ImageList1.Images.Item(1), estado, totalDeProdutosLigados)
        Next

        ' Clears the selection that adding rows can leave behind, so no row shows as selected
        ' after a reload.
        Tabela.ClearSelection()
        PINTAR_TABELA_INSERCAO()
    End Sub

    ''' <summary>
    ''' Builds the same row layout as CARREGAR_TABELA_GERAL, but lists only the units that the
    ''' approximate-name query returns for the filter text.
    ''' </summary>
    Private Sub CARREGAR_TABELA_POR_NOME()
        Dim ColecaoUnidades As New List(Of UnidadeProduto)
        ColecaoUnidades = UnidadeProduto.Listar_Todas_Categorias_Por_Nome_Aproximado(rodapeStringDeConexao.Text, textoFiltro.Text)

        Tabela.Rows.Clear()
        Dim cod_contador As Integer = 0
        Dim totalUnidades As Double = 0.0

        Dim abreviatura As String
        Dim codigoUnidade As String
        Dim designacao As String
        Dim estado As String
        Dim cod_contador_string As String
        Dim totalDeProdutosLigados As Integer

        For Each Unidade As UnidadeProduto In ColecaoUnidades
            cod_contador = cod_contador + 1

            cod_contador_string = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(cod_contador, 2)
            codigoUnidade = Unidade.Codigo_Unidade
            designacao = Unidade.Designacao
            abreviatura = Unidade.Abreviatura
            estado = "Normal"
            totalDeProdutosLigados = UnidadeProduto.QUANTOS_PRODUTOS_TEM_ESTA_UNIDADE_A_GROSSO(rodapeStringDeConexao.Text, codigoUnidade)

            Tabela.Rows.Add(cod_contador_string, codigoUnidade, designacao, abreviatura, ImageList1.Images.Item(0), ImageList1.Images.Item(1), estado, totalDeProdutosLigados)
        Next

        Tabela.ClearSelection()
        PINTAR_TABELA_INSERCAO()
    End Sub

#End Region

    Private Sub F03UnidadeProduto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The footer text is converted to Boolean, so it must read like "True" or "False" or the
        ' conversion throws.
        RODAPE.Visible = rodapeEstamosEmTeste.Text

        CARREGAR_TABELA_GERAL()
    End Sub

    ''' <summary>
    ''' Works from the first selected cell. A click in column 4 edits, a click in column 5 deletes,
    ''' and a click in any other column does nothing.
    ''' </summary>
    Private Sub EDITAR_ou_excluir()
        If Tabela.SelectedCells.Count = 0 Then Exit Sub

        Dim IndiceLinha As Integer = Tabela.SelectedCells(0).RowIndex
        ' Columns 4 and 5 must match the image positions in the loaders' Rows.Add calls.
        Dim Coluna_do_Botao_de_editar As Integer = 4 'testar qual é a coluna do botão no datagrid
        Dim Coluna_do_Botao_de_excluir As Integer = Coluna_do_Botao_de_editar + 1

        If Tabela.SelectedCells(0).ColumnIndex = Coluna_do_Botao_de_editar Then
            ' The code comes from column 1 and the designation from column 2, as the loaders place
            ' them.
            Dim codigo_no_grid As String = Tabela.Rows(IndiceLinha).Cells(1).Value.ToString 'buscar o código na coluna determinada
            ' The standard-unit test compares the designation, case-insensitive, with UN, UNIDADE
            ' and UNIDADES, and also blocks code "0".
            Dim designacao_no_grid As String = Tabela.Rows(IndiceLinha).Cells(2).Value.ToString 'buscar a designação na coluna determinada

            'Não se pode editar a unidade padrão
            If UCase(designacao_no_grid) <> "UN" And UCase(designacao_no_grid) <> "UNIDADE" And UCase(designacao_no_grid) <> "UNIDADES" And codigo_no_grid <> "0" Then
                Dim designacao_no_grid_texto As String = Tabela.Rows(IndiceLinha).Cells(Coluna_do_Botao_de_excluir).Value.ToString

                '...IR ALTERAR ESTA UNIDADE. Preenchê-la para alteração
                BUSCAR_E_ESCREVER_UMA_CATEGORIA(codigo_no_grid)
                ' Reloads every unit, so any active name filter stops applying to the grid.
                CARREGAR_TABELA_GERAL()
            Else
                'Exibir uma mensagem avisando que esta unidade não pode ser alterada
                Dim MyMessage As String

                ' Shown when the designation is UN, UNIDADE or UNIDADES in any case, or when the
                ' code is "0".
                MyMessage = "Esta é a unidade padrã."
                MyMessage += vbCrLf & "Ela não pode ser alterada."
                MessageBox.Show(MyMessage, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        ElseIf Tabela.SelectedCells(0).ColumnIndex = Coluna_do_Botao_de_excluir Then
            Dim total_de_produtos_ligados As String

            ' Reads the count that the loaders stored in column 7.
            total_de_produtos_ligados = Tabela.Rows(IndiceLinha).Cells(7).Value 'total de produtos ligados à unidade

            ' Deletion is offered only when the linked-product count is 0 or less.
            If CDbl(total_de_produtos_ligados) <= 0 Then 'neste caso, excluir a unidade em questão.
                Dim codigo_no_grid As String = Tabela.Rows(IndiceLinha).Cells(1).Value.ToString

                ' Only a Yes answer goes on to delete.
                If MessageBox.Show("Tem certeza de que deseja excluir esta unidade?", "Confirmação de eliminação", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    ' A True result reloads the grid. False leaves the grid as it was and shows an
                    ' error.
                    Dim resultado As Boolean = UnidadeProduto.EXCLUIR(rodapeStringDeConexao.Text, codigo_no_grid)
                    If resultado Then
                        Dim MyMessage As String = "A unidade foi excluída com sucesso!"
                        MessageBox.Show(MyMessage, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        CARREGAR_TABELA_GERAL()
                    Else
                        Dim MyMessage As String
                        MyMessage = "A operação não foi bem sucedida!"
                        MyMessage += vbCrLf & "Tente novamente."
                        MessageBox.Show(MyMessage, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            Else
                '   Esta unidade possui produtos ligados a ela.
                '   Portanto, não pode ser excluída.

                Dim MyMessage As String
                ' With a count of 3 the message reads "Esta unidade possui (3) produto (s)...".
                MyMessage = "Esta unidade possui (" & total_de_produtos_ligados & ") produto (s) ligado (s) à ela!"
                MyMessage += vbCrLf & "Portanto, não pode ser excluída. Ou remova primeito o (s) produto (s) desta categoria."
                MessageBox.Show(MyMessage, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    Private Sub textoFiltro_TextChanged(sender As Object, e As EventArgs) Handles textoFiltro.TextChanged
        ' Each change to the filter text, including clearing it, runs a new query and rebuilds the
        ' grid.
        CARREGAR_TABELA_POR_NOME()
    End Sub

    Private Sub Tabela_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Tabela.CellClick
        ' Any cell click goes to the edit-or-delete dispatch, which ignores clicks outside columns
        ' 4 and 5.
        EDITAR_ou_excluir()
    End Sub

    Private Sub botaoAdd_Click(sender As Object, e As EventArgs) Handles botaoAdd.Click
        IR_PARA_ADICIONAR()
    End Sub

    Private Sub IR_PARA_ADICIONAR()
        ' Enters add mode: shows the panel, empties both fields and sets the "Novo" marker read by
        ' CADASTRAR_OU_ACTUALIZAR.
        panelTopo.Visible = True
        textoDesignacao.Text = ""
        textoAbreviatura.Text = ""
        rodapeCodigoCategoria.Text = "Novo"
    End Sub

    Private Sub BunifuThinButton22_Click(sender As Object, e As EventArgs) Handles BunifuThinButton22.Click
        ' Closes the form without saving.
        Me.Close()
    End Sub

    ''' <summary>
    ''' The designation is rejected only when it is empty or a single space, so "  " (two spaces)
    ''' passes. The comment saved with the unit is always "Sem comentário".
    ''' </summary>
    Private Sub CADASTRAR_OU_ACTUALIZAR()
        If textoDesignacao.Text <> "" And textoDesignacao.Text <> " " Then
            Dim designacao As String = textoDesignacao.Text
            Dim abreviatura As String = textoAbreviatura.Text
            Dim Comentario As String = "Sem comentário"

            'Cadastrar esta Unidade de Produto
            If rodapeCodigoCategoria.Text = "Novo" Then
                ' Inserts a new unit. The ADICIONAR call carries no code.
                Dim result As Boolean = UnidadeProduto.ADICIONAR(rodapeStringDeConexao.Text, designacao, Comentario, abreviatura)
                If result Then
                    Dim MyMessage As String = "UNIDADE ADICIONADA COM SUCESSO!"
                    MessageBox.Show(MyMessage, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    ' Passes the saved designation to Aplicacao.ACTUALIZAR_CODIGO_DO_MOMENTO
                    ' before the grid is reloaded.
                    Aplicacao.ACTUALIZAR_CODIGO_DO_MOMENTO(designacao)

                    CARREGAR_TABELA_GERAL()
                    ' The panel is hidden only on success, so after a failure the typed values
                    ' stay for another try.
                    panelTopo.Visible = False
                Else
                    Dim MyMessage As String
                    MyMessage = "A operação não foi bem sucedida!"
                    MyMessage += vbCrLf & "Tente novamente."
                    MessageBox.Show(MyMessage, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else 'Alterar a unidade
                'actualizar a unidade de produtos na tabela correspondente
                Dim result As Boolean = UnidadeProduto.ACTUALIZAR(rodapeStringDeConexao.Text, rodapeCodigoCategoria.Text, designacao, Comentario, abreviatura)
                ' Success handling matches the insert branch: message,
                ' ACTUALIZAR_CODIGO_DO_MOMENTO, reload, then hide the panel.
                If result Then
                    'Escrever uma mensagem de sucesso
                    Dim MyMessage As String = "(1) UNIDADE FOI ACTUALIZADA COM SUCESSO!"
                    MessageBox.Show(MyMessage, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    Aplicacao.ACTUALIZAR_CODIGO_DO_MOMENTO(designacao)

                    CARREGAR_TABELA_GERAL()
                    panelTopo.Visible = False
                Else
                    Dim MyMessage As String
                    'Escrever mensagem de erro
                    MyMessage = "A operação não foi bem sucedida!"
                    MyMessage += vbCrLf & "Tente novamente."
                    MessageBox.Show(MyMessage, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Else
            Dim MyMessage As String
            'Escrever mensagem de erro
            MyMessage = "Por favor, informe o nome da unidade!"
            MessageBox.Show(MyMessage, "Validação de formulários", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Returns focus to the empty designation field.
            textoDesignacao.Focus()
        End If
    End Sub

    Private Sub BunifuThinButton21_Click(sender As Object, e As EventArgs) Handles BunifuThinButton21.Click
        ' The save button submits through CADASTRAR_OU_ACTUALIZAR, the same routine the Enter key
        ' uses.
        CADASTRAR_OU_ACTUALIZAR()
    End Sub

    Private Sub textoAbreviatura_KeyPress(sender As Object, e As KeyPressEventArgs) Handles textoAbreviatura.KeyPress
        ' Pressing Enter (character 13) in the abbreviation field submits the form, just like the
        ' save button.
        If e.KeyChar = Chr(13) Then
            CADASTRAR_OU_ACTUALIZAR()
        End If
    End Sub

    Private Sub opcaoAddNova_Click(sender As Object, e As EventArgs) Handles opcaoAddNova.Click
        ' This menu option enters add mode the same way botaoAdd does.
        IR_PARA_ADICIONAR()
    End Sub
End Class
