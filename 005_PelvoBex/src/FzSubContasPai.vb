''' <summary>
''' Form for listing, adding and editing the parent sub-accounts of the account held in rodapeConta,
''' whose text is the key every handler reads. Each data call builds a new Lanrobex.SubContaPAI from
''' the shared connection string. Add and update both reload the grid through CARREGAR_TABELA. A row
''' click fills the editor fields from a lookup keyed by that row's second cell.
''' </summary>
Public Class FzSubContasPai
    Private Sub CARREGAR_TABELA()
        Dim sub_contas As New Lanrobex.SubContaPAI(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The grid is filtered by rodapeConta's current text.
        Me.tabelaProdutos.DataSource = sub_contas.LISTAR_TODAS_SUS_CONTAS_PAI_DE_UMA_CONTA(Me.rodapeConta.Text)


    End Sub
    Private Sub Limpar()
        ' Prefills the code with the account plus a dot, so account 62 gives "62.".
        Me.textoSubConta.Text = Me.rodapeConta.Text + "."

        Me.textoDesignacao.Text = ""
        ' With no items in comboNatureza, setting index 0 throws.
        Me.comboNatureza.SelectedIndex = 0
    End Sub
    Private Sub FzSubContasPai_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call CARREGAR_TABELA()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Call Limpar()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Implicit text-to-Integer conversion throws when rodapeConta is not numeric.
        Dim conta As Integer = Me.rodapeConta.Text
        Dim sub_conta As String = Me.textoSubConta.Text
        Dim designacao As String = Me.textoDesignacao.Text
        Dim natureza As String = Me.comboNatureza.Text
        Dim ContaPai As New Lanrobex.SubContaPAI(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ContaPai.Actualiar(conta, sub_conta, designacao, natureza)
        Call Me.CARREGAR_TABELA()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' CInt rejects non-numeric text before the value goes back to a String.
        Dim conta As String = CInt(Me.rodapeConta.Text)
        Dim sub_conta As String = Me.textoSubConta.Text
        Dim designacao As String = Me.textoDesignacao.Text
        Dim natureza As String = Me.comboNatureza.Text
        Dim ContaPai As New Lanrobex.SubContaPAI(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ContaPai.ADD(conta, sub_conta, designacao, natureza)
        Call Me.CARREGAR_TABELA()
        ' Only adding clears the fields; updating leaves them filled.
        Call Limpar()
    End Sub

    Private Sub tabelaProdutos_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles tabelaProdutos.CellClick
        Dim SubContapai As Lanrobex.SubContaPAI
        If Me.tabelaProdutos.SelectedRows.Count = 0 Then Exit Sub
        ' The second column holds the sub-account code used as the lookup key.
        Dim FIRST_SUB_CONTA As String = Me.tabelaProdutos.SelectedRows(0).Cells(1).Value
        Dim SubContaPai2 As New Lanrobex.SubContaPAI(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        SubContapai = New Lanrobex.SubContaPAI(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        SubContapai = SubContaPai2.BUSCAR_UMA_SUB_CONTA_PAI(FIRST_SUB_CONTA)
        ' Replaces rodapeConta, so later reloads and saves use the selected record's account.
        Me.rodapeConta.Text = SubContapai.Conta
        Me.textoSubConta.Text = SubContapai.Sub_Conta_Pai
        Me.comboNatureza.Text = SubContapai.Natureza
        Me.textoDesignacao.Text = SubContapai.Designacao

    End Sub
End Class
