Imports Lanrobex

''' <summary>
''' Accounts receivable of the menus: the clients' debts of tb08KilapiDado still open (or all of
''' them), what is left to pay on each and in total; the details of one open in FrDetalheDeUmKilapiDado.
''' </summary>
Public Class Fz02MenuClientesKilapieiros

    Private Sub LISTAR()
        tabela.Rows.Clear()
        Dim Total As Double = 0
        For Each K In New KilapiDado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).LISTAR_TODOS_KILAPI_DADOS("Todos")
            ' Example: a debt with residual 150 that is not cancelled is open and adds 150. A
            ' cancelled debt with residual 150, or any debt with residual 0, shows only when all
            ' are shown and adds nothing.
            Dim Aberta As Boolean = Not K.Anulado And K.Valor_residual_novo1 > 0
            If Aberta Or selectorMostrarTodas.Checked Then
                tabela.Rows.Add(K.CodigoKilapi, K.NomeCliente, K.IdDocumentoAGT, K.DataRegisto.ToShortDateString(), K.DataLimite.ToShortDateString(),
                                CDbl(K.ValorKilapi).ToString("N2"), K.Valor_residual_novo1.ToString("N2"), K.Estado)
            End If
            If Aberta Then Total += K.Valor_residual_novo1
        Next
        rodapeTotalEmDivida.Text = Total.ToString("N2")
    End Sub

    Private Sub VER_DETALHES()
        If tabela.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione uma dívida.", "Contas a receber", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim Detalhe As New FrDetalheDeUmKilapiDado
        Detalhe.rodapeCodigoKilapi.Text = CStr(tabela.CurrentRow.Cells(colunaCodigo.Index).Value)
        Detalhe.ShowDialog()
        ' The list reloads after the details close, so changes made there show at once.
        LISTAR()
    End Sub

    Private Sub Fz02MenuClientesKilapieiros_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LISTAR()
    End Sub

    Private Sub selectorMostrarTodas_CheckedChanged(sender As Object, e As EventArgs) Handles selectorMostrarTodas.CheckedChanged
        LISTAR()
    End Sub

    Private Sub botaoActualizar_Click(sender As Object, e As EventArgs) Handles botaoActualizar.Click
        LISTAR()
    End Sub

    Private Sub botaoVerDetalhes_Click(sender As Object, e As EventArgs) Handles botaoVerDetalhes.Click
        VER_DETALHES()
    End Sub

    Private Sub tabela_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles tabela.CellDoubleClick
        ' Details follow CurrentRow, not e.RowIndex. Header double-clicks (RowIndex -1) are
        ' ignored.
        If e.RowIndex >= 0 Then VER_DETALHES()
    End Sub
End Class
