' Windows form for listing and editing the child sub-accounts of the parent sub-account shown in
' rodapeSubContaPai. The grid is filled on load and again after each edit. Clicking a row looks up
' that child by the row's second cell and copies its fields into the editing controls. The edit
' button sends those control values to Actualiar.
Imports Lanrobex
Public Class Fz09SubContasFilho

    'Carregar Tabela
    Private Sub CARREGAR_TABELA()
        Dim subEx1 As New SubContaFILHO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        tabelaProdutos.DataSource = subEx1.LISTAR_TODAS_SUS_CONTAS_FILHO_DE_UMA_SUB_CONTA_PAI(rodapeSubContaPai.Text)
    End Sub

    Private Sub Limpar()
        ' Starts a new child code as the parent code plus a dot, so parent "61" gives "61.".
        textoSubContaFilho.Text = rodapeSubContaPai.Text + "."
        textoDesignacao.Text = ""
        ' Index 0 requires comboNatureza to already hold at least one item.
        comboNatureza.SelectedIndex = 0
    End Sub

    Private Sub Fz09SubContasFilho_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CARREGAR_TABELA()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'Editar Sub Contas Pai Nivel 1

        Dim subpai As String = rodapeSubContaPai.Text
        Dim teste As String = textoSubContaFilho.Text
        Dim designacao As String = textoDesignacao.Text
        Dim tipo As String = comboNatureza.Text

        ' Fazer UPDATE
        Dim classe As New SubContaFILHO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        classe.Actualiar(subpai, teste, designacao, tipo)
        ' Reloading is needed because the grid is not refreshed any other way.
        CARREGAR_TABELA()

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Limpar()
    End Sub

    Private Sub tabelaProdutos_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabelaProdutos.CellClick
        ' Stops when no whole row is selected.
        If tabelaProdutos.SelectedRows.Count = 0 Then Exit Sub
        Dim teste As String = tabelaProdutos.SelectedRows(0).Cells(1).Value
        Dim subEx1 As New SubContaFILHO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim subEx2 As New SubContaFILHO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        subEx2 = subEx1.BUSCAR_UMA_SUB_CONTA_FILHO(teste)

        ' This changes the footer, so the next grid reload lists the children of this row's
        ' parent.
        rodapeSubContaPai.Text = subEx2.Sub_Conta_Pai
        textoSubContaFilho.Text = subEx2.Sub_Conta_Filho
        comboNatureza.Text = subEx2.Natureza
        textoDesignacao.Text = subEx2.Designacao

    End Sub
End Class
