Imports Lanrobex

''' <summary>
''' One kind of record in the recycle bin: frmReciclagem2 names it in the four footer labels (display
''' name, table, primary-key column, one more column) before the panel loads. It lists the rows whose
''' Excluido flag is set, and restores or deletes the selected one.
''' </summary>
Public Class FzReciclagem2

    Private Function RECICLAGEM() As Reciclagem
        Return New Reciclagem(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    End Function

    Private Sub LISTAR()
        tabela.Rows.Clear()
        For Each Item In RECICLAGEM().LISTAR_DADOS(rodapeNomeTabela.Text, rodapeChavePrimaria.Text, rodapeCampoAdicional.Text)
            tabela.Rows.Add(Item.Numero, Item.Codigo, Item.Nome)
        Next
    End Sub

    Private Function CODIGO_SELECCIONADO() As String
        If tabela.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione um registo de " & rodapeNomeDaEntidade.Text & ".", "Reciclagem", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return Nothing
        End If
        Return CStr(tabela.CurrentRow.Cells(colunaCodigo.Index).Value)
    End Function

    Private Sub FzReciclagem2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LISTAR()
    End Sub

    Private Sub botaoActualizar_Click(sender As Object, e As EventArgs) Handles botaoActualizar.Click
        LISTAR()
    End Sub

    Private Sub botaoRestaurar_Click(sender As Object, e As EventArgs) Handles botaoRestaurar.Click
        Dim Codigo = CODIGO_SELECCIONADO()
        If Codigo Is Nothing Then Exit Sub
        If RECICLAGEM().RESTAURAR(rodapeNomeTabela.Text, rodapeChavePrimaria.Text, Codigo) Then
            LISTAR()
        End If
    End Sub

    Private Sub botaoExcluir_Click(sender As Object, e As EventArgs) Handles botaoExcluir.Click
        Dim Codigo = CODIGO_SELECCIONADO()
        If Codigo Is Nothing Then Exit Sub
        Dim Msg As String = "Excluir definitivamente o registo " & Codigo & " de " & rodapeNomeDaEntidade.Text & "?"
        If MessageBox.Show(Msg, "Reciclagem", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        If RECICLAGEM().EXCLUIR_DEFINITIVAMENTE(rodapeNomeTabela.Text, rodapeChavePrimaria.Text, Codigo) Then
            LISTAR()
        End If
    End Sub
End Class
