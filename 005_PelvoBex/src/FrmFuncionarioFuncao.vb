''' <summary>
''' Lets the user browse, create, edit and delete employee roles through one grid and one editing
''' panel. LISTAR_TUDO and LISTAR_POR_NOME fill the grid, leaving out any role named NENHUMA, and
''' PINTAR_TABELA_INSERCAO then colours each row by its employee count. MOSTRAR_ESCONDER swaps the
''' grid area for the editing panel. The footer label rodapeCodigoFuncao holds either "Novo" or the
''' code of the role being edited, and GRAVAR reads it to choose between adding and updating.
''' VALIDAR_DESIGNACAO runs on every field change and again before saving, so the panel shows its
''' verdict while the user types.
''' </summary>
Public Class FrmFuncionarioFuncao
    ''' <summary>
    ''' Created once with the connection string when the form is built. Every list, lookup, add,
    ''' update, delete and duplicate-name check on this form goes through this one instance.
    ''' </summary>
    Dim dd As New Lanrobex.FuncaoFuncionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    ''' <summary>
    ''' Colours all five cells of a row green when its employee count in cell 4 is above zero, and
    ''' black otherwise, so roles in use stand out.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()
        Dim Visual_da_tabela As DataGridViewCellStyle = New DataGridViewCellStyle
        For N = 0 To Tabela.Rows.Count - 1
            Dim Cor As Color = Color.Black
            ' The count is read as a string and compared with 0 through VB's implicit numeric
            ' conversion. A row showing 3 turns green; a row showing 0 stays black.
            Dim ha_funcionarios_nessa_funcao As String = Tabela.Rows(N).Cells(4).Value
            If ha_funcionarios_nessa_funcao > 0 Then
                Cor = Color.Green
            Else
                Cor = Color.Black
            End If
            Tabela.Rows(N).Cells(0).Style.ForeColor = Cor
            Tabela.Rows(N).Cells(1).Style.ForeColor = Cor
            Tabela.Rows(N).Cells(2).Style.ForeColor = Cor
            Tabela.Rows(N).Cells(3).Style.ForeColor = Cor
            Tabela.Rows(N).Cells(4).Style.ForeColor = Cor
        Next
    End Sub

    ''' <summary>
    ''' Clears the grid and rebuilds it from the full list of roles. The column order (position,
    ''' code, name, subsidy, count) is relied on elsewhere: edit and delete read cell 1 as the code,
    ''' and painting and delete read cell 4 as the count.
    ''' </summary>
    Private Sub LISTAR_TUDO()
        Dim COLECCAO_FUNCAO As New List(Of Lanrobex.FuncaoFuncionario)
        COLECCAO_FUNCAO = dd.LISTAR_FUNCOES_DE_FUNCIONARIOS
        Tabela.Rows.Clear()
        Dim conta As Integer = 0
        For Each U In COLECCAO_FUNCAO
            ' The upper-cased comparison hides the placeholder role NENHUMA in any casing. Because
            ' conta only grows for rows that are shown, positions run without gaps, e.g. 1, 2, 3
            ' even if NENHUMA sits between them in the list.
            If UCase(U.Designacao) <> "NENHUMA" Then
                '
                conta = conta + 1
                ' The position is the running counter, passed to the helper with a length of 2.
                Dim vPOSICAO As String = Torvalor.Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(conta, 2)
                Dim vCodigo_Funcao As String = U.Codigo_Funcao
                ' Formats the subsidy with the helper, using currency code AOA and the other fixed
                ' arguments shown.
                Dim subssidionovoformato As String = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(U.SubssidioMensal, False, "AOA", 4)
                ' Each role asks for its own employee count, so one call is made per listed row.
                Dim Quantos_funcionarios_existem As Integer = U.QUANTOS_FUNCIONARIOS_EXISTEM_NESTA_FUNCAO(vCodigo_Funcao)
                Tabela.Rows.Add(vPOSICAO,
                                vCodigo_Funcao,
                                U.Designacao,
                                subssidionovoformato,
                                Quantos_funcionarios_existem
                                )
            End If
        Next
        ' No row is left selected after a reload, so edit and delete refuse to act until the user
        ' picks one.
        Tabela.ClearSelection()
        ' Painting has to follow the row additions, because it reads the cells those additions
        ' just filled.
        PINTAR_TABELA_INSERCAO()
    End Sub

    ''' <summary>
    ''' Builds rows exactly as LISTAR_TUDO does, but over the roles returned for the given name. A
    ''' change to the columns or the NENHUMA filter must be made in both methods.
    ''' </summary>
    Private Sub LISTAR_POR_NOME(Designacao50 As String)


        Dim COLECCAO_FUNCAO As New List(Of Lanrobex.FuncaoFuncionario)
        COLECCAO_FUNCAO = dd.LISTAR_POR_NOME(Designacao50)
        Tabela.Rows.Clear()
        Dim conta As Integer = 0
        For Each U In COLECCAO_FUNCAO
            If UCase(U.Designacao) <> "NENHUMA" Then
                '
                conta = conta + 1
                Dim vPOSICAO As String = Torvalor.Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(conta, 2)
                Dim vCodigo_Funcao As String = U.Codigo_Funcao
                Dim subssidionovoformato As String = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(U.SubssidioMensal, False, "AOA", 4)
                Dim Quantos_funcionarios_existem As Integer = U.QUANTOS_FUNCIONARIOS_EXISTEM_NESTA_FUNCAO(vCodigo_Funcao)
                Tabela.Rows.Add(vPOSICAO,
                                vCodigo_Funcao,
                                U.Designacao,
                                subssidionovoformato,
                                Quantos_funcionarios_existem
                                )
            End If
        Next
        Tabela.ClearSelection()
        PINTAR_TABELA_INSERCAO()
    End Sub

    ''' <summary>
    ''' Copies the looked-up role into the editing fields. Each assignment raises that field's
    ''' TextChanged, so validation runs once per field as they are written.
    ''' </summary>
    Private Sub BUSCAR_E_ESCREVER(Codigo50 As String)
        Dim Funcao_de_funcionario As New Lanrobex.FuncaoFuncionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Funcao_de_funcionario = dd.BUSCAR_UMA_FUNCAO_POR_CODIGO(Codigo50)
        textoDesignacao.Text = Funcao_de_funcionario.Designacao
        textoIdadeMinima.Text = Funcao_de_funcionario.IdadeMinima
        textoIdadeMaxima.Text = Funcao_de_funcionario.IdadeMaxima
        textoSubssidio.Text = Funcao_de_funcionario.SubssidioMensal
        textoTempoMinimo.Text = Funcao_de_funcionario.TempoMinimoTrabalho
    End Sub

    ''' <summary>
    ''' True shows the editing panel and hides the top bar; False does the reverse.
    ''' </summary>
    Private Sub MOSTRAR_ESCONDER(Codigo50 As Boolean)
        contentorCentralCONTEUDO.Visible = Codigo50
        contentorTOPO.Visible = Not Codigo50
    End Sub

    ''' <summary>
    ''' Saves the panel's contents only when a final validation passes. The footer text decides
    ''' between adding and updating.
    ''' </summary>
    Private Sub GRAVAR()
        If VALIDAR_DESIGNACAO() = True Then
            Dim ENVIO_DE_DADOS As String
            Dim Designacao50 As String = textoDesignacao.Text
            Dim IdadeMinima As String = textoIdadeMinima.Text
            Dim IdadeMaxima As String = textoIdadeMaxima.Text
            ' The minimum time and the subsidy rely on VB's implicit conversion of the text, which
            ' VALIDAR_DESIGNACAO has just checked with IsNumeric. The ages stay as text.
            Dim TempoMinimoTrabalho As Integer = textoTempoMinimo.Text
            Dim Subssidio_mensal As Double = textoSubssidio.Text
            Dim Comentario As String = "Sem comentário"
            ' Upper-casing matches the "Novo" that PREPARAR_PARA_NOVO_REGISTO writes to the
            ' footer.
            If UCase(rodapeCodigoFuncao.Text) = "NOVO" Then


                ENVIO_DE_DADOS = dd.ADICIONAR_FUNCAO(Designacao50,
                                                     TempoMinimoTrabalho,
                                                     IdadeMinima,
                                                     IdadeMaxima,
                                                     Subssidio_mensal,
                                                     Comentario
                                                     )
                ' ADICIONAR_FUNCAO returns text that is also kept as the current code. Any result
                ' longer than one character counts as success.
                If ENVIO_DE_DADOS.Length > 1 Then
                    MessageBox.Show("Registo Gravado com sucesso", "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' The saved name and code are stored in String_do_momento and
                    ' Codigo_do_momento before the panel closes and the grid reloads.
                    String_do_momento = Designacao50
                    Codigo_do_momento = ENVIO_DE_DADOS
                    MOSTRAR_ESCONDER(False)
                    LISTAR_TUDO()
                Else
                    MessageBox.Show("Falha ao tenta gravar os dados", "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' On failure the panel stays open with the entered values, so the user can
                    ' retry.
                    MOSTRAR_ESCONDER(True)
                End If

            Else
                ' In edit mode the footer holds the role's code, placed there by
                ' EDITAR_ESTE_REGISTO.
                Dim COD As String = rodapeCodigoFuncao.Text
                Dim Quero_actualizar As Boolean = dd.ACTUALIZAR(COD,
                                                                Designacao50,
                                                                TempoMinimoTrabalho,
                                                                IdadeMinima,
                                                                IdadeMaxima,
                                                                Subssidio_mensal,
                                                                Comentario
                                               )
                If Quero_actualizar = True Then
                    MessageBox.Show("Registo Gravado com sucesso", "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    String_do_momento = Designacao50
                    Codigo_do_momento = COD
                    MOSTRAR_ESCONDER(False)
                    LISTAR_TUDO()
                Else
                    MessageBox.Show("Falha ao tenta gravar os dados", "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    MOSTRAR_ESCONDER(True)
                End If
            End If

        Else
            MessageBox.Show("Por favor preencha correctamento o formulário", "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub FrmFuncionarioFuncao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The footer showing the role code is visible only while SIGE_Estamos_em_teste is true.
        ' The "Novo"/code value it holds still drives saving either way.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        LISTAR_TUDO()
    End Sub
    Private Sub EDITAR_ESTE_REGISTO()
        ' Editing needs exactly one selected row. Cell 1 of that row holds the role code.
        If Tabela.SelectedRows.Count = 1 Then
            Dim SELECCIONADO As String = Tabela.SelectedRows(0).Cells(1).Value
            ' The footer is set before the fields are filled, so the validation their text changes
            ' run leaves this role out of the duplicate-name search, and on save it holds its code.
            rodapeCodigoFuncao.Text = SELECCIONADO
            BUSCAR_E_ESCREVER(SELECCIONADO)
            MOSTRAR_ESCONDER(True)
        Else
            MessageBox.Show("Por favor, seleccione um registo", "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub EXCLUIR_REGISTO()
        If Tabela.SelectedRows.Count = 1 Then
            ' Deletion is allowed only when the count in cell 4 is zero or below. A row showing 2
            ' gets the refusal message instead of the confirmation prompt.
            Dim SELECCIONADO As String = Tabela.SelectedRows(0).Cells(4).Value
            If SELECCIONADO <= 0 Then
                If MessageBox.Show("Tem certeza de que deseja excluir esta função?", "JALNEVAN/Notificação", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    Dim dado_a_excluir As String = Tabela.SelectedRows(0).Cells(1).Value
                    Dim excluido As Boolean = dd.EXCLUIR(dado_a_excluir)
                    If excluido Then
                        MessageBox.Show("O registo foi excluído com sucesso!", "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        LISTAR_TUDO()
                    Else
                        MessageBox.Show("Falha ao tentar excluir o registo!", "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' The grid is reloaded after a failed delete as well as after a successful
                        ' one.
                        LISTAR_TUDO()
                    End If
                End If
            Else
                Dim mensagem_de_apresentar As String = "Existem funcionários nesta função" & vbNewLine &
                    "Portanto, não poderá eliminar."
                MessageBox.Show(mensagem_de_apresentar, "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Else
            MessageBox.Show("Por favor, seleccione um registo", "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub itemNovo_Click(sender As Object, e As EventArgs) Handles itemNovo.Click
        PREPARAR_PARA_NOVO_REGISTO()
    End Sub
    ''' <summary>
    ''' Sets the defaults: ages 0 to 100, minimum time 0 and an empty subsidy, so validation flags
    ''' the subsidy until one is typed. The footer is set last, so the checks raised while these
    ''' fields change still use the previous footer value. GRAVAR validates again with "Novo" in
    ''' place.
    ''' </summary>
    Private Sub PREPARAR_PARA_NOVO_REGISTO()
        MOSTRAR_ESCONDER(True)
        textoDesignacao.Text = ""
        textoIdadeMinima.Text = "0"
        textoIdadeMaxima.Text = "100"
        textoTempoMinimo.Text = "0"
        textoSubssidio.Text = ""
        rodapeCodigoFuncao.Text = "Novo"
    End Sub
    Private Sub botaoNovo_Click(sender As Object, e As EventArgs) Handles botaoNovo.Click
        PREPARAR_PARA_NOVO_REGISTO()
    End Sub

    Private Sub botaoEditar_Click(sender As Object, e As EventArgs) Handles botaoEditar.Click
        EDITAR_ESTE_REGISTO()
    End Sub

    Private Sub Tabela_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Tabela.CellDoubleClick
        EDITAR_ESTE_REGISTO()
    End Sub

    Private Sub botaoGravar_Click(sender As Object, e As EventArgs) Handles botaoGravar.Click
        GRAVAR()
    End Sub

    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        ' Leaves the field values as they are; the next new or edit action overwrites them.
        MOSTRAR_ESCONDER(False)
        Tabela.ClearSelection()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        EXCLUIR_REGISTO()
    End Sub

    Private Sub EditarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditarToolStripMenuItem.Click
        EDITAR_ESTE_REGISTO()
    End Sub

    Private Sub RecarregarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RecarregarToolStripMenuItem.Click
        LISTAR_TUDO()
    End Sub
    ''' <summary>
    ''' Checks in a fixed order: the name is not empty, no other role has that name (the footer code
    ''' is passed for the comparison), the subsidy is numeric, then both ages and the minimum time
    ''' are numeric. The first check that fails writes its message to legendaValidacao2 and returns
    ''' False.
    ''' </summary>
    Private Function VALIDAR_DESIGNACAO() As Boolean
        Dim RESPOSTA_A_SER_DADA As Boolean = False
        If Torvalor.Validar.Qualquer_campo_de_texto_nao_vazio(textoDesignacao.Text) Then
            Dim PASSOU_DA_PRIMEIRA_VALIDACAO As Boolean = dd.EXISTE_UMA_FUNCAO_COM_ESTE_NOME_ALEM_DESTA(rodapeCodigoFuncao.Text, textoDesignacao.Text)
            If PASSOU_DA_PRIMEIRA_VALIDACAO = False Then
                textoDesignacao.ForeColor = Color.Black
                If IsNumeric(textoSubssidio.Text) Then
                    ' VB's And evaluates all three IsNumeric calls before combining them.
                    If IsNumeric(textoIdadeMinima.Text) And IsNumeric(textoIdadeMaxima.Text) And IsNumeric(textoTempoMinimo.Text) Then

                        ' Success hides the label and resets its text.
                        legendaValidacao2.Visible = False
                        legendaValidacao2.Text = "Tudo em dia"
                        RESPOSTA_A_SER_DADA = True
                    Else
                        legendaValidacao2.Visible = True
                        legendaValidacao2.Visible = True
                        legendaValidacao2.Text = "A idade ou o tempo de serviço informado não é válido!"
                        RESPOSTA_A_SER_DADA = False
                    End If
                Else
                    legendaValidacao2.Visible = True
                    legendaValidacao2.Visible = True
                    legendaValidacao2.Text = "O subsídio informado não é válido!"
                    RESPOSTA_A_SER_DADA = False
                End If
            Else
                legendaValidacao2.Visible = True
                ' The name turns red only for a duplicate. The empty-name branch below resets it
                ' to black.
                textoDesignacao.ForeColor = Color.Red
                legendaValidacao2.Visible = True
                legendaValidacao2.Text = "Este cargo de chefia já existe"
                RESPOSTA_A_SER_DADA = False
            End If
        Else
            legendaValidacao2.Visible = True
            textoDesignacao.ForeColor = Color.Black
            legendaValidacao2.Visible = True
            legendaValidacao2.Text = "Este nome de cargo não é válido"
            RESPOSTA_A_SER_DADA = False
        End If

        Return RESPOSTA_A_SER_DADA
    End Function
    ''' <summary>
    ''' Every field's TextChanged reruns the full validation, including the duplicate-name query
    ''' through dd, so each keystroke in any field triggers that query.
    ''' </summary>
    Private Sub textoDesignacao_TextChanged(sender As Object, e As EventArgs) Handles textoDesignacao.TextChanged
        VALIDAR_DESIGNACAO()
    End Sub

    Private Sub textoSubssidio_TextChanged(sender As Object, e As EventArgs) Handles textoSubssidio.TextChanged
        VALIDAR_DESIGNACAO()
    End Sub

    Private Sub textoIdadeMinima_TextChanged(sender As Object, e As EventArgs) Handles textoIdadeMinima.TextChanged
        VALIDAR_DESIGNACAO()
    End Sub

    Private Sub textoIdadeMaxima_TextChanged(sender As Object, e As EventArgs) Handles textoIdadeMaxima.TextChanged
        VALIDAR_DESIGNACAO()
    End Sub

    Private Sub textoTempoMinimo_TextChanged(sender As Object, e As EventArgs) Handles textoTempoMinimo.TextChanged
        VALIDAR_DESIGNACAO()
    End Sub

End Class
