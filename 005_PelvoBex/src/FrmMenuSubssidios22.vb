''' <summary>
''' Maintains subsidy categories in a form that switches between a list and an edit panel. On load,
''' and after each successful delete, CARREGAR_TABELA refills the grid from dd1. After each save it
''' does the same. Column 1 of the grid holds the category code, and editing and deleting read it
''' back as the record key. The new and edit paths both fill the edit panel and show it through
''' MOSTRAR_ESCONDER. The text "Novo" in the code box later makes GRAVAR_DADOS insert rather than
''' update. VALIDAR_FORMULARIO runs on every change to the designation, the discount flag or the
''' minimum value.
''' </summary>
Public Class FrmMenuSubssidios22
    ''' <summary>
    ''' Shared data object built from the connection string; every list, fetch, insert, update and
    ''' delete in this form goes through it.
    ''' </summary>
    Dim dd1 As New Lanrobex.CategoriaSubssidio(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    ''' <summary>
    ''' Validates again before writing. Whether the write succeeds or fails, it then hides the panel
    ''' and reloads the grid.
    ''' </summary>
    Private Sub GRAVAR_DADOS()

        If (VALIDAR_FORMULARIO()) Then

            Dim designacao As String = textoDesignacao.Text
            Dim descontavel As Boolean
            Dim valor_Minimo As Double
            ' Validation already requires a numeric minimum when the box is checked, so this
            ' follows the checkbox. Unchecked stores descontavel False and minimum 0 whatever text
            ' is left in the box.
            If selectorDescontavel.Checked = True And IsNumeric(textoValorMinimo.Text) Then
                descontavel = True
                valor_Minimo = CType(textoValorMinimo.Text, Double)
            Else
                descontavel = False
                valor_Minimo = 0
            End If


            ' Comment and periodicity are fixed here because the form has no fields for them.
            Dim comentario As String = "Sem comentários!"
            Dim periodicidade As String = "Mês"

            ' The comparison ignores case, so the "Novo" written by PREPARAR_PARA_NOVO_REGISTO
            ' selects insertion. Any other text is sent to ACTUALIZAR as an existing code.
            If UCase(textoCodigoCategoria.Text) = "NOVO" Then

                ' The flag is passed as the text CStr gives ("True" or "False"). A non-empty
                ' returned code is read as success.
                Dim Codigo_final As String = dd1.ADICIONAR(designacao, CStr(descontavel), valor_Minimo, periodicidade, comentario)
                If Codigo_final.Length > 0 Then
                    MessageBox.Show("Dados gravados com sucesso!", "ANGOGESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Else
                    MessageBox.Show("Falha ao gravar os dados!", "ANGOGESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If
            Else
                Dim codigo_enviado As String = textoCodigoCategoria.Text
                ' The update result is turned into text and back with CBool, which recovers the
                ' original True or False.
                Dim c_ret As String = CStr(dd1.ACTUALIZAR(codigo_enviado, designacao, descontavel, valor_Minimo, periodicidade, comentario))
                If CBool(c_ret) = True Then
                    MessageBox.Show("Dados gravados com sucesso!", "ANGOGESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Else
                    MessageBox.Show("Falha ao gravar os dados!", "ANGOGESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If


            End If
            MOSTRAR_ESCONDER(False)

            CARREGAR_TABELA()

        Else
            MessageBox.Show("Os campos não foram devidamente preechidos!")
        End If

    End Sub
    ''' <summary>
    ''' Loads the selected record into the edit panel and shows it. Anything other than exactly one
    ''' selected row gets an error message instead.
    ''' </summary>
    Private Sub EDITAR_ESTE_REGISTO()
        If Tabela.SelectedRows.Count = 1 Then
            ' Column 1 holds the code written by CARREGAR_TABELA; column 0 is only the running
            ' number.
            Dim Codigo_75 As String = CStr(Tabela.SelectedRows(0).Cells(1).Value)
            Dim yyy As New Lanrobex.CategoriaSubssidio(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            yyy = dd1.BUSCAR_UMA_CATEGORIA_DE_SUBSSIDIO(Codigo_75)
            textoCodigoCategoria.Text = yyy.Codigo
            textoDesignacao.Text = yyy.Designacao
            ' Changing Checked fires selectorDescontavel_CheckedChanged, which validates against
            ' whatever minimum text is in the box at that moment.
            selectorDescontavel.Checked = yyy.Descontavel
            ' For a non-discountable record the minimum value box is left as it was.
            If yyy.Descontavel = True Then
                textoValorMinimo.Text = CStr(yyy.Valor_Minimo)
            End If
            ' Validation runs again explicitly so the save button and caption match the loaded
            ' values even when no change event fired.
            VALIDAR_FORMULARIO()
            ' The code box is set again from the grid value, so ACTUALIZAR later receives the key
            ' shown in the table.
            textoCodigoCategoria.Text = Codigo_75
            Me.MOSTRAR_ESCONDER(True)

        Else
            MessageBox.Show("Por favor, seleccione um registo", "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub
    ''' <summary>
    ''' Checks the designation first. Only when the record is discountable does it then require the
    ''' minimum to be numeric and strictly positive. Each branch sets the save button, the colours
    ''' and the caption to agree with the returned result. For example, checked with "0" disables
    ''' saving with the positive-value message. Checked with "12.5" enables it. Unchecked is
    ''' accepted whatever the box holds.
    ''' </summary>
    Private Function VALIDAR_FORMULARIO() As Boolean

        Dim resultado As Boolean = False

        If (Torvalor.Validar.Nome_com_mais_de_1_caracteres(textoDesignacao.Text)) Then
            textoDesignacao.ForeColor = Color.Black
            If selectorDescontavel.Checked = True Then
                Dim testeee_valor As Boolean = IsNumeric(textoValorMinimo.Text)
                If testeee_valor = True Then
                    Dim valoreee As Double = CType(textoValorMinimo.Text, Double)
                    If valoreee > 0 Then

                        botaoGravar.Enabled = True
                        legendaValidacao.Text = ""
                        textoValorMinimo.ForeColor = Color.Black
                        legendaValidacao.ForeColor = Color.Green
                        legendaValidacao.Visible = False
                        resultado = True
                    Else
                        botaoGravar.Enabled = False
                        legendaValidacao.Text = "O valor deve ser positivo!"
                        textoValorMinimo.ForeColor = Color.Red
                        legendaValidacao.ForeColor = Color.Red
                        legendaValidacao.Visible = True
                        resultado = False
                    End If
                Else
                    botaoGravar.Enabled = False
                    legendaValidacao.Text = "Por favor, informe um valor numérico!"
                    textoValorMinimo.ForeColor = Color.Red
                    legendaValidacao.ForeColor = Color.Red
                    legendaValidacao.Visible = True
                    resultado = False
                End If
            Else
                ' A non-discountable record is valid here. The purple caption stays visible as
                ' information rather than as an error.
                botaoGravar.Enabled = True
                legendaValidacao.Text = "Subsídio não susceptível a descontos"
                textoValorMinimo.ForeColor = Color.Black
                legendaValidacao.ForeColor = Color.Purple
                legendaValidacao.Visible = True
                resultado = True
            End If
        Else
            botaoGravar.Enabled = False
            legendaValidacao.Text = "Por favor defina a designação do subssidio"
            textoDesignacao.ForeColor = Color.Red
            textoValorMinimo.ForeColor = Color.Black
            legendaValidacao.ForeColor = Color.Red
            legendaValidacao.Visible = True
            resultado = False
        End If

        Return resultado
    End Function

    ''' <summary>
    ''' Checks that exactly one row is selected before asking for confirmation. It then deletes by
    ''' the code in column 1 and reloads the grid only on success.
    ''' </summary>
    Private Sub EXCLUIR()

        If (Tabela.SelectedRows.Count = 1) Then

            Dim result As Boolean = MessageBox.Show("Tem certeza de que deseja excluir este registo?", "Confirmação de exclusão!", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes
            If result = True Then

                Dim earoid As String = CStr(Tabela.SelectedRows(0).Cells(1).Value)
                Dim result2 As Boolean = dd1.EXCLUIR(earoid)

                If result2 = True Then
                    Dim YYY_84 As String = "REGISTO EXCLUÍDO COM SUCESSO!"
                    MessageBox.Show(YYY_84, "JALNEVAN/Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    CARREGAR_TABELA()
                Else
                    Dim YYY_85 As String = "Não foi possível excluir o registo!" + vbCrLf + _
                                           "Seleccione o registo e tente novamente."
                    MessageBox.Show(YYY_85, "JALNEVAN/Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If


            End If
        Else
            Dim YYY_84 As String = "Por favor seleccione um registo!"
            MessageBox.Show(YYY_84, "JALNEVAN/Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    ''' <summary>
    ''' Clears and rebuilds all rows. The first column is a counter starting at 1, so three
    ''' categories show 1, 2, 3 whatever their codes are.
    ''' </summary>
    Private Sub CARREGAR_TABELA()
        Me.Tabela.Rows.Clear()
        Dim CategoriasDeSubssidios As New List(Of Lanrobex.CategoriaSubssidio)
        CategoriasDeSubssidios = dd1.LISTAR_SUBSSIDIOS_RESUMIDAMENTE()
        Dim contador As Integer = 0
        For Each YYY_85 As Lanrobex.CategoriaSubssidio In CategoriasDeSubssidios
            contador = contador + 1
            Dim data1 As String = YYY_85.Codigo
            Dim data2 As String = YYY_85.Designacao
            Tabela.Rows.Add(contador, data1, data2)
        Next
        ' Leaves no row selected, so editing or deleting needs the user to pick a row again.
        Tabela.ClearSelection()

    End Sub

    ''' <summary>
    ''' Colours all five cells of a row blue when column 4 converts to True and red otherwise. CBool
    ''' needs that cell to hold a value it can convert.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()
        Dim desi As New DataGridViewCellStyle


        For i As Integer = 0 To Tabela.Rows.Count - 1

            Dim cddd As Color = Color.Black
            If CBool(Tabela.Rows(i).Cells(4).Value) Then
                cddd = Color.Blue
            Else
                cddd = Color.Red
            End If
            Tabela.Rows(i).Cells(0).Style.ForeColor = cddd
            Tabela.Rows(i).Cells(1).Style.ForeColor = cddd
            Tabela.Rows(i).Cells(2).Style.ForeColor = cddd
            Tabela.Rows(i).Cells(3).Style.ForeColor = cddd
            Tabela.Rows(i).Cells(4).Style.ForeColor = cddd

        Next
    End Sub

    ''' <summary>
    ''' True shows the edit panel and hides the top bar; False does the reverse, so one of the two
    ''' is visible at a time.
    ''' </summary>
    Private Sub MOSTRAR_ESCONDER(ByVal Codigo50 As Boolean)
        contentorCentralCONTEUDO.Visible = Codigo50
        contentorTOPO.Visible = Not (Codigo50)
    End Sub

    Private Sub FrmMenuSubssidios22_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The footer is shown only when the shared test flag is set.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        CARREGAR_TABELA()

    End Sub
    ''' <summary>
    ''' Asks for confirmation before checking the selection. A confirmed request with no single row
    ''' selected therefore ends in the selection error.
    ''' </summary>
    Private Sub EXCLUIR_REGISTO()
        If MessageBox.Show("Tem certeza de que deseja excluir esta função?", "JALNEVAN/Notificação", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
            Dim resultado_da_operação As Boolean
            If Tabela.SelectedRows.Count = 1 Then
                Dim codigo_de_registo As String = CStr(Tabela.SelectedRows(0).Cells(1).Value)
                resultado_da_operação = dd1.EXCLUIR(codigo_de_registo)
                If resultado_da_operação = True Then
                    MessageBox.Show("O registo foi excluído com sucesso!", "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    CARREGAR_TABELA()
                Else
                    MessageBox.Show("Falha ao tentar excluir o registo!", "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            Else
                MessageBox.Show("Por favor, seleccione um registo", "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If
        End If


    End Sub


    Private Sub itemNovo_Click(sender As Object, e As EventArgs) Handles itemNovo.Click
        PREPARAR_PARA_NOVO_REGISTO()
    End Sub
    ''' <summary>
    ''' Clears the panel for a new entry. The "Novo" code marks the record for insertion in
    ''' GRAVAR_DADOS.
    ''' </summary>
    Private Sub PREPARAR_PARA_NOVO_REGISTO()
        MOSTRAR_ESCONDER(True)
        selectorDescontavel.Checked = False
        textoValorMinimo.Text = ""
        textoDesignacao.Text = ""
        textoCodigoCategoria.Text = "Novo"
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
        GRAVAR_DADOS()
    End Sub

    ''' <summary>
    ''' Closes the panel without saving. The fields keep their text until the next new or edit
    ''' action.
    ''' </summary>
    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        MOSTRAR_ESCONDER(False)
        Tabela.ClearSelection()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        EXCLUIR_REGISTO()
    End Sub

    ''' <summary>
    ''' Hides the validation caption while the designation is being typed.
    ''' </summary>
    Private Sub textoDesignacao_Enter(sender As Object, e As EventArgs)
        legendaValidacao.Visible = False

    End Sub

    ''' <summary>
    ''' Shows the caption again if the designation was left empty.
    ''' </summary>
    Private Sub textoDesignacao_Leave(sender As Object, e As EventArgs)
        If textoDesignacao.Text = "" Then
            legendaValidacao.Visible = True
        End If
    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub EditarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditarToolStripMenuItem.Click
        EDITAR_ESTE_REGISTO()
    End Sub


    ''' <summary>
    ''' Validating on each keystroke keeps the save button in step with the typed minimum.
    ''' </summary>
    Private Sub textoValorMinimo_TextChanged(sender As Object, e As EventArgs) Handles textoValorMinimo.TextChanged
        VALIDAR_FORMULARIO()

    End Sub

    Private Sub textoDesignacao_TextChanged(sender As Object, e As EventArgs) Handles textoDesignacao.TextChanged
        VALIDAR_FORMULARIO()

    End Sub

    ''' <summary>
    ''' Toggling the flag decides whether the minimum value is checked at all.
    ''' </summary>
    Private Sub selectorDescontavel_CheckedChanged(sender As Object, e As EventArgs) Handles selectorDescontavel.CheckedChanged
        VALIDAR_FORMULARIO()

    End Sub

    ''' <summary>
    ''' Help message explaining that the minimum is the amount from which the subsidy becomes
    ''' subject to IRT and INSS deductions.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Dim qw1 As String = "Se este subssídio é susceptível a desconto (IRT e INSS)"
        Dim qw2 As String = "Então indique, até quanto ele começa a ser descontável."
        Dim QW3 As String = qw1 + vbCrLf + qw2
        MessageBox.Show(QW3, "Inormação de ajuda", MessageBoxButtons.OK, MessageBoxIcon.None)
    End Sub

    ''' <summary>
    ''' Reloads the grid on demand, which also clears the current selection.
    ''' </summary>
    Private Sub RecarregarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RecarregarToolStripMenuItem.Click
        CARREGAR_TABELA()
    End Sub
End Class
