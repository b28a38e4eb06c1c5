''' <summary>
''' Shows candidates in the grid tabela2 and drives their add, edit, hire and delete actions through
''' the single data object dd. The three listing routines all follow the same path: clear the grid,
''' fetch a list from dd, add one row per candidate (hired ones only when selectorMostrarContratados
''' is checked), recolor the rows, then clear the selection. Each row holds, in order, a running
''' number, the code, name, gender, BI, training area, category and status. The action routines read
''' the status from cell 7 and the code from cell 1 of the one selected row, and reject candidates
''' already hired. After a change they reload through LISTAR_TODOS_CANDIDATOS, which replaces any
''' search results on screen.
''' </summary>
Public Class Fz01MenuCandidato

    ''' <summary>
    ''' Created once with the form from the shared connection string, and used by every fetch and
    ''' write on this screen.
    ''' </summary>
    Private dd As Lanrobex.Candidato = New Lanrobex.Candidato(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    ' AQUI TEMOS OS CODIGOS DE FUNÇOES E VARIAVEIS DA CLASSE 


    ' AQUI TEMOS AS DIFERENTE SUB_rotinas

    Private Sub PINTAR_TABELA_INSERCAO()
        Dim estilosAqui As DataGridViewCellStyle = New DataGridViewCellStyle
        For i As Integer = 0 To tabela2.Rows.Count - 1

            ' Status sits at index 7 because it is the eighth value passed to Rows.Add. The match
            ' here is exact and case-sensitive, unlike the UCase checks elsewhere, so for example
            ' "contratado" stays black.
            Dim coluna As Integer = 7
            Dim cor As Color = Color.Black
            Select Case CStr(tabela2.Rows(i).Cells(coluna).Value)
                Case "Contratado"
                    cor = Color.Green
                Case "Excluído", "Excluido"
                    cor = Color.Red
            End Select

            ' Only cells 0 to 5 take the color; category and status keep the grid's default style.
            tabela2.Rows(i).Cells(0).Style.ForeColor = cor
            tabela2.Rows(i).Cells(1).Style.ForeColor = cor
            tabela2.Rows(i).Cells(2).Style.ForeColor = cor
            tabela2.Rows(i).Cells(3).Style.ForeColor = cor
            tabela2.Rows(i).Cells(4).Style.ForeColor = cor
            tabela2.Rows(i).Cells(5).Style.ForeColor = cor
        Next
    End Sub

    Private Sub LISTAR_TODOS_CANDIDATOS()

        ' Clearing first makes each call replace the grid contents instead of appending to them.
        tabela2.Rows.Clear()
        Dim listaTodosCandidatos As List(Of Lanrobex.Candidato) = New List(Of Lanrobex.Candidato)
        ' The same dd method serves the name search in LISTAR_POR_NOME; only the argument differs.
        listaTodosCandidatos = dd.LISTAR_TODOS_CANDIDATO_COM_TODOS_ATRIBUTOS("Todos")

        Dim contado As Integer = 0
        For Each candidatp As Lanrobex.Candidato In listaTodosCandidatos
            ' The counter rises for every candidate returned, shown or not, so hidden hired rows
            ' leave gaps. With three candidates where the second is hired and the checkbox is off,
            ' column 0 shows 1 and 3.
            contado += 1

            Dim CODIGO_FUNCIONARIO, NOME_FUNCIONARIO, GENERO, BI, AREADE_FORMACAO, CATEGORIA, ESTADO_FUNCIONARIO As String

            CODIGO_FUNCIONARIO = candidatp.Codigo_Funcionario
            NOME_FUNCIONARIO = candidatp.Nome
            BI = candidatp.BI
            AREADE_FORMACAO = candidatp.Area_Formacao
            GENERO = candidatp.Genero
            CATEGORIA = candidatp.CATEGORIA
            ESTADO_FUNCIONARIO = candidatp.Estado


            Dim A As Integer = 0
            ' Or evaluates both sides; the row is added when the uppercased status is anything but
            ' CONTRATADO, or when hired candidates are requested.
            If UCase(ESTADO_FUNCIONARIO) <> "CONTRATADO" Or selectorMostrarContratados.Checked Then
                tabela2.Rows.Add(contado, CODIGO_FUNCIONARIO, NOME_FUNCIONARIO, GENERO, BI, AREADE_FORMACAO, CATEGORIA, ESTADO_FUNCIONARIO)
            End If

        Next

        ' Painting runs after all rows exist because it walks tabela2.Rows. Clearing the selection
        ' means no row starts out selected, so the actions need an explicit pick.
        PINTAR_TABELA_INSERCAO()
        tabela2.ClearSelection()

    End Sub

    Private Sub LISTAR_CANDIDATOS_POR_B_I_ou_Codigo(Atributo50 As String, Valor50 As String)

        tabela2.Rows.Clear()
        Dim listaTodosCandidatos As List(Of Lanrobex.Candidato) = New List(Of Lanrobex.Candidato)
        ' Atributo50 is passed through unchanged; PESQUISAR_ESTATICAMENTE supplies either "Bi" or
        ' "CodigoCandidato".
        listaTodosCandidatos = dd.Listar_Candidatos_por_Atributo_estatico(Atributo50, Valor50)

        Dim contado As Integer = 0
        For Each candidatp As Lanrobex.Candidato In listaTodosCandidatos
            contado += 1

            Dim CODIGO_FUNCIONARIO, NOME_FUNCIONARIO, GENERO, BI, AREADE_FORMACAO, CATEGORIA, ESTADO_FUNCIONARIO As String

            CODIGO_FUNCIONARIO = candidatp.Codigo_Funcionario
            NOME_FUNCIONARIO = candidatp.Nome
            BI = candidatp.BI
            AREADE_FORMACAO = candidatp.Area_Formacao
            GENERO = candidatp.Genero
            CATEGORIA = candidatp.CATEGORIA
            ESTADO_FUNCIONARIO = candidatp.Estado

            Dim A As Integer = 0
            If UCase(ESTADO_FUNCIONARIO) <> "CONTRATADO" Or selectorMostrarContratados.Checked Then
                tabela2.Rows.Add(contado, CODIGO_FUNCIONARIO, NOME_FUNCIONARIO, GENERO, BI, AREADE_FORMACAO, CATEGORIA, ESTADO_FUNCIONARIO)
            End If

        Next

        PINTAR_TABELA_INSERCAO()
        tabela2.ClearSelection()
    End Sub

    Private Sub LISTAR_POR_NOME()

        tabela2.Rows.Clear()
        Dim listaTodosCandidatos As List(Of Lanrobex.Candidato) = New List(Of Lanrobex.Candidato)
        ' Runs on every keystroke while selectorNome is checked, so each character sent to dd
        ' triggers a fresh fetch and a full redraw.
        listaTodosCandidatos = dd.LISTAR_TODOS_CANDIDATO_COM_TODOS_ATRIBUTOS(textoPesquisa2.Text)

        Dim contado As Integer = 0
        For Each candidatp As Lanrobex.Candidato In listaTodosCandidatos
            contado += 1

            Dim CODIGO_FUNCIONARIO, NOME_FUNCIONARIO, GENERO, BI, AREADE_FORMACAO, CATEGORIA, ESTADO_FUNCIONARIO As String

            CODIGO_FUNCIONARIO = candidatp.Codigo_Funcionario
            NOME_FUNCIONARIO = candidatp.Nome
            BI = candidatp.BI
            AREADE_FORMACAO = candidatp.Area_Formacao
            GENERO = candidatp.Genero
            CATEGORIA = candidatp.CATEGORIA
            ESTADO_FUNCIONARIO = candidatp.Estado

            Dim A As Integer = 0
            If UCase(ESTADO_FUNCIONARIO) <> "CONTRATADO" Or selectorMostrarContratados.Checked Then
                tabela2.Rows.Add(contado, CODIGO_FUNCIONARIO, NOME_FUNCIONARIO, GENERO, BI, AREADE_FORMACAO, CATEGORIA, ESTADO_FUNCIONARIO)
            End If

        Next

        PINTAR_TABELA_INSERCAO()
        tabela2.ClearSelection()
    End Sub

    Private Sub PESQUISAR_ESTATICAMENTE()

        Dim Atributo33 As String
        Dim Valor33 As String
        Valor33 = textoPesquisa2.Text

        ' Anything other than the BI selector falls to the code search, including when
        ' selectorNome is the checked option.
        If selectorBI.Checked Then
            Atributo33 = "Bi"
        Else
            Atributo33 = "CodigoCandidato"
        End If


        LISTAR_CANDIDATOS_POR_B_I_ou_Codigo(Atributo33, Valor33)

    End Sub

    Private Sub EDITAR_REGISTO()
        ' Exactly one selected row is required; zero or several selected rows both show the same
        ' message.
        If tabela2.SelectedRows.Count = 1 Then

            Dim ESTAD As String
            ' UCase makes this status check case-insensitive, so "Contratado" and "CONTRATADO" are
            ' both blocked.
            ESTAD = UCase(tabela2.SelectedRows(0).Cells(7).Value)

            If ESTAD <> "CONTRATADO" Then
                Dim CODIGO_FUNCIONARIO100 As String
                CODIGO_FUNCIONARIO100 = tabela2.SelectedRows(0).Cells(1).Value

                Dim FRM_NOVO_FUNCIONARIO As F02Candidatos = New F02Candidatos
                ' The edit form receives the code through this footer text, while the add handlers
                ' set it to "Novo" instead.
                FRM_NOVO_FUNCIONARIO.rodapeCodigoFuncionario.Text = CODIGO_FUNCIONARIO100
                ' ShowDialog blocks, so the reload below runs only after the dialog closes,
                ' whether or not anything was saved.
                FRM_NOVO_FUNCIONARIO.ShowDialog()


                LISTAR_TODOS_CANDIDATOS()
            Else
                Dim MENSAGEM As String
                MENSAGEM = "Este Candidato já foi contratado!" + vbNewLine + "Portanto, não pode ser alterado"
                MessageBox.Show(MENSAGEM, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If


        Else
            MessageBox.Show("Por favor, Seleccione um registo!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub CONTARTAR_CANDIDATO()
        If tabela2.SelectedRows.Count = 1 Then

            Dim ESTAD As String
            ESTAD = UCase(tabela2.SelectedRows(0).Cells(7).Value)

            If ESTAD <> "CONTRATADO" Then
                Dim CODIGO_FUNCIONARIO100 As String
                CODIGO_FUNCIONARIO100 = tabela2.SelectedRows(0).Cells(1).Value

                Dim RESULTADO_DO_CONTRATO As Boolean
                Dim OBSERVACOES As String
                OBSERVACOES = "Sem observacao"

                ' The observation text is fixed, and the current user's name from EU2 goes along
                ' with the code. The returned Boolean picks the message.
                RESULTADO_DO_CONTRATO = dd.CONTRATAR(CODIGO_FUNCIONARIO100, OBSERVACOES, EU2.USER_NAME)

                If RESULTADO_DO_CONTRATO Then
                    Dim mensagemConfirm As String
                    mensagemConfirm = "O Candiddato foi contratado" + vbNewLine + "Agora faz parte da lista de funcionários desta empresa."
                    MessageBox.Show(mensagemConfirm, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' The grid is reloaded only on success; on failure the grid is left as it was.
                    LISTAR_TODOS_CANDIDATOS()
                Else
                    Dim mensagemConfirm As String
                    mensagemConfirm = "Lamentamos," + vbNewLine + "Mas, não foi possível concretizar esta operação."
                    MessageBox.Show(mensagemConfirm, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            Else
                Dim MENSAGEM As String
                MENSAGEM = "Este Candidato já foi contratado!" + vbNewLine + "Portanto, não pode ser xxxxx"
                MessageBox.Show(MENSAGEM, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Else
            MessageBox.Show("Por favor, Seleccione um registo!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub EXCLUIR_REGISTO1()

        If tabela2.SelectedRows.Count = 1 Then

            Dim ESTAD As String
            ESTAD = UCase(tabela2.SelectedRows(0).Cells(7).Value)

            If ESTAD <> "CONTRATADO" Then
                Dim CODIGO_FUNCIONARIO100 As String
                Dim MENSAGEM As String
                CODIGO_FUNCIONARIO100 = tabela2.SelectedRows(0).Cells(1).Value

                ' Answering No ends the routine silently, without calling dd or changing the grid.
                If (MessageBox.Show("TEM CERTEZA DE QUE DESEJA EXCLUIR ESTE CANDIDATO?", "Confirmação de exclusão!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then

                    Dim RESULTADOS As String
                    ' The grid is reloaded only when this result tests true; otherwise a warning
                    ' is shown and the rows stay as they are.
                    RESULTADOS = dd.EXCLUIR_DEFINITIVAMENTE(CODIGO_FUNCIONARIO100)

                    If RESULTADOS Then
                        MENSAGEM = "REGISTO EXCLUÍDO COM SUCESSO"
                        MessageBox.Show(MENSAGEM, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)

                        LISTAR_TODOS_CANDIDATOS()
                    Else
                        MENSAGEM = "Não foi possível excluir o registo" + vbNewLine + "tente novamente."
                        MessageBox.Show(MENSAGEM, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If

                End If
            Else
                Dim MENSAGEM As String
                MENSAGEM = "Este Candidato já foi contratado!" + vbNewLine + "Portanto, não pode ser excluído"
                MessageBox.Show(MENSAGEM, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Else
            MessageBox.Show("Por favor, Seleccione um registo!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub


    ' AQUI TEMOS OS EVENTOS DE TODOS OS CONTROLOADORES

    Private Sub ADDNOVOToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ADDNOVOToolStripMenuItem.Click
        ' Does the same as botaoAdicionar: opens the candidate form in "Novo" mode, then reloads
        ' the full list once it closes.
        Dim FRM_NOVO_FUNCIONARIO As F02Candidatos = New F02Candidatos
        FRM_NOVO_FUNCIONARIO.rodapeCodigoFuncionario.Text = "Novo"
        FRM_NOVO_FUNCIONARIO.ShowDialog()

        LISTAR_TODOS_CANDIDATOS()

    End Sub

    Private Sub Fz01MenuCandidato_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The grid is first filled when the form loads, using the full list and the checkbox's
        ' initial state.
        LISTAR_TODOS_CANDIDATOS()

    End Sub

    Private Sub botaoAdicionar_Click(sender As Object, e As EventArgs) Handles botaoAdicionar.Click
        Dim FRM_NOVO_FUNCIONARIO As F02Candidatos = New F02Candidatos
        FRM_NOVO_FUNCIONARIO.rodapeCodigoFuncionario.Text = "Novo"
        FRM_NOVO_FUNCIONARIO.ShowDialog()

        LISTAR_TODOS_CANDIDATOS()
    End Sub

    Private Sub botaoPesquisar_Click(sender As Object, e As EventArgs) Handles botaoPesquisar.Click
        PESQUISAR_ESTATICAMENTE()
    End Sub

    Private Sub textoPesquisa2_TextChanged(sender As Object, e As EventArgs) Handles textoPesquisa2.TextChanged
        ' Live search applies only to names; BI and code searches wait for the button click or the
        ' Enter key.
        If selectorNome.Checked Then
            LISTAR_POR_NOME()
        End If
    End Sub

    Private Sub botaoPesquisar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles botaoPesquisar.KeyPress
        ' Enter is caught on the search button's own KeyPress, so it fires only while that button
        ' has focus.
        If e.KeyChar = Chr(Keys.Enter) Then
            PESQUISAR_ESTATICAMENTE()
        End If
    End Sub

    Private Sub RecarregarTabelaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RecarregarTabelaToolStripMenuItem.Click
        LISTAR_TODOS_CANDIDATOS()
    End Sub

    Private Sub selectorMostrarContratados_CheckedChanged(sender As Object, e As EventArgs) Handles selectorMostrarContratados.CheckedChanged
        ' Toggling the checkbox reloads the full list rather than refiltering the current rows, so
        ' an active search is lost.
        LISTAR_TODOS_CANDIDATOS()
    End Sub

    Private Sub botaoEditar_Click(sender As Object, e As EventArgs) Handles botaoEditar.Click
        EDITAR_REGISTO()
    End Sub

    Private Sub botaoExcluir_Click(sender As Object, e As EventArgs) Handles botaoExcluir.Click
        EXCLUIR_REGISTO1()
    End Sub

    Private Sub botaoContratar_Click(sender As Object, e As EventArgs) Handles botaoContratar.Click
        CONTARTAR_CANDIDATO()
    End Sub

    Private Sub botaoListar_Click(sender As Object, e As EventArgs) Handles botaoListar.Click
        ' The list dialog is modal, and this grid is not reloaded when it closes.
        Dim FRM2 As New FrmCandidatoLista()

        FRM2.ShowDialog()
    End Sub

    Private Sub botaoEditar2_Click(sender As Object, e As EventArgs) Handles botaoEditar2.Click
        EDITAR_REGISTO()
    End Sub

    Private Sub botaoExcluir2_Click(sender As Object, e As EventArgs) Handles botaoExcluir2.Click
        EXCLUIR_REGISTO1()
    End Sub

    Private Sub botaoContratar2_Click(sender As Object, e As EventArgs) Handles botaoContratar2.Click
        CONTARTAR_CANDIDATO()
    End Sub

    Private Sub botaoListar2_Click(sender As Object, e As EventArgs) Handles botaoListar2.Click
        Dim FRM2 As New FrmCandidatoLista()

        FRM2.ShowDialog()
    End Sub

    Private Sub tabela2_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles tabela2.CellDoubleClick
        ' A double-click edits the currently selected row through the same checks as the edit
        ' buttons, not necessarily the cell that was clicked.
        EDITAR_REGISTO()
    End Sub
End Class
