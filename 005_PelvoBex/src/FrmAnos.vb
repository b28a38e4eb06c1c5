' Lists the economic years in a grid and lets the user add, rename, make default or exclude one,
' each button acting on the year that ANO_ESCOLHIDO returns. Clicking a row copies its year and
' designation into the text boxes, so the buttons act on that row unless another year is typed.
' Every action opens its own AnoEconomico through ANOS and then calls LISTAR, so the grid is
' rebuilt from the database after each change.
Imports Lanrobex

''' <summary>
''' The economic (fiscal) years of tb00AnoEconomico, from the control panel: add one (it becomes the
''' default), rename one, make one the default, exclude one.
''' </summary>
Public Class FrmAnos

    ''' <summary>
    ''' A new AnoEconomico is built on each call, so no instance is kept between actions.
    ''' </summary>
    Private Function ANOS() As AnoEconomico
        Return New AnoEconomico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    End Function

    Private Sub LISTAR()
        tabela.Rows.Clear()
        For Each A In ANOS().LISTAR_anos_economicos()
            tabela.Rows.Add(A.AnoEc, A.Designacao, A.Eh_Padrao)
        Next
    End Sub

    ''' <summary>The year typed, or else the selected row's; 0 when there is none.</summary>
    Private Function ANO_ESCOLHIDO() As Integer
        ' The typed year wins over the selection: with 2024 typed and the 2023 row selected, 2024
        ' is returned.
        If IsNumeric(textoAno.Text) Then Return CInt(textoAno.Text)
        If tabela.CurrentRow IsNot Nothing Then Return CInt(tabela.CurrentRow.Cells(colunaAno.Index).Value)
        Return 0
    End Function

    Private Sub FrmAnos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LISTAR()
    End Sub

    Private Sub tabela_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles tabela.CellClick
        ' A negative RowIndex is the header row, which holds no year to copy.
        If e.RowIndex < 0 Then Exit Sub
        textoAno.Text = CStr(tabela.Rows(e.RowIndex).Cells(colunaAno.Index).Value)
        textoDesignacao.Text = CStr(tabela.Rows(e.RowIndex).Cells(colunaDesignacao.Index).Value)
    End Sub

    Private Sub botaoAdicionar_Click(sender As Object, e As EventArgs) Handles botaoAdicionar.Click
        Dim Ano As Integer = ANO_ESCOLHIDO()
        ' OrElse skips the existence query when the year is 0 or negative.
        If Ano <= 0 OrElse ANOS().ESTE_ANO_ECONOMICO_EXISTE(Ano) Then
            MessageBox.Show("Indique um ano que ainda não exista.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ANOS().ADICIONAR23(Ano)
        LISTAR()
    End Sub

    Private Sub botaoGuardar_Click(sender As Object, e As EventArgs) Handles botaoGuardar.Click
        ' There is no existence check here: any year above 0 goes to ACTUALIZAR with the trimmed
        ' designation, and the grid is relisted either way.
        If ANO_ESCOLHIDO() > 0 Then ANOS().ACTUALIZAR(ANO_ESCOLHIDO(), textoDesignacao.Text.Trim)
        LISTAR()
    End Sub

    Private Sub botaoPadrao_Click(sender As Object, e As EventArgs) Handles botaoPadrao.Click
        If ANO_ESCOLHIDO() > 0 Then ANOS().ACTUALIZAR_ANO_COMO_PADRAO1(ANO_ESCOLHIDO())
        LISTAR()
    End Sub

    Private Sub botaoExcluir_Click(sender As Object, e As EventArgs) Handles botaoExcluir.Click
        Dim Ano As Integer = ANO_ESCOLHIDO()
        If Ano <= 0 Then Exit Sub
        ' Only Yes goes on; No or closing the box leaves the year in place.
        If MessageBox.Show("Excluir o ano " & Ano & "?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        ANOS().EXCLUIR(Ano)
        LISTAR()
    End Sub
End Class
