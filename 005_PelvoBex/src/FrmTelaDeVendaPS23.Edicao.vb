' Handles editing actions on a sale document form, where menu items, buttons, link labels and grid
' double-clicks open modal dialogs or call routines of the same form. Codes travel through footer
' text boxes, such as the invoice code in rodapeCodigoFactura, which is copied into child forms
' and used to reload the sale's details. Each dialog is shown with ShowDialog, so any reload that
' follows runs only after that dialog has closed.
Imports System.Data.OleDb
Partial Public Class FrmTelaDeVendaPS23
    Inherits System.Windows.Forms.Form

    Private Sub RecarregarTabelaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecarregarTabelaToolStripMenuItem.Click
        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
    End Sub


    ''' <summary>
    ''' Passes the current service code to the service form through its footer text box, then shows
    ''' that form modally, so the caller continues only after it closes.
    ''' </summary>
    Private Sub EDITAR_RESUMIDO()
        Dim frms02 As New F02Servicos13
        frms02.rodapeCodigoServico.Text = rodapeCodigoServico.Text
        frms02.ShowDialog()
    End Sub


    Private Sub textoPreco_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        EDITAR_RESUMIDO()
        DETALHAR_UM_PRODUTO()
    End Sub

    Private Sub botaoEditarProduto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoEditarProduto.Click
        EDITAR_RESUMIDO()
        ' The reminder appears after the edit dialog closes and before the table is reloaded.
        MessageBox.Show("Deve-se actualizar o preços do serviço. Ou excluir e depois voltar a adicionar")
        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
    End Sub

    Private Sub EditarOPreçoDoServiçoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditarOPreçoDoServiçoToolStripMenuItem.Click
        EDITAR_SOMENTE_O_PRECO()
    End Sub

    Private Sub MOSTRAR_OU_ESCONDER_CAMPOS_DE_PAGAMENTO()
        ' UCase makes the match case-insensitive, so "fr" also shows the payment panels, and any
        ' other code, including an empty one, hides all three.
        Dim tipoDeDoc As String = UCase(rodapeCodigoTipoDocumento.Text)
        Select Case tipoDeDoc
            Case "FR" 'Se for uma factura Recibo
                PanelEsquerdaCaixa.Visible = True
                PanelMultiplosPagamentos.Visible = True
                painelDoTroco.Visible = True
            Case Else
                PanelEsquerdaCaixa.Visible = False
                PanelMultiplosPagamentos.Visible = False
                painelDoTroco.Visible = False

        End Select


    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim mensagem(0) As String
        mensagem(0) = "Esta opção permite manter o documento aberto"

        Dim mensagem2 As String
        mensagem2 = "E posteriormente poderá ser retomada!" + vbNewLine + vbNewLine + "Deseja pausar a emissão do documento?"

        Dim mensagemSaida As String
        mensagemSaida = mensagem(0) + mensagem2


        ' The form closes only when the user answers Yes, and No leaves the document open.
        If MessageBox.Show(mensagemSaida, "Confirmação de reinício!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Me.Close()
        End If
    End Sub

    Private Sub tabelaProdutos_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabelaProdutos.CellDoubleClick
        EDITAR_SOMENTE_O_PRECO()
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Dim comentario As New FrmComentarioDeFT
        comentario.rodapeEhProforma.Text = rodapeEhProforma.Text
        comentario.rodapeCodigoVenda.Text = rodapeCodigoFactura.Text
        ' The literal "PS" is passed as the activity, alongside the proforma flag and the invoice
        ' code.
        comentario.rodapeActividade.Text = "PS"
        comentario.ShowDialog()
    End Sub

    Private Sub AdicionarDescriçãoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdicionarDescriçãoToolStripMenuItem.Click
        ' Exactly one selected row is required, and zero or several rows lead to the error
        ' message.
        If tabelaProdutos.SelectedRows.Count = 1 Then
            Dim idCompraDetalhe As String
            ' Cells are read by position (1, 5 and 7), so reordering the grid's columns would pass
            ' different values to ADICIONAR_DESCRICAO.
            idCompraDetalhe = tabelaProdutos.SelectedRows(0).Cells(1).Value
            Dim pagouIVA As String
            pagouIVA = tabelaProdutos.SelectedRows(0).Cells(5).Value
            Dim codigoServico As String
            codigoServico = tabelaProdutos.SelectedRows(0).Cells(7).Value
            Dim codigoFT As String
            codigoFT = rodapeCodigoFactura.Text
            ADICIONAR_DESCRICAO(codigoFT, codigoServico, pagouIVA, idCompraDetalhe)
            ' After the description is added, the details are reloaded from the invoice code and
            ' then ENTREGAR_VALOR is called.
            CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
            ENTREGAR_VALOR()
        Else
            MessageBox.Show("pOR FAVOR, SELECCIONE UM SERVIÇO!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub


End Class
