' Shows every asset sale in a grid and lets the user open a second copy of a selected sale or
' start a new sale in a modal form. CARREGAR_TABELA rebuilds the grid from the records returned by
' VendaImobilizado7. It runs on load, from the reload option, and after the new-sale dialog
' closes, so the grid picks up whatever that dialog saved. The second-copy path reads the record
' code from the grid's second column, so the row layout built in CARREGAR_TABELA must keep that
' column in place.
Imports Lanrobex

Public Class FzMenuVendasPatrimonio

    Dim fb As New Lanrobex.Imobilizado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Private Sub CARREGAR_TABELA()
        Dim strcon As String
        strcon = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao

        'TABELA
        Dim condicao As String = ""
        Dim _lista As New List(Of VendaImobilizado7)
        ' The empty condition is passed as-is, so the call applies no filter of its own.
        _lista = VendaImobilizado7.LISTAR_LISTAR_TODOS_REGISTOS(strcon, condicao)

        ' Rows are cleared first so that reloading does not append duplicates of rows already
        ' shown.
        Tabela.Rows.Clear()
        Dim i = 0
        For Each objecto As VendaImobilizado7 In _lista
            Dim CodigoSaidaImobilizado = objecto.CodigoSaidaImobilizado
            Dim CodigoSaidaImobilizadoExterno = objecto.CodigoSaidaImobilizadoExterno
            Dim NomeCliente = objecto.NomeCliente
            Dim DataHoraSaidaImobilizado As String = CStr(objecto.DataHoraSaidaImobilizado)
            Dim NomeEmissor = objecto.NomeDoEmissor
            Dim NomeReceptor = objecto.NomeDoReceptor
            Dim Estado = objecto.EstadoDaSaida
            Dim Itens = objecto.NumeroDeItens

            ' The first cell is a 1-based display counter, not the record code; for example, the
            ' third sale listed shows 3.
            i = i + 1
            ' The values are added by position, so their order must match the grid's columns;
            ' index 1 holds CodigoSaidaImobilizado, which IR_PARA_SEGUNDA_VIA reads.
            Tabela.Rows.Add(i, CodigoSaidaImobilizado, CodigoSaidaImobilizadoExterno, NomeCliente, DataHoraSaidaImobilizado, Estado, NomeEmissor, NomeReceptor)
        Next
        'LIMPAR SELECÇÃO
        Tabela.ClearSelection()
    End Sub

    Private Sub FzMenuVendasPatrimonio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.CARREGAR_TABELA()
    End Sub


    Private Sub IR_PARA_SEGUNDA_VIA()
        Dim linhas = Tabela.SelectedRows.Count
        ' Exactly one selected row is required; zero or several selected rows show the message
        ' instead.
        If linhas = 1 Then
            Dim documento As String = CStr(Tabela.SelectedRows(0).Cells(1).Value) ' COLUNA DO ID DO REGISTO

            Dim frm = New FImobilizadoDemonstracao()
            ' The record code reaches the dialog only through this footer text, which is set
            ' before the dialog is shown.
            frm.rodapeCodigo.Text = documento
            frm.ShowDialog()
        Else
            MessageBox.Show("Seleccione um item!")
        End If
    End Sub

    Private Sub IR_PARA_ENTREGA()
        Dim frm = New FrmTelaVendaImobilizado()
        frm.rodapeCodigoFactura.Text = "Novo"
        frm.rodapeCodigoCliente.Text = "0"
        frm.ShowDialog()
        ' ShowDialog blocks until the sale form closes, so this reload sees any sale it saved.
        Me.CARREGAR_TABELA()
    End Sub

    Private Sub IR_PARA_EDITAR_REGISTO()
        MessageBox.Show("Esta opção está em construção!")
    End Sub

#Region "Eventos"


    Private Sub botaoEditar_Click(sender As Object, e As EventArgs) Handles botaoEditar.Click
        Me.IR_PARA_EDITAR_REGISTO()
    End Sub

    Private Sub Tabela_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Tabela.CellDoubleClick
        Me.IR_PARA_EDITAR_REGISTO()
    End Sub

    Private Sub opcaoRecarregar_Click(sender As Object, e As EventArgs) Handles opcaoRecarregar.Click
        Me.CARREGAR_TABELA()
    End Sub

    Private Sub AdicionarNovoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdicionarNovoToolStripMenuItem.Click
        Me.IR_PARA_ENTREGA()
    End Sub

    Private Sub EditarRegistoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditarRegistoToolStripMenuItem.Click
        Me.IR_PARA_EDITAR_REGISTO()
    End Sub

    Private Sub botaoExcluir_Click(sender As Object, e As EventArgs) Handles botaoExcluir.Click
        Me.IR_PARA_ENTREGA()
    End Sub

    Private Sub NovaEntregaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NovaEntregaToolStripMenuItem.Click
        Me.IR_PARA_ENTREGA()
    End Sub

    Private Sub VerSegundaViaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VerSegundaViaToolStripMenuItem.Click
        Me.IR_PARA_SEGUNDA_VIA()
    End Sub

    Private Sub Tabela_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Tabela.CellContentClick

    End Sub
#End Region
End Class
