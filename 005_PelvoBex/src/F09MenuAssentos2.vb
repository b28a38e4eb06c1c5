' Manages the seats of one bus in a form that switches between a seat grid and an edit panel. The
' bus code is read from the footer label rodapeCodigoAutocarro. The seat being edited is tracked
' in rodapeCodigoAssento, where the text "Novo" marks a new record. Listing, fetching, inserting,
' updating and deleting all go through Lanrobex.Assentos objects built from the shared connection
' string. After each successful save or delete the grid is reloaded, and MOSTRAR_ESCONDER decides
' which of the two panels is visible.
Imports Lanrobex
Imports Lanrobex.Assentos
Imports Lanrobex.Autocarros
Imports System.Collections.Generic
Imports System.Data.SqlClient
Imports Bunifu
Imports BunifuAnimatorNS

Public Class F09MenuAssentos2


    ''' <summary>
    ''' Shared instance used by the fetch, insert, update and delete calls.
    ''' </summary>
    Dim dd As New Lanrobex.Assentos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    ''' <summary>
    ''' Rebuilds Tabela2 from the database for the bus code shown in the footer, so that label must
    ''' be set before this runs.
    ''' </summary>
    Private Sub LISTAR_TODOS_ASSENTOS()
        Dim codigoDeAutocarro = rodapeCodigoAutocarro.Text


        ' Clearing first stops rows from piling up on each reload.
        Tabela2.Rows.Clear()

        Dim ddd As New Lanrobex.Assentos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim LISTA_DE_RESULTADOS As New List(Of Lanrobex.Assentos)

        LISTA_DE_RESULTADOS = ddd.LISTAR_TODOS_ASSENTOS_DESTE_AUTOCARRO(codigoDeAutocarro)

        ' Ln numbers the rows from 1 in list order and is only a display counter, not a stored
        ' value.
        Dim Ln As Integer
        Dim Codigo50 As String
        Dim Estado As String
        Dim Designacao As String
        Dim EstaOcupado As Boolean
        Dim Obs As String
        Ln = 0

        For Each INFO As Lanrobex.Assentos In LISTA_DE_RESULTADOS

            Ln = Ln + 1
            Codigo50 = INFO.CodigoAssento
            Designacao = INFO.Designacao
            Estado = INFO.Estado
            EstaOcupado = INFO.EstaOcupado
            ' The grid shows the PT form of the accessibility flag, while the edit panel binds the
            ' EN form to a check box.
            Obs = INFO.EhParaDeficientePT

            ' Column order matters: the seat code goes in cell 1, which EDITAR_ESTE_REGISTO and
            ' EXCLUIR_REGISTO read back. For example, the third seat in the list becomes the row
            ' (3, code, designation, state, occupied, note).
            Tabela2.Rows.Add(Ln, Codigo50, Designacao, Estado, EstaOcupado, Obs)
        Next
        ' Leaves no row selected, so edit and delete ask the user to pick one.
        Tabela2.ClearSelection()

    End Sub

    ''' <summary>
    ''' Fills the edit panel with the seat that dd finds by code.
    ''' </summary>
    Private Sub BUSCAR_E_ESCREVER(Codigo50 As String)
        Dim ddd As New Lanrobex.Assentos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ddd = dd.BUSCAR_UM_ASSENTO_POR_CODIGO(Codigo50)

        textoDesignacao.Text = ddd.Designacao
        selectorEhParaDeficientes.Checked = ddd.EhParaDeficienteEN

        ' Writing the real code here replaces "Novo", which makes GRAVAR take the update branch.
        rodapeCodigoAssento.Text = ddd.CodigoAssento


    End Sub

    ''' <summary>
    ''' The two panels are shown one at a time: True shows the editor and hides the top bar, and
    ''' False does the reverse.
    ''' </summary>
    Private Sub MOSTRAR_ESCONDER(Codigo50 As Boolean)

        contentorCentralCONTEUDO.Visible = Codigo50
        contentorTOPO.Visible = Not Codigo50

    End Sub
    ''' <summary>
    ''' Starts from True and returns that flag, and GRAVAR only saves when it is True.
    ''' </summary>
    Private Function VALIDAR_FORMULARIO()

        Dim RESULTADO As Boolean = True


        Return RESULTADO
    End Function


#Region "GRAVAR"
    Private Sub GRAVAR()

        If VALIDAR_FORMULARIO() Then

            Dim Designacao As String = textoDesignacao.Text
            ' State is fixed to "Bom" on insert. An update keeps the seat's stored state.
            Dim Estado As String = "Bom"
            Dim CodigoAutocarro As String = rodapeCodigoAutocarro.Text
            Dim EstadoNovo As String = "Bom"
            Dim CodigoAssento As String

            Dim EhParaDeficientes As Boolean = selectorEhParaDeficientes.Checked


            ' UCase makes the check case-insensitive, so the "Novo" written by
            ' PREPARAR_PARA_NOVO_REGISTO becomes "NOVO" and selects the insert.
            If UCase(rodapeCodigoAssento.Text) = "NOVO" Then
                'ADICIONAR

                CodigoAssento = dd.ADICIONAR1(CodigoAutocarro, Designacao, Estado, EstadoNovo, EhParaDeficientes)

                ' ADICIONAR1 returns the new seat code. A result of zero or one character counts
                ' as a failed insert, and the editor stays open.
                If CodigoAssento.Length > 1 Then


                    MessageBox.Show("Registo Gravado com sucesso", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    MOSTRAR_ESCONDER(False)
                    LISTAR_TODOS_ASSENTOS()
                Else

                    MessageBox.Show("Falha ao tenta gravar os dados", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    MOSTRAR_ESCONDER(True)
                End If

            Else
                'ACTUALIZAR
                CodigoAssento = rodapeCodigoAssento.Text
                ' Read before ACTUALIZAR1 so that the stored state is passed through unchanged.
                Estado = dd.BUSCAR_UM_ASSENTO_POR_CODIGO(CodigoAssento).Estado
                ' On failure the editor stays visible so the user can retry without retyping.
                If dd.ACTUALIZAR1(CodigoAssento, CodigoAutocarro, Designacao, Estado, EstadoNovo, EhParaDeficientes) Then

                    MessageBox.Show("Registo Gravado com sucesso", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    MOSTRAR_ESCONDER(False)
                    LISTAR_TODOS_ASSENTOS()
                Else

                    MessageBox.Show("Falha ao tenta gravar os dados", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    MOSTRAR_ESCONDER(True)
                End If

            End If
        Else

            Dim Razao As String = "Por favor preencha correctamento o formulário"
            MessageBox.Show(Razao, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If



    End Sub

#End Region

    Private Sub PREPARAR_AMBIENTE()
        ' The seat code label is visible only when the test flag is set.
        rodapeCodigoAssento.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        ' Matching the filler panels to the search panel's colour keeps the search area a single
        ' colour.
        contentorAjustePesquisa1.BackColor = contentorPesquisa.BackColor
        contentorAjustePesquisa2.BackColor = contentorPesquisa.BackColor

    End Sub

    ''' <summary>
    ''' Footer visibility follows the same test flag, and the grid is then filled for the footer's
    ''' bus code.
    ''' </summary>
    Private Sub F09MenuAssentos2_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        PREPARAR_AMBIENTE()
        LISTAR_TODOS_ASSENTOS()

    End Sub


    Private Sub EDITAR_ESTE_REGISTO()
        Dim Codigo50 As String

        'verificar quantas linhas foram selecionadas
        If Tabela2.SelectedRows.Count = 1 Then

            ' Cell 1 holds the seat code as placed by LISTAR_TODOS_ASSENTOS, and exactly one
            ' selected row is required.
            Codigo50 = Tabela2.SelectedRows(0).Cells(1).Value

            BUSCAR_E_ESCREVER(Codigo50)
            MOSTRAR_ESCONDER(True)
        Else

            MessageBox.Show("Por favor, seleccione um registo",
                                 "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub EXCLUIR_REGISTO()

        Dim Codigo50 As String
        Dim Executou As Boolean
        'verificar quantas linhas foram selecionadas
        If Tabela2.SelectedRows.Count = 1 Then

            ' The deletion runs only after the user answers Yes, and No leaves everything
            ' unchanged.
            If MessageBox.Show("Tem certeza de que deseja excluir este banco?", "Confirmação de exclusão!",
                          MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Codigo50 = Tabela2.SelectedRows(0).Cells(1).Value
                Executou = False
                'EXCLUIR O ITEM AQUI
                Executou = dd.EXCLUIR(Codigo50)


                ' Both outcomes reload the grid so that it matches what the database now holds.
                If Executou = True Then
                    MessageBox.Show("O registo foi excluído com sucesso!",
                                     "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    LISTAR_TODOS_ASSENTOS()
                Else
                    MessageBox.Show("Falha ao tentar excluir o registo!",
                                     "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    LISTAR_TODOS_ASSENTOS()
                End If

            End If

        Else

            MessageBox.Show("Por favor, seleccione um registo",
                                 "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    Private Sub itemNovo_Click(sender As System.Object, e As System.EventArgs) Handles itemNovo.Click

        PREPARAR_PARA_NOVO_REGISTO()

    End Sub

    ''' <summary>
    ''' Clears the designation and marks the footer as "Novo" so the next save inserts. The
    ''' accessibility check box keeps its previous value.
    ''' </summary>
    Private Sub PREPARAR_PARA_NOVO_REGISTO()
        MOSTRAR_ESCONDER(True)
        textoDesignacao.Text = ""
        rodapeCodigoAssento.Text = "Novo"

    End Sub

    Private Sub botaoNovo_Click(sender As System.Object, e As System.EventArgs) Handles botaoNovo.Click
        PREPARAR_PARA_NOVO_REGISTO()
    End Sub

    Private Sub botaoEditar_Click(sender As System.Object, e As System.EventArgs) Handles botaoEditar.Click
        EDITAR_ESTE_REGISTO()

    End Sub

    Private Sub Tabela_CellDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub botaoGravar_Click(sender As System.Object, e As System.EventArgs) Handles botaoGravar.Click

        GRAVAR()

    End Sub

    Private Sub botaoCancelar_Click(sender As System.Object, e As System.EventArgs) Handles botaoCancelar.Click
        ' Hides the editor without saving and drops the selection, so a later edit needs a fresh
        ' row choice.
        MOSTRAR_ESCONDER(False)

        Tabela2.ClearSelection()

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        EXCLUIR_REGISTO()
    End Sub

    Private Sub textoPesquisa_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoPesquisa.TextChanged

    End Sub

    ''' <summary>
    ''' Double-clicking any cell opens the same edit flow as the Edit button and the context menu
    ''' item.
    ''' </summary>
    Private Sub Tabela2_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Tabela2.CellDoubleClick
        EDITAR_ESTE_REGISTO()
    End Sub

    Private Sub EditarEsteBancoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EditarEsteBancoToolStripMenuItem.Click
        EDITAR_ESTE_REGISTO()

    End Sub

    Private Sub ExcluirEsteBancoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExcluirEsteBancoToolStripMenuItem.Click
        EXCLUIR_REGISTO()

    End Sub

    ''' <summary>
    ''' Re-runs form validation on each change to the designation text.
    ''' </summary>
    Private Sub textoDesignacao_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoDesignacao.TextChanged
        VALIDAR_FORMULARIO()
    End Sub

    Private Sub textoAbreviatura_TextChanged(sender As System.Object, e As System.EventArgs)
        VALIDAR_FORMULARIO()
    End Sub
End Class
