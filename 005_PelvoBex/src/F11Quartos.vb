' A room-maintenance form that lists rooms in DataGridView1, adds or updates a room from the text
' boxes, and reloads the grid after each save. The category combo shows names, which ddd converts
' to a category code before saving and back to a name when a room is shown. Clicking a grid row
' fetches that room through aaa and fills the edit fields, which the update button then reads.
Imports Lanrobex
Public Class F11Quartos
    Dim ddd As New Hotel_CategoriaQuarto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim aaa As New Hotel_Quarto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim dd As New VendasAGT(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Private Sub ADICIONAR_QUARTO()
        Dim Designacao As String = textoDesignacao.Text
        Dim Codigo_Categoria As String = ddd.BUSCAR_Codigo_DE_UMA_CATEGORIA(comboCategoria.Text)
        ' Every new room starts with the state "Fechado". The update path never sends a state, so
        ' this form cannot change it later.
        Dim estado As String = "Fechado"
        Dim comen As String = textoComentario.Text

        aaa.ADICIONAR(Codigo_Categoria, Designacao, estado, comen)
    End Sub

    Private Sub ACTULIZAR_QUARTO()
        ' The category code comes from the combo's visible text, so that text must match one of
        ' the names loaded by CARREGAR_NOME_DE_CATEGORIAS.
        Dim Codigo_Categoria As String = ddd.BUSCAR_Codigo_DE_UMA_CATEGORIA(comboCategoria.Text)
        Dim Designacao As String = textoDesignacao.Text
        Dim comen As String = textoComentario.Text
        ' The room id is whatever textoCodigoQuarto holds, normally filled by a grid click through
        ' BUSCAR_UM_QUARTO.
        Dim id As String = textoCodigoQuarto.Text
        aaa.ACTUALIZAR(id, Codigo_Categoria, Designacao, comen)
    End Sub

    Private Sub BUSCAR_UM_QUARTO(ByVal Codigo_Quarto50 As String)
        Dim qua As New Hotel_Quarto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        qua = aaa.BUSCAR_UM_QUARTO(Codigo_Quarto50)
        Me.textoCodigoQuarto.Text = qua.Codigo_Quarto
        textoDesignacao.Text = qua.Designacao
        comboCategoria.Text = ddd.BUSCAR_NOME_DE_UMA_CATEGORIA(qua.Codigo_Categoria_Quarto)
        textoEstado.Text = qua.Estado
        textoComentario.Text = qua.Comentario

    End Sub


    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ADICIONAR_QUARTO()
        ' The grid is reloaded so the newly added room appears.
        CARREGAR_TABELA()
    End Sub
    Private Sub CARREGAR_TABELA()
        Dim Lista As New List(Of Hotel_Quarto)
        Lista = aaa.LISTAR_QUARTOS()
        Me.DataGridView1.DataSource = Lista
    End Sub
    Private Sub CARREGAR_NOME_DE_CATEGORIAS()
        ' Clearing first keeps repeated loads from duplicating names.
        Me.comboCategoria.Items.Clear()
        Dim lista As New List(Of String)
        lista = ddd.LISTARNOMES_DE_CATEGORIAS
        For Each vendor As String In lista
            Me.comboCategoria.Items.Add(vendor)
        Next
    End Sub
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ACTULIZAR_QUARTO()
        CARREGAR_TABELA()
    End Sub

    Private Sub AddToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles AddToolStripMenuItem1.Click
        Dim fh As New F11CategoriaQuartos
        fh.Show()
    End Sub

    Private Sub F11Quartos_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        CARREGAR_TABELA()
        CARREGAR_NOME_DE_CATEGORIAS()
    End Sub

    Private Sub DataGridView1_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If Me.DataGridView1.SelectedRows.Count = 0 Then
            Exit Sub
        End If
        ' This reads the room code from the second column of the bound grid. It needs a whole row
        ' selected, otherwise the check above exits.
        Dim Codigo_Quarto50 As String = Me.DataGridView1.SelectedRows(0).Cells(1).Value.ToString
        BUSCAR_UM_QUARTO(Codigo_Quarto50)
    End Sub

End Class
