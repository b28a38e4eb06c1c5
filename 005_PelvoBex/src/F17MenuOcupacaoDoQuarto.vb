' Drives a WinForms screen that switches between a grid of records (Tabela2) and an edit panel,
' filling its category and colour combo boxes at load and reloading the grid after each action.
' The three data objects share the dalbenia connection string. kk turns category names into codes,
' and cc does the duplicate check, the update and the deletion. The hidden footer label
' rodapeCodigoAutocarro carries the state between steps: it holds either "Novo" or the code of the
' record being edited, and GRAVAR_AUTOCARRO branches on it. Modal dialogs for seats, categories
' and colours return here, and the related list or grid is then reloaded.
Imports System.Drawing.Color
Imports Lanrobex
Imports Torvalor.UniversalForms
Public Class F17MenuOcupacaoDoQuarto

    ''' <summary>
    ''' kk supplies active category names and resolves a category name into its code; cc performs
    ''' the duplicate check, the update and the deletion below.
    ''' </summary>
    Dim kk As New CategoriaQuarto7(dalbenia.String_de_Conexao)
    Dim cc As New OcupacaoDoQuarto(dalbenia.String_de_Conexao)
    Dim vv As New Viagem(dalbenia.String_de_Conexao)

    Private Sub PINTAR_TABELA_INSERCAO()
        Dim x As New DataGridViewCellStyle

        Dim conta As Integer = Tabela2.Rows.Count

        For a As Integer = 0 To conta - 1 Step 1

        Next
    End Sub

    Private Sub CARREGAR_TABELA_GERAL(ByVal Filtro_Estatico_com_espaco_e_AND50 As String)

    End Sub

    ''' <summary>
    ''' "Todas" goes in first so it sits at index 0 ahead of the active names;
    ''' comboPesquisa_SelectedIndexChanged reads that text as "no category filter", and clearing
    ''' first keeps repeated calls from duplicating items.
    ''' </summary>
    Private Sub LISTAR_CATEGORIAS()
        Dim elemento As String

        comboCategoria.Items.Clear()

        comboCategoria.Items.Add("Todas")

        For Each elemento In kk.LISTAR_NOME_DE_CATEGORIA_Activas

            comboCategoria.Items.Add(elemento)

        Next

    End Sub

    ''' <summary>
    ''' Colours come from the Tb00Cores table on the local connection, not from dalbenia's;
    ''' PictureBox1_Click calls this again after its editor closes so new colours appear.
    ''' </summary>
    Private Sub LISTAR_ORES()
        Dim lista As New List(Of String)
        Dim elemento As String


        lista = TabelaUniversalmente.LISTAR_TODOS_NOMES(Lanrobex.Aplicacao.CRIAR_STRING_DE_CONEXAO_LOCAL, "Tb00Cores")

        comboCor.Items.Clear()

        For Each elemento In lista

            comboCor.Items.Add(elemento)

        Next


    End Sub

    Private Sub BUSCAR_E_ESCREVER(ByVal CodigoAutocarro50 As String)


    End Sub

    Private Sub PREPARAR_VISIBILIDADE_DOS_BOTOES2()
    End Sub

    Private Function VALIDAR_FORMULARIO()

    End Function

    ''' <summary>
    ''' Saving reads every edit-panel field, but a record is written only when the footer holds an
    ''' existing code; when it holds "Novo" no branch writes anything.
    ''' </summary>
    Private Sub GRAVAR_AUTOCARRO()
        Dim x As String
        x = kk.BUSCAR_CODIGO_DE_CATEGORIA(comboCategoria.Text)

        Dim codigo As String

        codigo = rodapeCodigoAutocarro.Text

        Dim designacao As String
        Dim lotacao As Integer = 0
        Dim cor, matricula, id, comentario As String

        designacao = textoDesignacao.Text

        comentario = "Sem comentário"

        ' Lotacao stays 0 for non-numeric text; dots are stripped before the implicit Integer
        ' conversion, so "1.200" becomes 1200.
        If IsNumeric(textoLotacao.Text) Then

            lotacao = textoLotacao.Text.Replace(".", "")

        End If

        cor = comboCor.Text

        matricula = textoMatricula.Text
        id = textoCodigoDeBarras.Text

        ' UCase lets the "Novo" written by PREPARAR_PARA_NOVO_REGISTO match "NOVO" whatever its
        ' casing.
        If UCase(rodapeCodigoAutocarro.Text) = "NOVO" Then


        Else

            ' The duplicate check uses the designation, the record's own code and the category
            ' code that comboCategoria_SelectedIndexChanged keeps in the footer; the update runs
            ' only when it returns False.
            If Not cc.EXISTE_UM_SERVICO_DESTA_CATEGORIA_COM_ESTE_NOME_MAS_NAO_EH_ESTE(textoDesignacao.Text, rodapeCodigoAutocarro.Text, rodapeCodigoCategoria.Text) Then

                Dim dH As Boolean

                dH = cc.ACTUALIZAR_AUTOCARRO(x, codigo, designacao, lotacao, id, cor, matricula, comentario)

                If dH Then
                    Dim ondas As String
                    ondas = "DADOS ACTUALIZADOS COM SUCESSO!"
                    MessageBox.Show(ondas, "Confirmação", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                    MOSTRAR_ESCONDER(False)
                Else
                    Dim dgh As String
                    dgh = "A acção falhou!" & vbNewLine & "Verifique os dados e tente novamnte"
                    MessageBox.Show(dgh, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' Leaving here on failure keeps the edit panel and the form open so the user
                    ' can correct the data.
                    Exit Sub
                End If

                ' Runs after the success message only.
                Me.Close()

            Else
                MessageBox.Show("Este Servíço já existe no sistema!")

            End If

        End If

    End Sub

    Private Sub CARREGAR_CATGORIAS()


    End Sub

    ''' <summary>
    ''' Returns True whatever the fields contain.
    ''' </summary>
    Private Function VALIDAR_TODOS_CAMPOS11() As Boolean
        Dim ksk As New OcupacaoDoQuarto(dalbenia.String_de_Conexao)

        Dim resposta As Boolean
        resposta = True
        Return (resposta)
    End Function

    Private Function DEFINIR_FILTRO() As String

    End Function

    ''' <summary>
    ''' One flag drives both containers: True shows the edit panel and hides the top area, False
    ''' does the reverse, so exactly one of them is visible.
    ''' </summary>
    Private Sub MOSTRAR_ESCONDER(ByVal Codigo50 As Boolean)
        contentorCentralCONTEUDO.Visible = Codigo50
        contentorTOPO.Visible = Not (Codigo50)
    End Sub

    Private Sub PREPARAR_AMBIENTE()
        contentorAjustePesquisa1.BackColor = contentorPesquisa.BackColor
        contentorAjustePesquisa2.BackColor = contentorPesquisa.BackColor

    End Sub

    Private Sub F17MenuOcupacaoDoQuarto_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The footer labels are shown only when the test flag is set, but their text still drives
        ' saving and editing when hidden.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        PREPARAR_AMBIENTE()
        LISTAR_CATEGORIAS()
        LISTAR_ORES()
        ' An empty filter loads the grid with no category restriction.
        CARREGAR_TABELA_GERAL("")
    End Sub

    ''' <summary>
    ''' Cell index 1 of the single selected row holds the record code; zero or several selected rows
    ''' only produce the notification.
    ''' </summary>
    Private Sub EDITAR_ESTE_REGISTO()

        If Tabela2.SelectedRows.Count = 1 Then

            Dim numeroDeRegistoActual As String = Tabela2.SelectedRows(0).Cells(1).Value

            BUSCAR_E_ESCREVER(numeroDeRegistoActual)
            MOSTRAR_ESCONDER(True)
            CARREGAR_TABELA_GERAL("")

        Else
            MessageBox.Show("Por favor, seleccione um registo", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    ''' <summary>
    ''' Deletion needs exactly one selected row and a Yes answer; cell index 7 is read as the number
    ''' of linked trips.
    ''' </summary>
    Private Sub EXCLUIR_PRODUTO()
        Dim dfg As Boolean

        If Tabela2.SelectedRows.Count = 1 Then

            If MessageBox.Show("Tem certeza de que deseja excluír este produto?", "Confirmação de exclusão de produtos!", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then

                Dim numeroDeRegistoActual As String = Tabela2.SelectedRows(0).Cells(1).Value.ToString

                Dim existeViagem As Integer = Tabela2.SelectedRows(0).Cells(7).Value.ToString

                ' Only a count below 1 allows deletion: 0 deletes, while 2 shows the two-line
                ' refusal built below.
                If existeViagem < 1 Then
                    ' The record code is passed to EXCLUIR_PARA_RECICLAGEM, and its Boolean result
                    ' picks the success or warning message.
                    dfg = cc.EXCLUIR_PARA_RECICLAGEM(numeroDeRegistoActual)

                    If dfg = True Then

                        MessageBox.Show("EXCLUÍDO COM SUCESSO!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        CARREGAR_TABELA_GERAL("")

                    Else
                        Dim aa As String
                        aa = "Não foi possível excluir o registo!" & vbNewLine & "Por favor tente novamente."
                        MessageBox.Show(aa, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    End If


                Else
                    Dim h, j, k, r As String
                    Dim ff(0) As String

                    ff(0) = "Este autocarro não pode ser excluído!"
                    h = String.Concat(ff)

                    ReDim ff(0)
                    ff(0) = "Porque existem viagens ligadas a ele."
                    j = String.Concat(ff)

                    r = h & vbNewLine & j

                    MessageBox.Show(r, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If

            End If


        Else
            MessageBox.Show("Você deve seleccionar o produto alvo!")


        End If
        ' The grid is reloaded on every path, including a No answer or a missing selection.
        CARREGAR_TABELA_GERAL("")


    End Sub

    Private Sub itemNovo_Click(sender As System.Object, e As System.EventArgs) Handles itemNovo.Click
        PREPARAR_PARA_NOVO_REGISTO()
    End Sub

    ''' <summary>
    ''' Marking the footer "Novo" is what sends GRAVAR_AUTOCARRO into its new-record branch.
    ''' </summary>
    Private Sub PREPARAR_PARA_NOVO_REGISTO()
        MOSTRAR_ESCONDER(True)

        textoDesignacao.Text = ""
        comboCategoria.Text = ""
        comboCor.Text = ""
        textoMatricula.Text = ""
        textoLotacao.Text = ""


        rodapeCodigoAutocarro.Text = "Novo"

    End Sub

    Private Sub botaoNovo_Click(sender As System.Object, e As System.EventArgs) Handles botaoNovo.Click
        PREPARAR_PARA_NOVO_REGISTO()
    End Sub

    Private Sub botaoEditar_Click(sender As System.Object, e As System.EventArgs) Handles botaoEditar.Click
        EDITAR_ESTE_REGISTO()
    End Sub

    Private Sub Tabela_CellDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)
    End Sub

    ''' <summary>
    ''' The reload runs after every save outcome: success, failure or a duplicate name.
    ''' </summary>
    Private Sub botaoGravar_Click(sender As System.Object, e As System.EventArgs) Handles botaoGravar.Click
        GRAVAR_AUTOCARRO()
        CARREGAR_TABELA_GERAL("")

    End Sub

    ''' <summary>
    ''' Clearing the selection means the next edit or delete needs an explicit new choice of row.
    ''' </summary>
    Private Sub botaoCancelar_Click(sender As System.Object, e As System.EventArgs) Handles botaoCancelar.Click
        MOSTRAR_ESCONDER(False)
        Tabela2.ClearSelection()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        EXCLUIR_PRODUTO()
    End Sub

    Private Sub Tabela2_CellDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabela2.CellDoubleClick
        EDITAR_ESTE_REGISTO()
    End Sub

    Private Sub EditarEsteBancoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EditarEsteBancoToolStripMenuItem.Click
        EDITAR_ESTE_REGISTO()
    End Sub

    Private Sub textoDesignacao_TextChanged(sender As System.Object, e As System.EventArgs)
        VALIDAR_FORMULARIO()
    End Sub

    Private Sub textoAbreviatura_TextChanged(sender As System.Object, e As System.EventArgs)
        VALIDAR_FORMULARIO()

    End Sub

    ''' <summary>
    ''' The seat dialog gets the selected record's code through its footer label before it opens;
    ''' since ShowDialog is modal, the grid reload waits until it closes.
    ''' </summary>
    Private Sub VER_ASSENTOS()

        If Tabela2.SelectedRows.Count = 1 Then

            Dim numeroDeRegistoActual As String = Tabela2.SelectedRows(0).Cells(1).Value

            Dim f As New F09MenuAssentos2
            f.rodapeCodigoAutocarro.Text = numeroDeRegistoActual
            f.ShowDialog()
            CARREGAR_TABELA_GERAL("")

        Else
            MessageBox.Show("Por favor, seleccione um registo", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        VER_ASSENTOS()
    End Sub

    ''' <summary>
    ''' Keeping rodapeCodigoCategoria in step with the combo gives the duplicate check in
    ''' GRAVAR_AUTOCARRO the current category code.
    ''' </summary>
    Private Sub comboCategoria_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboCategoria.SelectedIndexChanged


        Dim x As String
        x = kk.BUSCAR_CODIGO_DE_CATEGORIA(comboCategoria.Text)

        rodapeCodigoCategoria.Text = x

        VALIDAR_TODOS_CAMPOS11()

    End Sub

    ''' <summary>
    ''' Opens the category dialog in new-record mode, then copies String_do_momento and
    ''' Codigo_do_momento into the combo and the footer.
    ''' </summary>
    Private Sub botaoAddServico_Click(sender As System.Object, e As System.EventArgs) Handles botaoAddServico.Click

        Dim f As New F09CategoriaQuarto
        f.rodapeCodigoCategoria.Text = "Novo"

        f.ShowDialog()

        CARREGAR_CATGORIAS()

        comboCategoria.Text = String_do_momento

        rodapeCodigoCategoria.Text = Codigo_do_momento


    End Sub

    ''' <summary>
    ''' The filter is built from comboCategoria's text and starts with " and " so it can be appended
    ''' to an existing condition; single quotes are doubled, so D'Água becomes 'D''Água'.
    ''' </summary>
    Private Sub comboPesquisa_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboPesquisa.SelectedIndexChanged
        Dim kk As String
        Dim zz As String
        zz = comboCategoria.Text


        kk = " and C.Designacao= " & "'" & zz.Replace("'", "''") & "'"

        ' Choosing "Todas" replaces the clause with an empty string, which loads every category.
        If zz = "Todas" Then

            kk = ""

        End If

        CARREGAR_TABELA_GERAL(kk)

    End Sub

    Private Sub RecarregarToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RecarregarToolStripMenuItem.Click
        CARREGAR_TABELA_GERAL("")
    End Sub

    ''' <summary>
    ''' The generic table editor is pointed at Tb00Cores on the local connection; once it closes,
    ''' the colour list is rebuilt.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1.Click
        Dim f As New FrmUniversalmente

        f.rodapeNomeTabela.Text = "Tb00Cores"
        f.rodapeStringDeConexao.Text = Lanrobex.Aplicacao.CRIAR_STRING_DE_CONEXAO_LOCAL
        f.ShowDialog()

        LISTAR_ORES()

    End Sub
End Class
