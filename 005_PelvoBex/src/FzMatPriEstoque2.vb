' Choosing a material in the combo rebuilds the batch grid and both footers from the database.
' Load selects the first name, and that selection raises the change event that does the first
' listing. Returning a batch hands the material code and batch id to the corrector through its
' footer labels, then lists again once it closes.
Imports Lanrobex

''' <summary>
''' The stock of one raw material, batch by batch (tb18LoteMateriaPrima), and its total; the chosen
''' batch goes back to its supplier in F014MateriaPrimaEstoqueCORRECTOR.
''' </summary>
Public Class FzMatPriEstoque2

    Private Sub LISTAR_LOTES()
        ' The footer keeps the code so botaoDevolver can pass it on.
        Dim Codigo As String = New MateriaPrima(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).BUSCAR_CODIGO_DE_UMA_MAT_PRIMA_POR_NOME(comboMateriaPrima.Text)
        Dim Total As Integer = 0
        rodapeCodigoMatPrima.Text = Codigo
        tabela.Rows.Clear()
        For Each L In New LoteMateriaPrima(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).LISTAR_TODOS_LOTES_ORIGINAIS(Codigo)
            tabela.Rows.Add(L.Id_Lote, L.Preco_de_Compra, L.Data_Expiracao.ToShortDateString, L.Existencia_Inicial, L.Existencia_Actual)
            ' The total sums the stock left, not the initial stock: batches with 10 and 5 left
            ' show 15.
            Total += L.Existencia_Actual
        Next
        rodapeExistencia.Text = Total
    End Sub

    Private Sub FzMatPriEstoque2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        comboMateriaPrima.DropDownStyle = ComboBoxStyle.DropDownList
        comboMateriaPrima.Items.AddRange(New MateriaPrima(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).LISTAR_nomes().ToArray())
        ' With no materials nothing is selected, so no listing runs and the grid stays empty.
        If comboMateriaPrima.Items.Count > 0 Then comboMateriaPrima.SelectedIndex = 0
    End Sub

    Private Sub comboMateriaPrima_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboMateriaPrima.SelectedIndexChanged
        LISTAR_LOTES()
    End Sub

    Private Sub botaoDevolver_Click(sender As Object, e As EventArgs) Handles botaoDevolver.Click
        If tabela.CurrentRow Is Nothing Then Exit Sub
        Dim F As New F014MateriaPrimaEstoqueCORRECTOR
        F.rodapeCodigoMatPrima.Text = rodapeCodigoMatPrima.Text
        F.rodapeIdLote.Text = CStr(tabela.CurrentRow.Cells(colunaLote.Index).Value)
        ' ShowDialog blocks until the corrector closes, so the relisting below sees its changes.
        F.ShowDialog()
        LISTAR_LOTES()
    End Sub
End Class
