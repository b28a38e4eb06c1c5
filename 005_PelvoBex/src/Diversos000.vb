' Manages the pending miscellaneous journal lines. Every action that changes the lines ends with
' LISTAR, which reloads the grid and the debit and credit totals. Posting reads the lines again,
' requires the totals to balance, hands them to LancamentoPersonalizadoTudo as one movement, and
' only then empties the pending table.
Imports Lanrobex

''' <summary>
''' Miscellaneous journal entries: the lines kept in tbAjudaLancamentoContabil (Ajuda80), each added
''' or changed in FLancamentoPersonal, posted together as one movement and then cleared.
''' </summary>
Public Class Diversos000

    ''' <summary>
    ''' Each call builds a new Ajuda80 on the current connection string, so no instance is kept
    ''' between actions.
    ''' </summary>
    Private Function LINHAS() As Ajuda80
        Return New Ajuda80(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    End Function

    Private Sub LISTAR()
        ' The grid is cleared first so that reloading does not add the same lines twice.
        tabela.Rows.Clear()
        Dim Debitos As Double = 0
        Dim Creditos As Double = 0
        For Each L In LINHAS().LISTAR_CONTAS()
            tabela.Rows.Add(L.Id, L.Conta_, L.Designacao, L.Operacao, L.Debito, L.Credito)
            Debitos += L.Debito
            Creditos += L.Credito
        Next
        ' The totals are summed in the same pass that fills the grid, so the footers always match
        ' the rows shown.
        rodapeDebito.Text = Debitos
        rodapeCredito.Text = Creditos
    End Sub

    ''' <summary>
    ''' ShowDialog blocks, so LISTAR runs only after FLancamentoPersonal closes and picks up what it
    ''' saved. "Novo" is the Id passed for a new line.
    ''' </summary>
    Private Sub ABRIR(ByVal Id50 As String)
        Dim F As New FLancamentoPersonal
        F.rodapeId.Text = Id50
        F.ShowDialog()
        LISTAR()
    End Sub

    Private Sub Diversos000_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LISTAR()
    End Sub

    Private Sub botaoAdicionar_Click(sender As Object, e As EventArgs) Handles botaoAdicionar.Click
        ABRIR("Novo")
    End Sub

    Private Sub botaoEditar_Click(sender As Object, e As EventArgs) Handles botaoEditar.Click
        If tabela.CurrentRow Is Nothing Then Exit Sub
        ABRIR(CStr(tabela.CurrentRow.Cells(colunaCodigo.Index).Value))
    End Sub

    Private Sub botaoExcluir_Click(sender As Object, e As EventArgs) Handles botaoExcluir.Click
        If tabela.CurrentRow Is Nothing Then Exit Sub
        LINHAS().EXCLUIR(CStr(tabela.CurrentRow.Cells(colunaCodigo.Index).Value))
        LISTAR()
    End Sub

    ''' <summary>Debits and credits must match before the lines become one movement.</summary>
    Private Sub botaoLancar_Click(sender As Object, e As EventArgs) Handles botaoLancar.Click
        ' The lines are read from the table, not from the grid.
        Dim Lista = LINHAS().LISTAR_CONTAS()
        If Lista.Count = 0 Then Exit Sub
        ' The difference is rounded to 2 decimals so binary fractions do not block a balanced
        ' entry. For example, debits of 0.1 and 0.2 against a credit of 0.3 differ by about
        ' 5.5e-17, which rounds to 0.
        If Math.Round(Lista.Sum(Function(L) L.Debito) - Lista.Sum(Function(L) L.Credito), 2) <> 0 Then
            MessageBox.Show("O total a débito não é igual ao total a crédito.", "Lançamentos diversos", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim Id As String = New LancamentoPersonalizadoTudo(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).LANCAR_CONJUNTO_DE_CONTAS(textoHistorico.Text, Lista, False, USER_NAME)
        ' The pending lines are deleted only after LANCAR_CONJUNTO_DE_CONTAS has returned the
        ' movement Id.
        LINHAS().INICIALIZANDO_A_TABELA_APAGANDO_TUDO()
        LISTAR()
        MessageBox.Show("Lançado no movimento " & Id & ".", "Lançamentos diversos", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
