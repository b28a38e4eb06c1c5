' Writes a quantity of a product off stock. The confirm button requires a reason longer than six
' characters and a positive whole quantity no larger than the stock figure in the footer. It then
' reduces stock through the form's EstoqueSuper instance and opens the write-off report for that
' product before closing. Loading copies the footer's stock into the visible field.
Imports Lanrobex
Public Class FrmDarBaixa17

    Dim eeee As New EstoqueSuper(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim CodigoPro As String = rodapeIdProduto.Text
        Dim motivo As String = textoMotivo.Text
        ' Six characters are refused, so "avaria" fails while "avariado" passes.
        If textoMotivo.Text.Length > 6 Then
            Dim qtdPedida As Integer
            If Integer.TryParse(textoQuantidade.Text, qtdPedida) AndAlso qtdPedida > 0 Then
                Dim STK_EXIST As Integer = rodapeExistencia.Text
                Dim STK_PEDIDO As Integer = qtdPedida
                ' Existing 10 with 10 requested passes; 11 requested is refused.
                If STK_EXIST >= STK_PEDIDO Then
                    eeee.REDUZIR_PRODUTOS_NO_STOCK(CodigoPro, STK_PEDIDO, EU2.USER_NAME, motivo, True, Module1.ControlarStoque)
                    MessageBox.Show("" + "O ESTOQUE FOI ALTERADO!" + "", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Dim elecá As New F02RelatBaixaDeEstoqueSuper
                    elecá.rodapeCodigoProduto.Text = CodigoPro
                    elecá.selectorTudo.Checked = False
                    ' The report opens modally, so this form closes only after the report is
                    ' dismissed.
                    elecá.ShowDialog()
                    elecá.Dispose()
                    Me.Close()

                Else
                    MessageBox.Show("A quantidade a Baixar deve ser menor" + vbNewLine + "ou igual à quantidade existente!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If


            Else
                MessageBox.Show("" + "POR FAVOR SELECCIONE UMA QUANTIDADE VÁLIDA!" + "", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If

        Else
            MessageBox.Show("Por favor informe um motivo da anulação", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
    End Sub

    Private Sub FrmDarBaixa17_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        ' The footer must already hold the stock count when the form loads.
        textoExistencia.Text = rodapeExistencia.Text

    End Sub
End Class
