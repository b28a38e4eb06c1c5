' Cancels an unfinished sale. The Anular button calls ANULAR_EMISSAO_DO_DOCUMENTO, and
' LIMPAR_TODA_TABELA sends each product row to ff1.EXCLUIR_ITEM1 and reports whether every removal
' succeeded. Other handlers pause emission or open a comment dialog for the sale.
Imports Lanrobex
Partial Public Class FrmTelaDeVenda2021_FR
    Inherits System.Windows.Forms.Form

    'APAGAR TODA TABELA TEMPORARIA
    Private Function LIMPAR_TODA_TABELA() As Boolean
        ' With an empty grid the loop never runs, 0 equals 0, and the result is True.
        Dim INTERROMPER As String = tabelaProdutos.Rows.Count
        Dim cancelado As Integer = 0
        For Each row As DataGridViewRow In tabelaProdutos.Rows
            Dim yy As Integer = row.Index
            Dim quantidade As String = tabelaProdutos.Rows(yy).Cells(5).Value
            Dim cod As String = tabelaProdutos.Rows(yy).Cells(1).Value
            Dim disparador1 As String = tabelaProdutos.Rows(yy).Cells(3).Value
            Dim cod2 As String = tabelaProdutos.Rows(yy).Cells(8).Value
            Dim descricao As String = "Cancelamento de uma venda [nº " & rodapeCodigoFactura.Text & "], pelo utilizador [" & USER_NAME & "], aos " & Now & ". NOTA: a venda não foi confirmada!"
            ' Cell 8 gives the item code and cell 5 the quantity; the returned string is converted
            ' to Boolean by the If.
            Dim actT As String = ff1.EXCLUIR_ITEM1(cod2, quantidade, USER_NAME, ControlarStoque, descricao)
            If actT Then
                cancelado = cancelado + 1
            End If

        Next
        ' For example, 3 rows with 2 removed compares 2 with 3 and returns False.
        If cancelado = INTERROMPER Then


            Return True
        Else
            Return False
        End If
    End Function

    Private Sub botaoAnular_Click(sender As Object, e As EventArgs) Handles botaoAnular.Click
        ANULAR_EMISSAO_DO_DOCUMENTO()
    End Sub


    Private Sub botaoPausarEmissao_Click(sender As Object, e As EventArgs)
        PAUSAR_A_EMISSAO()

    End Sub

    Private Sub AdicionarComentárioNaFacturaToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim popup As New FrmComentarioDeFT
        ' Marks the comment as VD and non-proforma for this sale.
        popup.rodapeActividade.Text = "VD"
        popup.rodapeEhProforma.Text = "False"
        popup.rodapeCodigoVenda.Text = rodapeCodigoFactura.Text
        ' Modal forms are not disposed on closing, so Dispose is called here.
        popup.ShowDialog()
        popup.Dispose()

    End Sub

    Private Sub TextBox8_TextChanged(sender As Object, e As EventArgs) Handles TextBox8.TextChanged

    End Sub
End Class
