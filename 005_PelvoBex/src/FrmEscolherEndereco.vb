Imports Lanrobex

''' <summary>
''' Picks one of the addresses of a client or supplier (rodapeCodigoEntidade, rodapeCodigoCliente):
''' the chosen address's code is left in Moduloteste.Codigo_do_momento and its full text in
''' String_do_momento; both stay "Vazio" when the dialog closes without a choice.
''' </summary>
Public Class FrmEscolherEndereco

    Private Sub FrmEscolherEndereco_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Moduloteste.Codigo_do_momento = "Vazio"
        Moduloteste.String_do_momento = "Vazio"
        For Each Endereco In New EnderecosDeCliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, rodapeCodigoEntidade.Text).LISTAR_ENDERECOS(rodapeCodigoCliente.Text)
            tabela.Rows.Add(Endereco.CodigoEndereco, Endereco.EnderecoCompletoCALCULADO, Endereco.Padrao)
        Next
    End Sub

    Private Sub ESCOLHER()
        If tabela.CurrentRow Is Nothing Then Exit Sub
        Moduloteste.Codigo_do_momento = CStr(tabela.CurrentRow.Cells(colunaCodigo.Index).Value)
        Moduloteste.String_do_momento = CStr(tabela.CurrentRow.Cells(colunaEndereco.Index).Value)
        Close()
    End Sub

    Private Sub botaoEscolher_Click(sender As Object, e As EventArgs) Handles botaoEscolher.Click
        ESCOLHER()
    End Sub

    Private Sub tabela_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles tabela.CellDoubleClick
        If e.RowIndex >= 0 Then ESCOLHER()
    End Sub

    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        Close()
    End Sub
End Class
