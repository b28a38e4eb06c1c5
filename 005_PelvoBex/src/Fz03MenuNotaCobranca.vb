Imports Lanrobex

''' <summary>
''' The billing notes panel of the treasury menus: the latest notes (as many as typed, 100 at first)
''' and the deletion of one not yet issued. Notes are made from the sales panels (FrmNotaDeCobranca).
''' </summary>
Public Class Fz03MenuNotaCobranca

    Private Function NOTAS() As NotaDeCobranca
        Return New NotaDeCobranca(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    End Function

    Private Sub LISTAR()
        tabela.Rows.Clear()
        If Not IsNumeric(textoQuantas.Text) Then Exit Sub
        For Each N In NOTAS().LISTAR_NOTAS_DE_COBRANCA(CInt(textoQuantas.Text))
            tabela.Rows.Add(N.CodigoRecibo, N.CodigoTipoDocumento, N.DataRegisto, N.Valor_recibo.ToString("N2"), N.Valor_desconto.ToString("N2"), N.Username, N.AnoFiscal)
        Next
    End Sub

    Private Sub Fz03MenuNotaCobranca_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        textoQuantas.Text = "100"
        LISTAR()
    End Sub

    Private Sub botaoActualizar_Click(sender As Object, e As EventArgs) Handles botaoActualizar.Click, textoQuantas.Leave
        LISTAR()
    End Sub

    Private Sub botaoApagar_Click(sender As Object, e As EventArgs) Handles botaoApagar.Click
        If tabela.CurrentRow Is Nothing Then
            MessageBox.Show("Seleccione uma nota de cobrança.", "Notas de cobrança", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim Codigo As String = CStr(tabela.CurrentRow.Cells(colunaCodigo.Index).Value)
        If MessageBox.Show("Apagar a nota " & Codigo & "?", "Notas de cobrança", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
        If Not NOTAS().APAGAR_MESMO(Codigo) Then
            MessageBox.Show("Só uma nota ainda não emitida pode ser apagada.", "Notas de cobrança", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        LISTAR()
    End Sub
End Class
