' Lets the user pay an existing withdrawal order. On load, the form looks the order up by the code
' already in rodapeCodigoOrdemSaque and shows its amount and purpose. The bank and cash split
' fields are enabled only when B1_TesourariaControlaBanco is on. Each edit of the amount, bank or
' cash box is copied into a footer field, and ORGANIZAR_VALORES then checks that the split equals
' the amount, showing the save button only when it does. Saving validates the till, category and
' amount, records the expense through Gastos and marks the order through OrdemDeSaque.
Imports Lanrobex
Imports LivroDePontosJalnevanEP
Public Class FrmOrdemDeSaquePagamento

    Private gg As New Gastos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private cc As New CategoriaGasto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private zz As New OrdemDeSaque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    ''' <summary>
    ''' Precondition: rodapeCodigoOrdemSaque.Text must hold the order code before Load. Writing
    ''' textoPrecoCompra.Text fires its TextChanged handler, which copies the amount to the footer
    ''' and runs ORGANIZAR_VALORES. The category is set to ODS for the save step.
    ''' </summary>
    Private Sub BUSCAR_E_ESCREVER()
        Dim O_Saque As New OrdemDeSaque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        O_Saque = zz.BUSCAR_UMA_ORDEM_DE_SAQUE(rodapeCodigoOrdemSaque.Text)

        textoPrecoCompra.Text = O_Saque.ValorSaque
        rodapeValorDoSaque.Text = O_Saque.ValorSaque
        textoMotivo.Text = O_Saque.DestinoDoSaque

        rodapeCodigoCategoria.Text = "ODS"
    End Sub

    Private Sub GRAVAR()
        ' The order is paid as an expense of today's till (as frmCompras records one), under the
        ' order's category and with the order's code as its document; the order is then marked paid.
        Dim valorTotal As Double = rodapeValorDoSaque.Text

        ' Blank or non-numeric bank and cash fields count as zero. valorTotal has no such guard
        ' and relies on the click handler having checked the amount that is mirrored into
        ' rodapeValorDoSaque.
        Dim valorBanco As Double = 0
        If IsNumeric(rodapeValorBanco.Text) Then
            valorBanco = rodapeValorBanco.Text
        End If

        Dim valorCaixa As Double = 0
        If IsNumeric(rodapeValorCaixa.Text) Then
            valorCaixa = rodapeValorCaixa.Text
        End If

        Dim CodigoOrdemSaque As String = rodapeCodigoOrdemSaque.Text
        ' The order is read again here to get its CodigoEntidade for the expense record.
        Dim O_Saque As OrdemDeSaque = zz.BUSCAR_UMA_ORDEM_DE_SAQUE(CodigoOrdemSaque)

        Dim resultado2 As String = gg.ADICIONAR(NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa, NAVEGANDO.NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual, O_Saque.CodigoEntidade, CodigoOrdemSaque, valorTotal, Now.Date, EU2.USER_NAME, valorBanco, valorCaixa, textoMotivo.Text, rodapeCodigoCategoria.Text, "Saída", False, True, "0")

        ' Because of AndAlso, the order is marked only when ADICIONAR returned a non-empty result,
        ' and the form closes only if both steps succeed.
        If resultado2.Length > 0 AndAlso zz.ASSINALAR_LANCAMENTO_NA_TESOURARIA(CodigoOrdemSaque, EU2.USER_NAME) Then
            MessageBox.Show("ORDEM DE SAQUE EXECUTADA COM SUCCESSO!", "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Else
            MessageBox.Show("Os dados não foram gravados!" & vbNewLine & "Verifique os dados e tente novamente", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub CONTROLADOR_DE_CAMPOS()

        ' ORGANIZAR_VALORES applies the same enable rule again on every value change.
        If NAVEGANDO.NÓS_GOSTAMOS.DE_TESOURARIA.B1_TesourariaControlaBanco Then
            textoBanco.Enabled = True
            legendaBanco.Enabled = True
            textoCaixa.Enabled = True
            legendaCaixa.Enabled = True
        Else
            textoBanco.Enabled = False
            legendaBanco.Enabled = False
            textoCaixa.Enabled = False
            legendaCaixa.Enabled = False
        End If

    End Sub

    Private Sub textoPrecoCompra_OnValueChanged(sender As Object, e As EventArgs)
        ORGANIZAR_VALORES()
    End Sub

    Private Sub ORGANIZAR_VALORES()

        Dim totalsaque As Double = 0


        ' IsNumeric returns a Boolean, and Nothing compares as False, so this test passes exactly
        ' when the footer text is numeric; otherwise the value stays 0.
        If Not (IsNumeric(Me.rodapeValorDoSaque.Text) = Nothing) Then
            totalsaque = Me.rodapeValorDoSaque.Text
        End If

        Dim totalbanco As Double = 0

        If Not (IsNumeric(Me.rodapeValorBanco.Text) = Nothing) Then
            totalbanco = Me.rodapeValorBanco.Text
        End If

        Dim totalcaixa As Double = 0

        If Not (IsNumeric(Me.rodapeValorCaixa.Text) = Nothing) Then
            totalcaixa = Me.rodapeValorCaixa.Text
        End If

        ' Example: for an amount of 1000 with bank control on, bank 400 and cash 500 sum to 900,
        ' so the save button hides; cash 600 sums to 1000 and shows it. With bank control off, the
        ' whole amount goes to cash and bank is forced to 0, so the two always match.
        Dim senhores_somas As Double = totalsaque

        If NAVEGANDO.NÓS_GOSTAMOS.DE_TESOURARIA.B1_TesourariaControlaBanco Then
            senhores_somas = totalbanco + totalcaixa
            textoBanco.Enabled = True
            textoCaixa.Enabled = True
            legendaBanco.Enabled = True
            legendaCaixa.Enabled = True

        Else
            textoBanco.Enabled = False
            textoCaixa.Enabled = False
            legendaBanco.Enabled = False
            legendaCaixa.Enabled = False
            textoBanco.Text = "0"
            ' Setting textoCaixa.Text raises textoCaixa_TextChanged when the text changes; that
            ' handler copies it into rodapeValorCaixa and calls this method again.
            textoCaixa.Text = senhores_somas
            Me.rodapeValorBanco.Text = "0"
            Me.rodapeValorCaixa.Text = senhores_somas
        End If

        If Not (CDec(senhores_somas) = CDec(totalsaque)) Then
            botaoGravar2.Visible = False
            Me.legendaValidaValores.Visible = True
        Else
            botaoGravar2.Visible = True
            Me.legendaValidaValores.Visible = False
        End If

    End Sub

    Private Sub FrmOrdemDeSaquePagamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The footer that holds the working fields is visible only in test mode.
        Rodape.Visible = (NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste)

        CONTROLADOR_DE_CAMPOS()

        BUSCAR_E_ESCREVER()

    End Sub

    Private Sub textoBanco_TextChanged(sender As Object, e As EventArgs) Handles textoBanco.TextChanged
        Me.rodapeValorBanco.Text = textoBanco.Text
        ORGANIZAR_VALORES()
    End Sub

    Private Sub botaoCancelar2_Click(sender As Object, e As EventArgs) Handles botaoCancelar2.Click
        Me.Close()
    End Sub


    Private Sub botaoGravar2_Click(sender As Object, e As EventArgs) Handles botaoGravar2.Click

        Dim variavel_pronome_por_causa_do_feminismo As String = "Despesa"

        ' The checks run in order: an open till (code neither empty nor "Vazio"), then a category,
        ' then a numeric amount above zero. The first failure shows its message and nothing is
        ' saved.
        If (Not (NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa = "") And Not (NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa = "Vazio")) Then

            If (Not (rodapeCodigoCategoria.Text = "") And Not (rodapeCodigoCategoria.Text = "Vazio")) Then

                ' AndAlso skips the comparison for non-numeric text, so the implicit conversion of
                ' the text is reached only when it is numeric.
                If (IsNumeric(textoPrecoCompra.Text) AndAlso textoPrecoCompra.Text > 0) Then


                    GRAVAR()

                Else
                    MessageBox.Show("Por favor, informe um valor não nulo!", "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            Else
                MessageBox.Show("Por favor seleccione o " + variavel_pronome_por_causa_do_feminismo, "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Else
            MessageBox.Show("A Caixa nao foi aberta!, por favor inicie a caixa", "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Each text handler copies its box into the matching footer field, and ORGANIZAR_VALORES and
    ''' GRAVAR read those footer fields, not the visible boxes.
    ''' </summary>
    Private Sub textoPrecoCompra_TextChanged(sender As Object, e As EventArgs) Handles textoPrecoCompra.TextChanged
        Me.rodapeValorDoSaque.Text = textoPrecoCompra.Text
        ORGANIZAR_VALORES()
    End Sub

    Private Sub textoCaixa_TextChanged(sender As Object, e As EventArgs) Handles textoCaixa.TextChanged
        Me.rodapeValorCaixa.Text = textoCaixa.Text
        ORGANIZAR_VALORES()
    End Sub


End Class
