' Each action builds a new ContaBancaria or Banco on dalbenia's connection string, writes or reads
' through it, then rebuilds the grid from the database, so the grid shows stored rows rather than
' what was typed. Clicking a row copies its values into the editing fields. Adding and saving both
' go through CODIGO_DO_BANCO first and stop when it gives Nothing. Saving and excluding act on the
' grid's current row, identified by its code column.
Imports Lanrobex

''' <summary>
''' The company's bank accounts (tb12ContasBancarias), in the company's file and FrmContaBancarias:
''' add one, change the selected one, exclude it; the ones marked appear on the invoices.
''' </summary>
Public Class FzContasBancarias

    ''' <summary>
    ''' A fresh object on every call, so no state is kept between actions.
    ''' </summary>
    Private Function CONTAS() As ContaBancaria
        Return New ContaBancaria(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    End Function

    Private Sub LISTAR()
        ' Clearing first keeps rows from doubling on each reload.
        tabela.Rows.Clear()
        For Each C In CONTAS().LISTAR_TODAS_CONTAS_DESTA_EMPRESA()
            tabela.Rows.Add(C.Codigo_Conta_Bancaria, C.Nome_do_banco, C.Numero_de_Conta, C.IBAN, C.Aparecer_na_FacturaEN)
        Next
    End Sub

    ''' <summary>The code of the bank chosen by name; Nothing, with a message, when none is.</summary>
    Private Function CODIGO_DO_BANCO() As String
        ' The number is trimmed, so one made of spaces counts as empty; the IBAN may be left
        ' blank.
        If comboBanco.Text = "" Or textoNumeroConta.Text.Trim = "" Then
            MessageBox.Show("Escolha o banco e indique o número da conta.", "Contas bancárias", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return Nothing
        End If
        ' The combo is a DropDownList, so its Text is empty or one of the names loaded from Banco.
        Return New Banco(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).BUSCAR_CODIGO_DE_UM_BANCO(comboBanco.Text)
    End Function

    Private Sub FzContasBancarias_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        comboBanco.DropDownStyle = ComboBoxStyle.DropDownList
        comboBanco.Items.AddRange(New Banco(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).LISTAR_NOME_DE_BANCOS().ToArray())
        LISTAR()
    End Sub

    Private Sub tabela_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles tabela.CellClick
        ' A click on the header row gives RowIndex -1, which has no row to copy.
        If e.RowIndex < 0 Then Exit Sub
        Dim Linha = tabela.Rows(e.RowIndex)
        comboBanco.Text = CStr(Linha.Cells(colunaBanco.Index).Value)
        textoNumeroConta.Text = CStr(Linha.Cells(colunaNumeroConta.Index).Value)
        textoIban.Text = CStr(Linha.Cells(colunaIban.Index).Value)
        selectorAparecerNaFactura.Checked = CBool(Linha.Cells(colunaNaFactura.Index).Value)
    End Sub

    Private Sub botaoAdicionar_Click(sender As Object, e As EventArgs) Handles botaoAdicionar.Click
        Dim Banco = CODIGO_DO_BANCO()
        If Banco Is Nothing Then Exit Sub
        ' Number and IBAN are stored trimmed, as typed minus outer spaces.
        CONTAS().ADICIONAR(Banco, textoNumeroConta.Text.Trim, textoIban.Text.Trim, selectorAparecerNaFactura.Checked)
        LISTAR()
    End Sub

    Private Sub botaoGuardar_Click(sender As Object, e As EventArgs) Handles botaoGuardar.Click
        If tabela.CurrentRow Is Nothing Then Exit Sub
        Dim Banco = CODIGO_DO_BANCO()
        If Banco Is Nothing Then Exit Sub
        ' The account's code comes from the current row; bank, number, IBAN and the invoice mark
        ' all come from the editing fields.
        CONTAS().ACTUALIZAR(CStr(tabela.CurrentRow.Cells(colunaCodigo.Index).Value), Banco, textoNumeroConta.Text.Trim, textoIban.Text.Trim, selectorAparecerNaFactura.Checked)
        LISTAR()
    End Sub

    Private Sub botaoExcluir_Click(sender As Object, e As EventArgs) Handles botaoExcluir.Click
        If tabela.CurrentRow Is Nothing Then Exit Sub
        Dim Codigo As String = CStr(tabela.CurrentRow.Cells(colunaCodigo.Index).Value)
        ' Any answer but Yes leaves the account in place.
        If MessageBox.Show("Excluir a conta " & Codigo & "?", "Contas bancárias", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        CONTAS().EXCLUIR1(Codigo)
        LISTAR()
    End Sub
End Class
