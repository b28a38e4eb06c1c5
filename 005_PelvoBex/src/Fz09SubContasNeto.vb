' Maintains child sub-account records under the parent code in textoSubContaFilho through
' Lanrobex.SubContaNETO. Each add or update is followed by CARREGAR_TABELA, which relists the grid
' filtered by that same parent text. Clicking a row loads its record back into the fields.
Imports Lanrobex
Public Class Fz09SubContasNeto

    Private Sub CARREGAR_TABELA()
        Dim c As New Lanrobex.SubContaNETO(dalbenia.String_de_Conexao)

        ' Only rows under the current parent text are listed.
        tabelaProdutos.DataSource() = c.LISTAR_TODAS_SUS_CONTAS_FILHO_DE_SUB_CONTA_PAI(textoSubContaFilho.Text)
    End Sub
    Private Sub Limpar()
        ' Pre-fills the parent code plus a dot, e.g. "31.1" gives "31.1.".
        textoSubContaNeto.Text = textoSubContaFilho.Text + "."
        textoDesignacao.Text = ""
        comboNatureza.SelectedIndex = 0
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim Sub_Conta_Filho As String = textoSubContaFilho.Text
        Dim Sub_Conta_Neto As String = textoSubContaNeto.Text
        Dim Designacao As String = textoDesignacao.Text
        Dim Natureza As String = comboNatureza.Text

        Dim c As New Lanrobex.SubContaNETO(dalbenia.String_de_Conexao)

        c.ADD(Sub_Conta_Filho, Sub_Conta_Neto, Designacao, Natureza)
        ' Limpar runs after the reload and keeps the parent box, so the grid filter stays the
        ' same.
        CARREGAR_TABELA()
        Limpar()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim Sub_Conta_Filho As String = textoSubContaFilho.Text
        Dim Sub_Conta_Neto As String = textoSubContaNeto.Text
        Dim Designacao As String = textoDesignacao.Text
        Dim Natureza As String = comboNatureza.Text
        Dim c As New Lanrobex.SubContaNETO(dalbenia.String_de_Conexao)

        c.Actualiar(Sub_Conta_Filho, Sub_Conta_Neto, Designacao, Natureza)
        ' Fields are kept after an update, unlike after adding.
        CARREGAR_TABELA()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Limpar()

    End Sub

    Private Sub Fz09SubContasNeto_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        CARREGAR_TABELA()

    End Sub

    Private Sub tabelaProdutos_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabelaProdutos.CellClick
        ' Clicks with no selected row change nothing.
        If tabelaProdutos.SelectedRows.Count = 0 Then Exit Sub
        ' Column 1 of the first selected row holds the lookup code.
        Dim CtNeto As String = tabelaProdutos.SelectedRows(0).Cells(1).Value

        Dim c As New Lanrobex.SubContaNETO(dalbenia.String_de_Conexao)
        Dim subC As New Lanrobex.SubContaNETO(dalbenia.String_de_Conexao)
        subC = c.BUSCAR_UMA_SUB_CONTA_FILHO(CtNeto)

        ' The parent box is overwritten too, so later saves and reloads use the clicked record's
        ' parent.
        textoSubContaFilho.Text = subC.Sub_Conta_Filho
        textoSubContaNeto.Text = subC.Sub_Conta_Neto
        comboNatureza.Text = subC.Natureza
        textoDesignacao.Text = subC.Designacao

    End Sub
End Class
