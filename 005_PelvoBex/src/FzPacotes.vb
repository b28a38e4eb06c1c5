' Windows Forms screen for choosing a factory, listing its lots colour-coded by state, and opening
' dialogs to create, edit or enter a lot. Loading fills the factory combo. Picking a factory
' writes its code to rodapeCodigoFabrica and reloads the lot list. The edit and enter actions read
' that code to find the selected lot. Each action reloads the list afterwards, so colours follow
' state changes.
Imports Lanrobex

Public Class FzPacotes
    ''' <summary>
    ''' bb and fb are two separate Fabrica objects on the same connection string: bb serves the list
    ''' and the lot loading, fb the combo handler.
    ''' </summary>
    Dim bb As New Lanrobex.Fabrica(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim pc As New Lanrobex.Pacote(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim fb As New Lanrobex.Fabrica(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Private Sub LISTAR_FABRICAS()
        Dim FABRICAS As New List(Of String)
        FABRICAS = bb.LISTAR_NOMES
        comboFábricas.Items.Clear()
        For Each Fabrica As String In FABRICAS
            comboFábricas.Items.Add(Fabrica)
        Next
    End Sub

    ''' <summary>
    ''' Two passes: every lot name is first added red with image index 0, then each item's state is
    ''' fetched by name and recoloured. For lots A ("Esvaziado") and B (any other state), both start
    ''' red, then A stays red and B turns blue.
    ''' </summary>
    Private Sub CARRGAR_PACOTES(ByVal Nome_da_Fabrica As String, ByVal Esconder_Lotes_Usados As Boolean)

        Dim codigi_fabric As String
        ' The factory code is looked up again from the name here rather than read from
        ' rodapeCodigoFabrica.
        codigi_fabric = bb.BUSCAR_CODIGO(Nome_da_Fabrica)
        Dim LISTA As New List(Of String)
        LISTA = pc.LISTAR_NOMES_DE_PACOTES_DESTA_FABBRICA(codigi_fabric, Esconder_Lotes_Usados)

        ListaDeLotes.Items.Clear()

        For Each Pacote As String In LISTA
            ListaDeLotes.Items.Add(Pacote, 0)
            ListaDeLotes.Items.Item(ListaDeLotes.Items.Count - 1).ForeColor = Color.Red
        Next
        ' Any exception while fetching states is swallowed, so items not yet reached keep the red
        ' set in the first pass.
        Try
            For Each Item As ListViewItem In ListaDeLotes.Items
                Dim nome_do_lote As String = Item.Text()

                Dim ESTADO As String = pc.BUSCAR_ESTADO_POR_NOME(codigi_fabric, nome_do_lote)

                If ESTADO = "Esvaziado" Then
                    Item.ForeColor = Color.Red
                Else
                    Item.ForeColor = Color.Blue
                End If
            Next
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Needs a selected lot and the factory code that the combo handler stored in
    ''' rodapeCodigoFabrica. When ESTE_LOTE_NA_ESTA_ESVAZIADO returns False, only the "lot is empty"
    ''' message is shown.
    ''' </summary>
    Private Sub EDITAR_ESTE_LOTE()
        If ListaDeLotes.SelectedItems.Count = 0 Then Exit Sub
        Dim nome_pacote As String = ListaDeLotes.SelectedItems(0).Text
        Dim COD_FABRICA As String = rodapeCodigoFabrica.Text
        Dim CODIGO_DO_PACOTE As String = pc.BUSCAR_CODIGO(COD_FABRICA, nome_pacote)

        If pc.ESTE_LOTE_NA_ESTA_ESVAZIADO(CODIGO_DO_PACOTE) Then
            Dim telapacote As New F018Pacotes
            telapacote.rodapeIdPacoteLote.Text = CODIGO_DO_PACOTE
            telapacote.ShowDialog()
            ' ShowDialog blocks, so this reload runs after the edit dialog closes.
            CARRGAR_PACOTES(comboFábricas.Text, selectorEscondervazios.Checked)
        Else
            Dim MSGL As String = "ESTE LOTE JÁ SE ENCONTRA VAZIO, OS PRODUTOS JÁ SE ENCONTRAM NO ARMAZÉM!" + vbNewLine + "SELECCIONE UM OUTRO LOTE!"
            MessageBox.Show(MSGL, "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub ENTRAR_NESTE_LOTE()
        If ListaDeLotes.SelectedItems.Count = 0 Then Exit Sub
        Dim nome_pacote As String = ListaDeLotes.SelectedItems(0).Text
        Dim CODIGO_DO_PACOTE As String = pc.BUSCAR_CODIGO(rodapeCodigoFabrica.Text, nome_pacote)
        If pc.ESTE_LOTE_NA_ESTA_ESVAZIADO(CODIGO_DO_PACOTE) Then
            Dim telaLote As New F18AddMatPriNumPacote
            telaLote.rodapeCodigoPacote.Text = CODIGO_DO_PACOTE
            telaLote.rodapeCodigoFabrica.Text = rodapeCodigoFabrica.Text
            telaLote.Show()
            ' Show is non-modal, so this reload runs at once, before any work in the lot screen,
            ' and changes made there appear only on a later reload.
            CARRGAR_PACOTES(comboFábricas.Text, selectorEscondervazios.Checked)
        Else
            Dim MSGL As String = "ESTE LOTE JÁ SE ENCONTRA VAZIO, OS PRODUTOS JÁ SE ENCONTRAM NO ARMAZÉM!" + vbNewLine + "SELECCIONE UM OUTRO LOTE!"
            MessageBox.Show(MSGL, "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub ADICIONAR_NOVO_LOTE()
        Dim telapacote As New F018Pacotes
        ' "Novo" goes in place of a lot code to mark the dialog as creating a lot.
        telapacote.rodapeIdPacoteLote.Text = "Novo"
        telapacote.rodapeFabrica1.Text = rodapeCodigoFabrica.Text
        telapacote.ShowDialog()
        CARRGAR_PACOTES(comboFábricas.Text, selectorEscondervazios.Checked)
    End Sub


    Private Sub FzPacotes_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        LISTAR_FABRICAS()
    End Sub

    Private Sub comboFábricas_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboFábricas.SelectedIndexChanged

        Dim nome_da_fabrica As String = comboFábricas.Text
        Dim codigo_da_fabircada As String = fb.BUSCAR_CODIGO(nome_da_fabrica)
        rodapeCodigoFabrica.Text = codigo_da_fabircada
        CARRGAR_PACOTES(nome_da_fabrica, selectorEscondervazios.Checked)
    End Sub

    Private Sub ListaDeLotes_DoubleClick(sender As System.Object, e As System.EventArgs) Handles ListaDeLotes.DoubleClick
        ENTRAR_NESTE_LOTE()
    End Sub

    Private Sub AbrirToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AbrirToolStripMenuItem.Click
        ENTRAR_NESTE_LOTE()
    End Sub

    ''' <summary>
    ''' Despite its name, this item creates a lot; EditarToolStripMenuItem1 edits the selected one.
    ''' </summary>
    Private Sub EditarToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EditarToolStripMenuItem.Click
        ADICIONAR_NOVO_LOTE()
    End Sub

    Private Sub EditarToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles EditarToolStripMenuItem1.Click
        EDITAR_ESTE_LOTE()
    End Sub
End Class
