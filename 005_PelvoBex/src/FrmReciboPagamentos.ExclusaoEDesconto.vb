' Handles the receipt-payment form's actions for removing or discounting a receipt line,
' cancelling the whole receipt, and reacting to percentage, currency and manual-value choices.
' Each row action reads the key from the sixth cell of the single selected grid row and passes it
' to a zzz call. On success it reloads the grid with Carregar_Tabela and then recomputes the debt
' breakdown with BUSCAR_E_DETALHAR_A_DIVIDA_POR_TAXA. Toolbar buttons and menu options route to
' the same routines, so both paths behave alike.
Imports PelvoBex.VARIAVEIS_DE_CONEXAO
Imports Lanrobex
Partial Public Class FrmReciboPagamentos
    Inherits System.Windows.Forms.Form

#Region "FUNCÕES"


    Private Sub EXCLUIR_DOCUMENTO()
        ' Exactly one selected row is required; with none or several selected, only the selection
        ' prompt is shown.
        If Me.Tabela.SelectedRows.Count = 1 Then
            ' Column index 5 holds the item key, so reordering the grid's columns would send the
            ' wrong value.
            Dim chave As String = Me.Tabela.SelectedRows(0).Cells(5).Value.ToString
            Dim result As String = zzz.EXCLUIR(chave)

            ' The returned string is converted to Boolean here, so it must read as a Boolean value
            ' such as "True" or "False".
            If result Then
                MessageBox.Show("Item do recibo excluído!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Carregar_Tabela()
                BUSCAR_E_DETALHAR_A_DIVIDA_POR_TAXA()
            Else
                MessageBox.Show("Falha ao tentar excluir!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Else
            MessageBox.Show("Por favor seleccione um Documento!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub EFECTUAR_DESCONTO()
        If Me.Tabela.SelectedRows.Count = 1 Then

            Dim chave As String = Me.Tabela.SelectedRows(0).Cells(5).Value.ToString
            ' Dots are stripped as thousands separators before the numeric check, so "1.500"
            ' becomes "1500". Cancelling the box yields an empty string, which fails IsNumeric and
            ' shows the invalid-value message.
            Dim Valor_Do_Desconto As String = InputBox("INFORME O VALOR A DESCONTAR", "JALNEVAN/Desconto da factura").Replace(".", "")
            If IsNumeric(Valor_Do_Desconto) Then

                Dim result As String = zzz.EFECTUAR_DESCONTO(chave, CDbl(Valor_Do_Desconto))
                If CBool(result) Then
                    Dim msg = "Desconto adicionado!"
                    MessageBox.Show(msg, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' Both refreshes run only when the discount succeeds; on failure the grid and
                    ' breakdown are left as they were.
                    Carregar_Tabela()
                    BUSCAR_E_DETALHAR_A_DIVIDA_POR_TAXA()

                Else
                    MessageBox.Show("Falha ao tentar excluir!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If

            Else
                Dim msg = "Valor inválido!"
                MessageBox.Show(msg, "JALNEVAN/Validação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Else
            MessageBox.Show("Por favor seleccione um Documento!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

#End Region

#Region "SUBRUTINAS"


    Private Sub botaoAnular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoAnular.Click
        ' Deletes the whole receipt identified by the footer code. The form closes only when this
        ' succeeds; otherwise it stays open.
        Dim result As Boolean = rec.APAGAR_MESMO(Me.rodapeCodigoRecibo.Text)

        If result Then
            MessageBox.Show("A EMISSÃO DO RECIBO FOI CANCELADA!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Else
            MessageBox.Show("Falha ao cancelar a operação!")
        End If
    End Sub
    Private Sub opcaoAdicionarFactura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opcaoAdicionarFactura.Click
        BUSCAR_FACTURA()
    End Sub
    Private Sub opcaoEfectuarDesconto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opcaoEfectuarDesconto.Click
        EFECTUAR_DESCONTO()
    End Sub
    Private Sub botaoAdicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoAdicionar.Click
        BUSCAR_FACTURA()
    End Sub
    Private Sub botaoDesconto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoDesconto.Click
        EFECTUAR_DESCONTO()
    End Sub
    Private Sub botaoExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoExcluir.Click
        EXCLUIR_DOCUMENTO()
    End Sub
    Private Sub comboPercentagem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboPercentagem.SelectedIndexChanged
        ' Any change of percentage recomputes the breakdown immediately, with no confirmation
        ' step.
        BUSCAR_E_DETALHAR_A_DIVIDA_POR_TAXA()
    End Sub
    Private Sub botaoDefinirValor_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles botaoDefinirValor.LinkClicked
        Dim tvalor As String = InputBox("Por favor, digite o Valor:", "Definindo o valor manualmente")
        If IsNumeric(tvalor) Then
            ' The footer debt text must be numeric, because CDbl raises an error otherwise.
            Dim v1 = CDbl(Me.rodapeValorKilapi.Text)
            Dim v2 = CDbl(tvalor)
            ' Accepts values greater than zero and no larger than the debt. With a debt of 10000,
            ' 10000 is accepted, while 0 and 10000.01 are rejected.
            If v2 <= v1 And v2 > 0 Then

                BUSCAR_E_DETALHAR_A_DIVIDA_POR_valor(v2)

            Else
                Dim Msg1 = "O Valor Informado não deve ser nulo, nem maior que a dívidaé válido!" + vbNewLine
                ' Spaces in the formatted bound are replaced with dots. Under a culture that
                ' groups digits with spaces, 10 000,00 is shown as 10.000,00.
                Dim Msg2 = "Informe um valor Entre [0 e " & v1.ToString("#,###.00").Replace(" ", ".") & " Kz" & "]"
                MessageBox.Show(Msg1 + Msg2, "JALNEVAN/Validação de dados", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("O Valor Informado não é válido!", "JALNEVAN/Validação de dados", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub comboMoeda_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboMoeda.SelectedIndexChanged
        Dim mod0 As New Moeda(dalbenia.String_de_Conexao)
        ' The selected currency text is passed as the lookup code. The returned object's code and
        ' exchange rate then fill the footer fields.
        mod0 = dd.BUSCAR_UM_IMPOSTO_POR_CODIGO(comboMoeda.Text)
        rodapeCodigoMoeda.Text = mod0.CodigoMoeda
        rodapeTaxaCambio.Text = mod0.TaxaDeCambio
    End Sub
#End Region


End Class
