' Lists the economic years in the grid and opens FrmAnoFiscal23 modally to add or edit one. The
' action and the year go in through the dialog's rodapeAccao and textoAno controls. Every path
' that opens the dialog reloads the grid after it closes, so changes made there appear at once.
Imports Lanrobex

''' <summary>
''' The economic years (tb00AnoEconomico), in the integrated menu's settings: a new year or the
''' selected one's name is given in FrmAnoFiscal23.
''' </summary>
Public Class Fz02MenuAnoEconomico

    Private Sub LISTAR()
        tabela.Rows.Clear()
        For Each A As AnoEconomico In New AnoEconomico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).LISTAR_anos_economicos()
            tabela.Rows.Add(A.AnoEc, A.Designacao, A.Eh_Padrao)
        Next
    End Sub

    Private Sub ABRIR_ANO(ByVal Accao50 As String, ByVal Ano50 As String)
        Dim Janela As New FrmAnoFiscal23
        Janela.rodapeAccao.Text = Accao50
        Janela.textoAno.Text = Ano50
        Janela.ShowDialog()
        LISTAR()
    End Sub

    Private Sub Fz02MenuAnoEconomico_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LISTAR()
    End Sub

    Private Sub botaoNovo_Click(sender As Object, e As EventArgs) Handles botaoNovo.Click
        ABRIR_ANO("Adicionar", "")
    End Sub

    Private Sub botaoEditar_Click(sender As Object, e As EventArgs) Handles botaoEditar.Click
        ' With no current row the edit button does nothing and shows no message.
        If tabela.CurrentRow Is Nothing Then Exit Sub
        ABRIR_ANO("Editar", CStr(tabela.CurrentRow.Cells(colunaAno.Index).Value))
    End Sub

    Private Sub tabela_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles tabela.CellDoubleClick
        ' RowIndex is -1 for the header row, so double-clicking a header opens nothing.
        If e.RowIndex >= 0 Then ABRIR_ANO("Editar", CStr(tabela.Rows(e.RowIndex).Cells(colunaAno.Index).Value))
    End Sub
End Class
