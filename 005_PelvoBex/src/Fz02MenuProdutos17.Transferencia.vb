' Runs stock transfers of the selected product between storage locations from the product grid.
' The send and receive routines share the same checks in order: the cash-box check, then the date
' check on rr for today, then exactly one selected grid row. Only then do they open a modal
' transfer dialog with the product code and reload the grid. Buttons and context-menu items both
' route into these two routines, and cell clicks enable buttons only when one row is selected.
Imports PelvoBex.ContadorCaixa
Partial Public Class Fz02MenuProdutos17
    Inherits System.Windows.Forms.UserControl

#Region "METODOS GERAIS DE CARREGAMETO DE DADOS NA TABELA"

#Region "TRASFERENCIA DE PRODUTOS ENTRE ARMAZENS(STOCKS ADJACENTES)"

    ''' <summary>
    ''' Send path, reached from botaoTransferencia and the "enviar" menu item. If the cash-box check
    ''' fails, nothing further happens and this routine shows no message.
    ''' </summary>
    Private Sub IR_PARA_TRANSFERIR_ENVIAR()
        If VERIFICAR_E_VALIDAR_CAIXA() = True Then
            If rr.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(Now.Date) = True Then
                ' Zero or several selected rows both fall to the "select a product" message.
                If tabelaProdutos.SelectedRows.Count = 1 Then
                    ' The product code is read from the second cell (index 1) of the selected row
                    ' and handed to the dialog through its footer label.
                    Dim codigo_produto As String = tabelaProdutos.SelectedRows(0).Cells(1).Value.ToString
                    Dim telaTransferir As New FrmTransferirParaArmazemB
                    telaTransferir.rodapeCodigoProduto.Text = codigo_produto
                    ' ShowDialog blocks, so the Dispose and reload below run only after the dialog
                    ' closes. A form shown modally is not disposed on close, hence the explicit
                    ' Dispose.
                    telaTransferir.ShowDialog()
                    telaTransferir.Dispose()
                    ' Reloads the grid with empty arguments so the shown stock reflects the
                    ' transfer just made.
                    CARREGAR_TABELA_GERAL12("", "")
                Else
                    Dim mensagem As String = "" & "Por favor, seleccione um produto!"
                    MessageBox.Show(mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                Dim tt = "" & "O diário ainda não foi rubricado!" & vbNewLine & "Esta operação requer a rúbrica do diário."
                ' The message is prefixed directly with EU2.Adjectivo, with no separator.
                Dim ff As String = "" & EU2.Adjectivo & tt & vbNewLine & "Por favor, rubrique primeiro o diário"
                MessageBox.Show(ff, "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

    End Sub
    Private Sub botaoTransferencia_Click(ByVal sender As Object, ByVal e As EventArgs) Handles botaoTransferencia.Click
        IR_PARA_TRANSFERIR_ENVIAR()
    End Sub
    ''' <summary>
    ''' Receive path, the same flow as the send path, opening FrmTransferirParaArmazemA instead.
    ''' </summary>
    Private Sub IR_PARA_TRANSFERIR_ERECEBER()
        If VERIFICAR_E_VALIDAR_CAIXA() = True Then
            If rr.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(Now.Date) = True Then
                If tabelaProdutos.SelectedRows.Count = 1 Then
                    Dim codigo_produto As String = tabelaProdutos.SelectedRows(0).Cells(1).Value.ToString
                    Dim telaTransferir As New FrmTransferirParaArmazemA
                    telaTransferir.rodapeCodigoProduto.Text = codigo_produto
                    telaTransferir.ShowDialog()
                    telaTransferir.Dispose()
                    CARREGAR_TABELA_GERAL12("", "")
                Else
                    Dim mensagem As String = "" & "Por favor, seleccione um produto!"
                    MessageBox.Show(mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If
            Else
                Dim tt = "" & "O diário ainda não foi rubricado!" & vbNewLine & "Esta operação requer a rúbrica do diário."
                Dim ff As String = "" & EU2.Adjectivo & tt & vbNewLine & "Por favor, rubrique primeiro o diário"
                MessageBox.Show(ff, "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    Private Sub tabelaProdutos_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles tabelaProdutos.CellClick
        ' Keeps the action buttons consistent with the same single-row rule the transfer routines
        ' enforce.
        ACTIVAR_OU_DESACTIVAR_BOTOES(tabelaProdutos.SelectedRows.Count = 1)
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        IR_PARA_TRANSFERIR_ERECEBER()
    End Sub

    Private Sub EnviarParaALojaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EnviarParaALojaToolStripMenuItem.Click
        IR_PARA_TRANSFERIR_ENVIAR()
    End Sub

    Private Sub ReceberDaLojaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ReceberDaLojaToolStripMenuItem.Click
        IR_PARA_TRANSFERIR_ERECEBER()
    End Sub
#End Region

#End Region


End Class
