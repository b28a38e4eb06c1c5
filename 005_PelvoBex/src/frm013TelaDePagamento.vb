Public Class frm013TelaDePagamento
#Region "VARIAVEIS DE ACESSO"


#End Region


#Region "PROCEDIMENTOS"

    Private Sub CARREGAR_FACUTA_MESMO()
        Dim MEU_RELATORIO As Microsoft.Reporting.WinForms.ReportDataSource
        Dim minhaVenda = rodapeCodigoVenda.Text
        Dim minhaLista_01 As List(Of FactVenServRELATORIO013)
        Dim meuModelo As Integer
        Dim tituloViatura As String
        Dim tituloAvaria As String
        Dim tituloOutros As String
        Dim meuFormato = "1"

        ' Throws if the model character is not a digit.
        meuModelo = CInt(rodapeModelo.Text)
        minhaLista_01 = New List(Of FactVenServRELATORIO013)()

        tituloViatura = "DADOS DA VIATURA"
        tituloAvaria = "AVARIA"
        tituloOutros = "OUTROS DADOS"

        minhaLista_01 = FactVenServRELATORIO013.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(minhaVenda, meuFormato, 0, meuModelo, tituloViatura, tituloAvaria, tituloOutros)

        ' Cleared first so that a reload does not add a second data source.
        ReportViewer1.LocalReport.DataSources.Clear()


        ReportViewer1.LocalReport.EnableExternalImages = True
        ' The model digit picks both the embedded report and the dataset name below, and the two
        ' must match. Example: model 2 loads "PelvoBex.relatorioFacturaPSMecanica02.rdlc" with
        ' "DataSetFacturaServicoMecanico02".
        ReportViewer1.LocalReport.ReportEmbeddedResource = "PelvoBex.relatorioFacturaPSMecanica0" & meuModelo & ".rdlc"
        MEU_RELATORIO = (New Microsoft.Reporting.WinForms.ReportDataSource("DataSetFacturaServicoMecanico0" & meuModelo, minhaLista_01))
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        ReportViewer1.LocalReport.DataSources.Add(MEU_RELATORIO)
        MEU_RELATORIO.Value = minhaLista_01
        ReportViewer1.RefreshReport()

    End Sub

    Private Sub CARREGAR_DADOS()


    End Sub

    Private Sub frm013TelaDePagamento_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Keeps only the last character of the model and the first character of the size.
        rodapeModelo.Text = Strings.Right(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FR_SERVICO, 1)
        rodapeTamanho.Text = Strings.Left(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FR_SERVICO, 1)

        panelRodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        panelSala.Visible = False

        CARREGAR_DADOS()

        SELECCIONAR_MISTO()

    End Sub

    Private Sub SELECCIONAR_MISTO()

        '--------- VALORES EM CAIXA--------------

        textoValorCaixa.Enabled = True
        textoValorBanco.Enabled = True
        comboPrestacoes.Enabled = True
        comboPrazo.Enabled = True
        ' The credit box stays disabled because its value is computed from cash and bank.
        textoValorCliente.Enabled = False

        ' Clearing these raises TextChanged, which runs the calculation.
        textoValorCaixa.Text = ""
        textoValorBanco.Text = ""
        comboPrestacoes.Text = "1"
        comboPrazo.Text = "30"

    End Sub

    Private Sub ACTUALIZAR_VALORES_DA_VENDA()

    End Sub

    ''' <summary>
    ''' Recomputes every amount on each edit. rodapeTotalComIva must already hold a number, because
    ''' CDbl throws on anything else. Discount, cash, bank or credit text that is not numeric counts
    ''' as zero.
    ''' </summary>
    Private Sub CALCULAR_VALORES()

        '=====================================================================


        '-------- DELCARANDO AS VARIAVEIS AUXILIARES

        Dim DESCONTO_CALCULADO As Double = 0
        Dim ENTREGUE_CALCULADO As Double
        Dim TROCO_Calculado As Double
        Dim CAIXA_Calculado As Double
        Dim BANCO_Calculado As Double
        Dim CLIENTE_Calculado As Double
        Dim TOTAL_Calculado As Double


        '-------- CALCULANDO O DESCONTO DO CLIENTE--------------

        If IsNumeric(textoDesconto.Text) Then ' -- ISTO E TODO RESULTADO VAI DEPENDER DO DESCONTO
            DESCONTO_CALCULADO = textoDesconto.Text
        End If

        '-------- CALCULANDO O ENTREGUE PELO CLIENTE--------------
        CAIXA_Calculado = 0

        If IsNumeric(textoValorCaixa.Text) Then
            CAIXA_Calculado = textoValorCaixa.Text
        End If

        '-------- CALCULANDO O PAGADO NO BANCO--------------
        BANCO_Calculado = 0

        If IsNumeric(textoValorBanco.Text) Then
            BANCO_Calculado = textoValorBanco.Text
        End If

        '-------- CALCULANDO O ENTREGUE PELO CLIENTE--------------
        CLIENTE_Calculado = 0

        If IsNumeric(textoValorCliente.Text) Then
            CLIENTE_Calculado = textoValorCliente.Text
        End If


        '-------- CALCULANDO O TOTAL DE VENDA --------------
        TOTAL_Calculado = CDbl(rodapeTotalComIva.Text) - DESCONTO_CALCULADO

        '-------- CALCULANDO O TOTAL DO QUE FOI ENTREGUE--------------
        ENTREGUE_CALCULADO = CAIXA_Calculado + BANCO_Calculado + CLIENTE_Calculado

        '-------- CALCULANDO O TROCO --------------
        TROCO_Calculado = ENTREGUE_CALCULADO - TOTAL_Calculado


        '===================================================================== 


        '     PASSANDO OS VALORES PARA OS RODAPES       '


        rodapeValorBanco.Text = BANCO_Calculado
        rodapeValorKilapi.Text = CLIENTE_Calculado


        rodapeValorEntregue.Text = ENTREGUE_CALCULADO
        rodapeValorTroco.Text = TROCO_Calculado
        rodapeDesconto.Text = DESCONTO_CALCULADO
        rodapeValorApagar.Text = TOTAL_Calculado


        '     PASSANDO OS VALORES PARA AS LEGENDAS       '

        legendaTroco.Text = TROCO_Calculado.ToString("#,###.00 KZ")

        If TROCO_Calculado > 0 Then
            ' Records the cash kept after giving change. Example: total 9,500 and cash 10,000 give
            ' change 500, so 9,500 is kept.
            rodapeValorCaixa.Text = CAIXA_Calculado - TROCO_Calculado
        Else
            rodapeValorCaixa.Text = CAIXA_Calculado
        End If


        ' --------FAZENDO OS AJUSTES NO VALOR DO CLIENTE

        If CAIXA_Calculado >= TOTAL_Calculado Then
            ' This runs after the change adjustment and overrides it. Example: total 9,500, cash
            ' 10,000 and bank 1,000 give change 1,500; the branch above records 8,500 and this
            ' line records 8,500 as well.
            rodapeValorCaixa.Text = TOTAL_Calculado - BANCO_Calculado
        End If


        ' Only cash and bank are summed, so the credit box's own value does not feed its
        ' recomputation.
        If CAIXA_Calculado + BANCO_Calculado < TOTAL_Calculado Then
            ' Writing this box raises its TextChanged, which runs this method again with the
            ' credit counted as delivered, so the change settles at zero. Example: total with IVA
            ' 10,000, discount 500, cash 6,000 and bank 2,000 give credit 1,500 and then change 0.
            textoValorCliente.Text = TOTAL_Calculado - (CAIXA_Calculado + BANCO_Calculado)
        Else
            textoValorCliente.Text = ""
        End If


        '=====================================================================

        ' --- FAZENDO O AJUSTE DOS TEXTOS DE APRESENTACAO DO TROCO

        Dim PRAZO_Calculado As Double = Math.Max(0, TOTAL_Calculado - (CAIXA_Calculado + BANCO_Calculado))

        If PRAZO_Calculado > 0 Then
            ' While credit is due, change is shown as zero, and the shortfall is reported as the
            ' credit amount instead.
            rodapeValorTroco.Text = "0"
            legendaTroco.Text = "0, 0 KZ"
            legendaValidaTroco.Text = "(" & PRAZO_Calculado.ToString("#,###.00 KZ") & ") será pago à prazo"
            legendaValidaTroco.ForeColor = System.Drawing.Color.Red
        Else
            legendaValidaTroco.Text = "Todo valor (" & TOTAL_Calculado.ToString("#,###.00 KZ") & ") será pago à vista"
            legendaValidaTroco.ForeColor = System.Drawing.Color.Green

        End If

    End Sub

    Private Sub textoValorCaixa_TextChanged_1(sender As Object, e As EventArgs) Handles textoValorCaixa.TextChanged
        CALCULAR_VALORES()
    End Sub

    Private Sub textoValorBanco_TextChanged_1(sender As Object, e As EventArgs) Handles textoValorBanco.TextChanged
        CALCULAR_VALORES()
    End Sub

    Private Sub textoValorCliente_TextChanged_1(sender As Object, e As EventArgs) Handles textoValorCliente.TextChanged
        CALCULAR_VALORES()
    End Sub

    Private Sub comboPrestacoes_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles comboPrestacoes.SelectedIndexChanged
        ' The term is 30 days per instalment, so 3 gives 90. Six gives 180, which is not one of
        ' the listed terms.
        comboPrazo.Text = CInt(comboPrestacoes.Text) * 30
    End Sub

    Private Sub CONFIRMAR_PAGAMENTO()

        'VERIFICANDO SE O TROCO NAO É NEGATIVO
        'EXISTEM 2 CASOS

        If CDbl(rodapeValorTroco.Text) >= 0 Then

            '- CASO 01 - PAGOU TUDO VISTA

            'FAZ A SEGUINTE

            ACTUALIZAR_VALORES_DA_VENDA()

            CARREGAR_FACUTA_MESMO()

            panelSala.Visible = True

            botaoImprimir.Enabled = True
            botaorecarregar.Enabled = True
            ' The form has no control box, and Exit and Print stay disabled until this point.
            botaoSair.Enabled = True

            ' Hiding the entry group freezes the amounts the invoice was built from.
            botaoConfirmar.Visible = False
            GroupBox6.Visible = False

        Else
            '- CASO 02 - CLIENTE NAO PAGOU TUDO

            'DEVE NOTIFICAR ONDE DEVE INFORMAR UM VALOR MAIOR

            'ESTE CAMBIO NAO SE PODE CONFIRMAR MUDANDO PARA ZERO O VALOR

            'ESTE VALOR COM AQUILO Q PRECISA SERVIR PARA CONFIRMAR PAGAMENTO

            'DEVE DAR UMA NOTIFICACAO SOBRE ISSO


            Dim ValorPago = "Nota: " & vbCrLf & _
                            "O preço a pagar é: " & legendaTotalAPagar.Text & vbCrLf

            Dim Aviso As String = "Portanto, deve informar um valor igual ou superior"

            Dim MENSAGEM As String = "O VALOR ENTREGUE É INFERIOR" & vbCrLf & vbCrLf & _
                                     ValorPago & Aviso

            MessageBox.Show(MENSAGEM, "Validaçao", _
             MessageBoxButtons.OK, MessageBoxIcon.Information)

            '--- DESABILITANDO OS BOTOES

            botaoImprimir.Enabled = False
            botaorecarregar.Enabled = False
            botaoSair.Enabled = False

        End If

    End Sub

    Private Sub botaoImprimir_Click(sender As Object, e As EventArgs) Handles botaoImprimir.Click

        ReportViewer1.PrintDialog()

        ' Closes the form after the print dialog, whatever was chosen there.
        Close()

    End Sub

    Private Sub botaoSair_Click(sender As Object, e As EventArgs) Handles botaoSair.Click

        Close()
    End Sub

    Private Sub botaorecarregar_Click(sender As Object, e As EventArgs) Handles botaorecarregar.Click

        CARREGAR_FACUTA_MESMO()

    End Sub


    Private Sub textoDesconto_TextChanged(sender As Object, e As EventArgs) Handles textoDesconto.TextChanged
        ' This raw text is replaced by the recalculation below with the parsed discount, or 0 when
        ' the text is not numeric.
        rodapeDesconto.Text = textoDesconto.Text

        CALCULAR_VALORES()
    End Sub

    Private Sub botaoConfirmar_Click(sender As Object, e As EventArgs) Handles botaoConfirmar.Click

        CONFIRMAR_PAGAMENTO()

    End Sub

#End Region


End Class
