Public Class frm013TelaDePagamentoSO

    Private Sub CARREGAR_DADOS()
    End Sub

    Private Sub frm013TelaDePagamentoSO_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The footer with the detailed figures is shown only when SIGE_Estamos_em_teste is true.
        Me.panelRodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        CARREGAR_DADOS()

        'FAZENDO COM QUE OS ELEMENTOS DA PRESTAÇÃO NÃO ESTEJAM NO FORMULÁRIO DE REGISTRO DE PAGAMENTO
        grupoAPazo.Visible = False
    End Sub

    Private Sub ACTUALIZAR_VALORES_DA_VENDA()
    End Sub

    ''' <summary>
    ''' Recomputes the amount due, change, credit part and cash/bank split from the footer labels
    ''' and the two payment boxes. It runs on every keystroke in the payment or discount fields.
    ''' </summary>
    Private Sub CALCULAR_VALORES()

        'INICIANDO O DESCONTO A VALOR NUMÉRICO
        Dim valorDesconto As Double = 0
        ' Empty text or text that is not a number counts as 0, as in the cash and bank boxes below.
        Double.TryParse(rodapeDesconto.Text, valorDesconto)

        'Pegando o valor entregue pelo cliente
        Dim valorEntregueCaixa As Double = 0.0
        Double.TryParse(textoValorCaixa.Text, valorEntregueCaixa)

        'Pegando o valor entregue pelo Banco
        Dim valorEntregueBanco As Double = 0.0
        Double.TryParse(textoValorBanco.Text, valorEntregueBanco)

        '=========================================================================================
        'PEGANDO E CALCULANDO PARA ITENS A PAGAMENTO COM DESCONTO QUANDO NECESSÁRIO
        '=========================================================================================

        Dim valorApagar As Double = CDbl(rodapeTotalComIva.Text) - valorDesconto
        Dim valorEntregue As Double = valorEntregueCaixa + valorEntregueBanco
        ' The change and the credit part are always negatives of each other. For example, a total
        ' of 10000 with a 1000 discount and 5000 cash + 2000 bank gives 9000 due, 7000 handed
        ' over, change -2000 and credit 2000.
        Dim valorTroco As Double = valorEntregue - valorApagar
        Dim valorAPrazo As Double = valorApagar - valorEntregue

        '=====================================================================
        'Criando condição quando o valor à prazo seja maior que valores à pagar
        '=====================================================================
        If valorAPrazo < 0 Then
            ' An overpayment leaves no credit, so the credit is never negative.
            valorAPrazo = 0
        End If
        '=====================================================================

        'Passando para os campos
        rodapeValorBanco.Text = CStr(valorEntregueBanco)
        rodapeValorKilapi.Text = CStr(valorAPrazo)
        rodapeValorEntregue.Text = CStr(valorEntregue)
        rodapeValorTroco.Text = CStr(valorTroco)
        rodapeDesconto.Text = CStr(valorDesconto)
        rodapeValorApagar.Text = CStr(valorApagar)
        ' With this format, values below 1 have no leading digit, so 0 shows as ".00 KZ".
        legendaTroco.Text = valorTroco.ToString("#,###.00 KZ")


        'Criando condições

        If valorTroco > 0 Then rodapeValorCaixa.Text = CStr(valorEntregueCaixa - valorTroco) Else rodapeValorCaixa.Text = CStr(valorEntregueCaixa)
        ' This overrides the line above when cash alone covers the amount due. With 9000 due and
        ' 10000 in cash, the cash recorded is 9000.
        If valorEntregueCaixa >= valorApagar Then rodapeValorCaixa.Text = CStr(Math.Max(valorApagar - valorEntregueBanco, 0))
        grupoAPazo.Text = "Valor à prazo: " & valorAPrazo.ToString("#,###.00 KZ")
        ' The term choices appear only when part of the amount stays on credit.
        grupoAPazo.Visible = valorAPrazo > 0

        'Validando o troco negativo caso o valor entregue seja inferior à valor à pagar
        If valorTroco < 0 Then rodapeValorTroco.Text = "0" : legendaTroco.Text = "0, 0 KZ"


        '===================================================================================================================
        'PEGANDO,ZERANDO E CALCULANDO O CAMPO DE VALIDA TROCO pg 126
        '===================================================================================================================
        Dim textoValidaTroco As String = ""
        Dim corValidaTroco As Color

        If valorAPrazo > 0 Then
            textoValidaTroco = "(" & valorAPrazo.ToString("#,###.00 KZ") & ") será pago à prazo"
            corValidaTroco = Color.Red
        Else
            textoValidaTroco = "Todo valor (" & valorApagar.ToString("#,###.00 KZ") & ") será pago à vista"
            corValidaTroco = Color.Green
        End If

        'passando para o Label do Validador do Troco
        legendaValidaTroco.Text = textoValidaTroco
        legendaValidaTroco.ForeColor = corValidaTroco

    End Sub


    '==========================================================================================================
    Private Sub CONFIRMAR_PAGAMENTO()

        '1. Sendo o troco positivo, pode confirmar o pagamento
        '2. Mas se for negativo, mostra uma mensagem
        ' The change is worked out from the amounts, because its footer shows 0 when too little is handed over.
        If CDbl(rodapeValorEntregue.Text) >= CDbl(rodapeValorApagar.Text) Then
            ACTUALIZAR_VALORES_DA_VENDA()
            Exit Sub
        End If

        'Se não passar no filtro 1 acima os dados são pegos e passados para a variável resumo para mostrar no MessageBox()
        '=============================================================================================================
        'Mostrando um resumo da venda antes de finalizar
        '=============================================================================================================
        Dim resumoTodoEstado As String = "Nota: " & vbCrLf _
        & "O preço a pagar é: " & legendaTotalAPagar.Text & vbCrLf

        Dim mensagem2 As String = "Portanto, deve informar um valor igual ou superior"

        Dim mensagemValidadora As String = "O VALOR ENTREGUE É INFERIOR" & vbCrLf _
        & vbCrLf _
        & resumoTodoEstado _
        & mensagem2

        'Aqui mostra o Resumo e impede correr acima se não se o comando EXIT Sub não Sair da Validação acima
        MessageBox.Show(mensagemValidadora, "Validaçao",
        MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub botaoConfirmar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoConfirmar.Click
        CONFIRMAR_PAGAMENTO()
    End Sub

    Private Sub botaoCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoCancelar.Click
        Me.Close()
    End Sub

    Private Sub textoValorCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CALCULAR_VALORES()
    End Sub

    Private Sub textoValorCaixa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoValorCaixa.TextChanged
        CALCULAR_VALORES()
    End Sub

    Private Sub textoValorBanco_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoValorBanco.TextChanged
        CALCULAR_VALORES()
    End Sub

    Private Sub textoDesconto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoDesconto.TextChanged
        ' Dots are stripped before the value reaches the footer, so "1.500" is stored as 1500.
        ' CALCULAR_VALORES reads the discount from rodapeDesconto, not from this box.
        rodapeDesconto.Text = textoDesconto.Text.Replace(".", "")
        CALCULAR_VALORES()
    End Sub

    ''' <summary>
    ''' The term is 30 days per instalment, so 3 instalments give 90. This matches the comboPrazo
    ''' items.
    ''' </summary>
    Private Sub comboPrestacoes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboPrestacoes.SelectedIndexChanged
        'Cálculando o prazo de pagamento em dias
        comboPrazo.Text = CStr(CDbl(comboPrestacoes.Text) * 30)
    End Sub

End Class
