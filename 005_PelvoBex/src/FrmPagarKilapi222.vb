''' <summary>
''' Shows an outstanding debt record and registers one payment instalment against it. On load, the
''' record whose id is in rodapeIdKilapi is fetched, and its supplier, value and residual are
''' written to the form. Each edit of the amount, cash or bank box reruns VALIDAR. VALIDAR shows the
''' save button only when the inputs are numeric and cash plus bank equals the amount to pay. Saving
''' counts the instalments already paid, adds the new one with today's date and the user name, then
''' closes the form.
''' </summary>
Public Class FrmPagarKilapi222

    Dim dd As New Lanrobex.KilapiRecebidoPgmto222(dalbenia.String_de_Conexao)
    Dim ss As New Lanrobex.KilapiRecebido222(dalbenia.String_de_Conexao)

    Private Sub EFECTUAR_PAGAMENTO()
        Dim idPrestacao As String = rodapeIdPrestacao.Text
        Dim dataActual As Date = Now.Date.Date
        Dim idKilapi As String = rodapeIdKilapi.Text
        Dim validacao As Boolean

        Dim comissao As Double = 0
        Dim desconto As Double = 0
        Dim valor As Double = 0
        ' The text is converted implicitly. The save button is visible only after VALIDAR found
        ' this text numeric, so it parses here.
        Dim valorAPagar As Double = rodapeValorAPagar.Text


        'Toma nota do pagamento
        If textoValorBanco.Text <> "" Then
            desconto = CDbl(textoValorBanco.Text)
        End If

        ' This is read before the insert, so the count excludes the payment being added now.
        Dim numPrestacoes As Integer = dd.Quantas_prestacoe_ja_foram_pagas(idKilapi)
        If textoValorCaixa.Text <> "" Then
            comissao = CDbl(textoValorCaixa.Text)
        End If
        Dim senha As String = "Senh histórico"
        Dim mostrarBalancete As Boolean = selectorShowBalancete.Checked

        Dim crnome As String = USER_NAME
        ' Returns whether the instalment was stored; only a False result shows the error below.
        validacao = dd.ADICIONAR_UMA_PRESTACAO1(idKilapi, valorAPagar, valor, dataActual, numPrestacoes, crnome)


        'Efectua a acção de pagamento
        If validacao = True Then

        Else
            MessageBox.Show("Falha ao tentar registar o pagamento!", "ANGO-GESTÃO/Verificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
        ' The form closes on success and on failure alike, so a failed payment must be re-entered
        ' in a new form.
        Me.Close()

    End Sub
    Private Sub BUSCAR_E_ESCREVER()
        Dim ll As String = rodapeIdKilapi.Text
        Dim oo As New Lanrobex.KilapiRecebido222(dalbenia.String_de_Conexao)

        ' The returned record replaces the instance created above.
        oo = ss.BUSCAR_UM_KILAPI_POR_CODIGO_KILAPI(ll)


        textoCliente.Text = oo.NomeFornecedor
        rodapeCodigoCliente.Text = oo.CodigoFornecedor
        textoValor.Text = oo.ValorKilapi
        rodapeDivida.Text = oo.ValorResidualCalculado

    End Sub

    Private Sub FrmPagarKilapi222_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Fills the header fields before any amount is typed.
        BUSCAR_E_ESCREVER()
    End Sub


    Private Sub VALIDAR()
        Dim combinacao As Boolean
        Dim banco As Double = 0
        Dim caixa As Double = 0
        Dim sobras As Double

        'Valores não numéricos são incorrectos
        If Not IsNumeric(rodapeValorAPagar.Text) OrElse (textoValorBanco.Text <> "" AndAlso Not IsNumeric(textoValorBanco.Text)) OrElse (textoValorCaixa.Text <> "" AndAlso Not IsNumeric(textoValorCaixa.Text)) Then
            legendaValidacao.Visible = True
            botaoGravar.Visible = False
            Exit Sub
        End If

        'cx+bn =vp
        Dim valorAPagar As Double = rodapeValorAPagar.Text

        'Toma nota de desconto
        If textoValorBanco.Text <> "" Then
            banco = CDbl(textoValorBanco.Text)
        End If


        'Toma nota de comissao
        If textoValorCaixa.Text <> "" Then
            caixa = CDbl(textoValorCaixa.Text)
        End If

        sobras = caixa + banco


        ''VALIDAÇÃO
        combinacao = CDec(sobras) = CDec(valorAPagar)
        ' Compared as Decimal, so parts with cents that add up match: 100 cash plus 50 bank shows
        ' the button for 150, but not for 149.99.
        If combinacao = True Then
            legendaValidacao.Visible = False
            botaoGravar.Visible = True
        Else
            legendaValidacao.Visible = True
            botaoGravar.Visible = False


        End If
    End Sub


    Private Sub textovalorDesconto_TextChanged_1(sender As Object, e As EventArgs)

        VALIDAR()

    End Sub

    Private Sub textoValorCaixa_TextChanged(sender As Object, e As EventArgs) Handles textoValorCaixa.TextChanged
        VALIDAR()
    End Sub

    Private Sub textoValorBanco_TextChanged(sender As Object, e As EventArgs) Handles textoValorBanco.TextChanged
        VALIDAR()
    End Sub

    Private Sub botaoGravar_Click(sender As Object, e As EventArgs) Handles botaoGravar.Click

        EFECTUAR_PAGAMENTO()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Leaves without registering anything.
        Me.Close()
    End Sub

    Private Sub textoValorAPagar_TextChanged(sender As Object, e As EventArgs) Handles textoValorAPagar.TextChanged
        ' Copies the typed amount into the footer box that VALIDAR and the payment routine read.
        rodapeValorAPagar.Text = textoValorAPagar.Text

        VALIDAR()
    End Sub
End Class
