''' <summary>
''' This form maintains the bank list: it fills the grid Tabela2 from Lanrobex.Banco, and lets the
''' user add, edit and delete a bank through a panel that takes the place of the list. The shared
''' field dd does the lookup, add, update and delete calls. The footer label rodapeCodigoDiagnostico
''' carries the mode between steps: it holds "Novo" for a new record or the loaded record's
''' Codigo_Categoria for an edit. GRAVAR reads that label to choose between ADICIONAR and
''' ACTUALIZAR, so PREPARAR_PARA_NOVO_REGISTO or BUSCAR_E_ESCREVER must run before a save.
''' MOSTRAR_ESCONDER switches between the editing panel and the top container.
''' </summary>
Public Class FrmBancos
    ''' <summary>
    ''' Shared by BUSCAR_E_ESCREVER, GRAVAR and EXCLUIR_REGISTO, and built once with the connection
    ''' string when the form is created.
    ''' </summary>
    Dim dd As New Lanrobex.Banco(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''###################################################################################################################################################################################################
    '################################
    '###SUBROTINAS E FUNÇÕES DE SUPORTE
    '################################
    Private Sub LISTAR_TODOS_REGISTO()
        ' Clearing first stops a reload after a save or delete from adding the same banks a second
        ' time.
        Tabela2.Rows.Clear()
        Dim z As New Lanrobex.Banco(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim lista As New List(Of Lanrobex.BancoRESUMO)
        lista = z.Listar_Todos_Bancos
        Dim c As Integer = 0
        For Each e As Lanrobex.BancoRESUMO In lista
            ' The counter also rises for entries the filter below hides, so if the second entry is
            ' hidden the next visible row shows 3, not 2.
            c += 1
            Dim cod As String = e.CodigoBanco
            Dim d As String = e.Designacao1
            Dim a As String = e.Abreviatura
            ' Entries whose abbreviation is "---" or whose code is "0" are kept out of the grid.
            If e.Abreviatura <> "---" And UCase(e.CodigoBanco) <> "0" Then
                ' Column order is number, code, designation, abbreviation; EDITAR_ESTE_REGISTO and
                ' EXCLUIR_REGISTO read the code from column index 1.
                Me.Tabela2.Rows.Add(c, cod, d, a)
            End If
        Next
        ' No row is left selected, so editing or deleting needs the user to select a row first.
        Me.Tabela2.ClearSelection()
    End Sub
    Private Sub LISTAR_TODOS_REGISTO_por_nome()
        Tabela2.Rows.Clear()
        Dim z As New Lanrobex.Banco(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim lista As New List(Of Lanrobex.BancoRESUMO)
        ' Same fill and filter as LISTAR_TODOS_REGISTO, but the list comes from a search on the
        ' text in textoPesquisa.
        lista = z.Listar_Todos_Bnacos_Por_Nome_Aproximado(textoPesquisa.Text)
        Dim c As Integer = 0
        For Each e As Lanrobex.BancoRESUMO In lista
            c += 1
            Dim cod As String = e.CodigoBanco
            Dim d As String = e.Designacao1
            Dim a As String = e.Abreviatura
            If e.Abreviatura <> "---" And UCase(e.CodigoBanco) <> "0" Then
                Me.Tabela2.Rows.Add(c, cod, d, a)
            End If
        Next
        Me.Tabela2.ClearSelection()
    End Sub
    ''SUBROTINA
    Private Sub BUSCAR_E_ESCREVER(ByVal Codigo50 As String)
        Dim d As New Lanrobex.Banco(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The bank returned by dd takes the place of the instance made on the line above.
        d = dd.Busca_um_Banco(Codigo50)
        Me.textoDesignacao.Text = d.Designacao
        Me.textoAbreviatura.Text = d.Abreviatura
        ' The footer now holds the record's Codigo_Categoria, and GRAVAR later passes it to
        ' ACTUALIZAR as the key of the record to update.
        Me.rodapeCodigoDiagnostico.Text = d.Codigo_Categoria
    End Sub
    Private Sub MOSTRAR_ESCONDER(ByVal Codigo50 As Boolean)
        ' True shows the editing panel and hides the top container; False does the reverse.
        contentorCentralCONTEUDO.Visible = Codigo50
        contentorTOPO.Visible = Not (Codigo50)
    End Sub
    ''FUNCAO
    Private Function VALIDAR_FORMULARIO()
        Dim ValidacaoDoFormulario As Boolean = False
        '##############################################
        Dim validacao_um As Boolean = Torvalor.Validar.Nome_com_mais_de_1_caracteres(textoDesignacao.Text)
        Dim validacao_dois As Boolean = Torvalor.Validar.Qualquer_campo_de_texto_nao_vazio(textoAbreviatura.Text)
        '##############################################
        If (validacao_um = True) Then
            textoDesignacao.ForeColor = Color.Black
            If (validacao_dois = True) Then
                textoAbreviatura.ForeColor = Color.Black
                ValidacaoDoFormulario = True
            Else
                textoAbreviatura.ForeColor = Color.Red
                ValidacaoDoFormulario = False
            End If
        Else
            textoDesignacao.ForeColor = Color.Red
            ValidacaoDoFormulario = False
        End If
        '##############################################
        Return ValidacaoDoFormulario
    End Function
    Private Sub GRAVAR()
        Dim v As Boolean
        ' Besides returning the result, this call recolours the failing field in red.
        Dim formulario_esta_valido_para_gravar As Boolean = VALIDAR_FORMULARIO()
        If (formulario_esta_valido_para_gravar = True) Then
            Dim designacao123 As String = textoDesignacao.Text
            Dim aba As String = textoAbreviatura.Text
            '############################
            Dim l As String
            Dim m As String
            '#############################
            If (UCase(rodapeCodigoDiagnostico.Text) = "NOVO") Then
                m = dd.ADICIONAR(designacao123, aba)
                ' A returned string of more than one character counts as success, so an empty or
                ' one-character result is reported as a failure.
                If m.Length > 1 Then
                    MessageBox.Show("Registo Gravado com sucesso", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    MOSTRAR_ESCONDER(False)
                    LISTAR_TODOS_REGISTO()
                Else
                    MessageBox.Show("Falha ao tenta gravar os dados", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' On failure the editing panel stays open with the typed values, so the user
                    ' can try again.
                    MOSTRAR_ESCONDER(True)
                End If
            Else
                ' The update is keyed by the footer text that BUSCAR_E_ESCREVER stored.
                v = dd.ACTUALIZAR(rodapeCodigoDiagnostico.Text, designacao123, Me.textoAbreviatura.Text)
                If v = True Then
                    l = "Registo Gravado com sucesso"
                    MessageBox.Show(l, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    MOSTRAR_ESCONDER(False)
                    LISTAR_TODOS_REGISTO()
                Else
                    MessageBox.Show("Falha ao tenta gravar os dados", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    MOSTRAR_ESCONDER(True)
                End If
            End If
            ''#############################
        Else
            Dim m As String = "Por favor preencha correctamento o formulário"
            MessageBox.Show(m, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''SUBROTINA
    Private Sub PREPARAR_AMBIENTE()
        ' The footer that holds the mode is shown only when the test flag is set.
        Me.rodapeCodigoDiagnostico.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.contentorAjustePesquisa1.BackColor = Me.contentorPesquisa.BackColor
        Me.contentorAjustePesquisa2.BackColor = Me.contentorPesquisa.BackColor
    End Sub
    '###################################################################################################################################################################################################
    '####################
    '####################
    Private Sub FrmBancos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        PREPARAR_AMBIENTE()
        ' The grid is filled after PREPARAR_AMBIENTE has set up the controls.
        LISTAR_TODOS_REGISTO()
    End Sub
    '##########################################################################################################################################################################################
    '################################################################################
    '####COMANDOS
    ''SUBROTINA
    Private Sub EDITAR_ESTE_REGISTO()
        If Me.Tabela2.SelectedRows.Count = 1 Then
            Dim cod As String
            ' Index 1 is the code column written by LISTAR_TODOS_REGISTO.
            cod = Me.Tabela2.SelectedRows(0).Cells(1).Value
            BUSCAR_E_ESCREVER(cod)
            MOSTRAR_ESCONDER(True)
        Else
            Dim m As String = "Por favor, seleccione um registo"
            MessageBox.Show(m, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''SUBROTINA
    Private Sub EXCLUIR_REGISTO()
        If Me.Tabela2.SelectedRows.Count = 1 Then
            ' Answering No leaves the record and the grid as they were.
            If MessageBox.Show("Tem certeza de que deseja excluir este banco?", "Confirmação de exclusão!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim cod As String
                cod = Me.Tabela2.SelectedRows(0).Cells(1).Value
                Dim estado As Boolean = dd.EXCLUIR(cod)
                If (estado = True) Then
                    MessageBox.Show("O registo foi excluído com sucesso!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    LISTAR_TODOS_REGISTO()
                Else
                    MessageBox.Show("Falha ao tentar excluir o registo!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' The grid is reloaded after a failure too, so it shows what the data source
                    ' now holds.
                    LISTAR_TODOS_REGISTO()
                End If
            End If
        Else
            Dim m As String = "Por favor, seleccione um registo"
            MessageBox.Show(m, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''###################################################################################################################################################################################################
    '##############
    '#MENU CONTEXTUAL- DA TABELA
    '##############
    Private Sub itemNovo_Click(sender As Object, e As EventArgs) Handles itemNovo.Click
        PREPARAR_PARA_NOVO_REGISTO()
    End Sub
    Private Sub PREPARAR_PARA_NOVO_REGISTO()
        MOSTRAR_ESCONDER(True)
        Me.textoDesignacao.Text = ""
        Me.textoAbreviatura.Text = ""
        ' This marker makes GRAVAR call ADICIONAR instead of ACTUALIZAR.
        Me.rodapeCodigoDiagnostico.Text = "Novo"
    End Sub
    '##############
    '##BARRA DE COMANDOS
    '##############
    Private Sub botaoNovo_Click(sender As Object, e As EventArgs) Handles botaoNovo.Click
        PREPARAR_PARA_NOVO_REGISTO()
    End Sub
    Private Sub botaoEditar_Click(sender As Object, e As EventArgs) Handles botaoEditar.Click
        EDITAR_ESTE_REGISTO()
    End Sub
    Private Sub Tabela_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub
    Private Sub botaoGravar_Click(sender As Object, e As EventArgs) Handles botaoGravar.Click
        GRAVAR()
    End Sub

    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        ' Nothing is saved, and the text fields keep their contents until the next new or edit
        ' action overwrites them.
        MOSTRAR_ESCONDER(False)
        Me.Tabela2.ClearSelection()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        EXCLUIR_REGISTO()
    End Sub
    Private Sub textoPesquisa_TextChanged(sender As Object, e As EventArgs) Handles textoPesquisa.TextChanged

    End Sub

    Private Sub Tabela2_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Tabela2.CellDoubleClick
        EDITAR_ESTE_REGISTO()
    End Sub

    Private Sub EditarEsteBancoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditarEsteBancoToolStripMenuItem.Click
        EDITAR_ESTE_REGISTO()
    End Sub

    Private Sub ExcluirEsteBancoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExcluirEsteBancoToolStripMenuItem.Click
        EXCLUIR_REGISTO()
    End Sub

    Private Sub textoDesignacao_TextChanged(sender As Object, e As System.EventArgs) Handles textoDesignacao.TextChanged
        ' Validating on every keystroke gives the red or black feedback at once, before GRAVAR
        ' runs.
        VALIDAR_FORMULARIO()
    End Sub


    Private Sub textoAbreviatura_TextChanged(sender As Object, e As System.EventArgs) Handles textoAbreviatura.TextChanged
        ' Typing in the abbreviation also reruns the designation check, because VALIDAR_FORMULARIO
        ' always tests the designation first.
        VALIDAR_FORMULARIO()
    End Sub
End Class
