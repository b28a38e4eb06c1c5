' Lists summarized fixed-asset records in the Tabela grid and opens other forms to view, add or
' edit them, or deletes one after a confirmation. Actions on an existing record read its ID from
' cell 1 of the single selected row, and show a warning when zero or several rows are selected.
' After an add, edit or confirmed delete, CARREGAR_TABELA rebuilds the grid from dd so it shows
' the change.
Imports Lanrobex

Public Class fzMenuImobilizados1
    ''' <summary>
    ''' fb is used only for deletion and dd only to load the grid rows; both are built from the same
    ''' connection string when the form is created.
    ''' </summary>
    Dim fb As New Lanrobex.Imobilizado(dalbenia.String_de_Conexao)
    Dim dd As New Lanrobex.ImobilizadoRESUMIDO(dalbenia.String_de_Conexao)
    Private Sub CARREGAR_TABELA()
        '
        ' listar imobilizados
        '
        Dim ListaDeImobilizados As New List(Of Lanrobex.ImobilizadoRESUMIDO)

        '
        ' resumindo o carregamento
        '
        ListaDeImobilizados = dd.LISTAR_IMOBILIZADOS_RESUMIDO

        ' Clearing first keeps each reload from appending duplicate rows.
        Tabela.Rows.Clear()
        ' aux numbers rows from 1 in column 0 (the third record gets 3), which puts the ID in
        ' column 1, the cell the button handlers read.
        Dim aux As Integer = 0
        Dim nome, id, cat, estado As String

        For Each t As Lanrobex.ImobilizadoRESUMIDO In ListaDeImobilizados
            aux = aux + 1
            id = t.ID
            nome = t.Designação
            cat = t.Categoria
            estado = t.Estado

            Tabela.Rows.Add(aux, id, nome, cat, estado)
        Next
        ' With no selection left, the buttons warn until the user picks a row.
        Tabela.ClearSelection()

    End Sub
    Private Sub fzMenuImobilizados1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        CARREGAR_TABELA()
    End Sub

    Private Sub botaoCategoria_Click(sender As System.Object, e As System.EventArgs) Handles botaoCategoria.Click
        If Tabela.SelectedRows.Count = 1 Then

            Dim codigo As String = Tabela.SelectedRows.Item(0).Cells(1).Value
            Dim FItem As New FImobilizadoDemonstracao

            FItem.rodapeCodigo.Text = codigo
            FItem.ShowDialog()

        Else
            MessageBox.Show("Seleccione um item!")
        End If
    End Sub

    Private Sub botaoAdicionar_Click(sender As System.Object, e As System.EventArgs) Handles botaoAdicionar.Click
        Dim FItem As New F14Imobilizados

        ' "Novo" goes where the edit button passes an existing ID.
        FItem.rodapeCodigoImobilizado.Text = "Novo"
        FItem.ShowDialog()
        ' ShowDialog blocks until the dialog closes, so the reload sees its changes.
        CARREGAR_TABELA()
    End Sub

    Private Sub botaoEditar_Click(sender As System.Object, e As System.EventArgs) Handles botaoEditar.Click
        If Tabela.SelectedRows.Count = 1 Then
            Dim cod As String = Tabela.SelectedRows.Item(0).Cells(1).Value.ToString()
            Dim emp As New F14Imobilizados

            emp.rodapeCodigoImobilizado.Text = cod
            emp.botaoGuardar.Text = "Salvar alterações e sair"

            emp.ShowDialog()

            CARREGAR_TABELA()
        Else
            MessageBox.Show("Seleccione um item!")
        End If
    End Sub

    Private Sub botaoExcluir_Click(sender As System.Object, e As System.EventArgs) Handles botaoExcluir.Click
        If Tabela.SelectedRows.Count = 1 Then
            Dim cod As String = Tabela.SelectedRows.Item(0).Cells(1).Value
            If MessageBox.Show("Tem certeza de que deseja excluir este Imobilizado?", "Confirmação de exclusão!", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                ' Runs only when the user answers Yes.
                fb.EXCLUIR_IMOBILIZADO_VENDIDO(cod)
                CARREGAR_TABELA()
            End If

        Else
            MessageBox.Show("Seleccione um item!")
        End If
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim lis As New Frm14ListaDeImobilizados

        ' No reload follows this dialog.
        lis.ShowDialog()
    End Sub
End Class
