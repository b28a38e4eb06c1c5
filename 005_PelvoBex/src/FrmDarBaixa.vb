' Form that writes a quantity of one product off stock after checking the reason and the quantity
' typed. The product id and existing quantity are read from the footer labels, so those labels
' must be filled before the form is shown.
Imports Torvalor

Public Class FrmDarBaixa
#Region " O objecto estoque stock panel"
    ''' <summary>
    ''' Built once per form from the shared connection string and used only by the write-off button.
    ''' </summary>
    Dim eeee As New Lanrobex.Estoque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
#End Region

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim id_produto As String = rodapeIdProduto.Text
        Dim motivo As String = textoMotivo.Text
        ' verificando se o MOTIVO de anulação foi preenchido
        If textoMotivo.Text.Length > 6 Then
            Dim qtdValida As Integer
            ' TryParse rejects text such as "abc" or "2.5", and the > 0 check rejects zero and
            ' negatives.
            If Integer.TryParse(textoQuantidade.Text, qtdValida) AndAlso qtdValida > 0 Then
                Dim existente As Integer
                ' Taken from the footer label, not the visible box, so that label must hold a
                ' whole number.
                existente = CInt(rodapeExistencia.Text)

                Dim qtd As Integer
                ' Only whole positive quantities reach this point, so CInt does not round.
                qtd = CInt(textoQuantidade.Text)

                ' Equal amounts pass: with existente 5, qtd 5 writes off all five, while qtd 6
                ' shows the error and leaves the form open.
                If existente >= qtd Then
                    ' The form closes only after this call returns.
                    eeee.REDUZIR_PRODUTOS_NO_STOCK(id_produto, qtd, USER_NAME, motivo, True, ControlarStoque)
                    Dim mens As String = "O " & "ESTOQUE FOI ALTERADO!"
                    MessageBox.Show(mens, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                Else
                    Dim mens As String = "A quantidade a Baixar deve ser menor" & vbNewLine & _
                    "ou igual à quantidade existente!"
                    MessageBox.Show(mens, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If
            Else
                Dim mens As String = "POR FAVOR SELECCIONE UMA QUANTIDADE VÁLIDA!"
                MessageBox.Show(mens, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim aviso As String = "Por favor informe um motivo da anulação"
            MessageBox.Show(aviso, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub FrmDarBaixa_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The footer is visible only while the test flag is set.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        ' Copies the footer's quantity into the visible box.
        textoExistencia.Text = rodapeExistencia.Text
    End Sub
End Class
