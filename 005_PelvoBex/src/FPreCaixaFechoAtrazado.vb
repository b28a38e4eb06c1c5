' Shows the totals of an earlier cash register (caixa) that was left open, so that it can be
' closed. On load, the record whose code sits in the rodapeId label is fetched through
' Lanrobex.Caixa. Its opening balances, day balances, inflows and outflows are then written to the
' visible labels and to footer labels. The bank selector decides whether the visible figures are
' totals (caixa plus bank) or caixa only, and toggling it rebuilds them.
Imports Bunifu
Imports BunifuAnimatorNS
Imports Lanrobex


Public Class FPreCaixaFechoAtrazado
    Private Sub CONTROLO_DOS_BOTOES()

        'CHECKBox banco:
        Me.selectorBanco.Checked = NAVEGANDO.NÓS_GOSTAMOS.DE_TESOURARIA.B1_TesourariaControlaBanco
        Me.selectorBanco.Enabled = NAVEGANDO.NÓS_GOSTAMOS.DE_TESOURARIA.B1_TesourariaControlaBanco


        ' The footer labels hold raw, unformatted values and are shown only while the test-mode
        ' flag is on.
        Me.rodape2.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.rodape3.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.rodape4.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste


        Dim primeira_parte_mensagem As String = "Esta é a caixa do dia anterior, que não foi fechada."
        Dim segunda_parte_mensagem As String = "Por favor feche-a"
        Dim mensagem = primeira_parte_mensagem & segunda_parte_mensagem
        Me.textoLegendaEstado.Text = mensagem

    End Sub
    Private Sub FECHAR_CAIXA()


    End Sub
    Private Sub BUSCAR_E_ESCREVER(ByVal Mostar_Valor_Banco50 As Boolean)

        Dim idD As String
        ' rodapeId.Text must already hold the code of the open caixa when the form loads, because
        ' it is the only lookup key.
        idD = Me.rodapeId.Text
        Dim oDaCaixa As New Lanrobex.Caixa(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim oDaCaixa_Aberto As New Lanrobex.Caixa(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The object built on the line above is replaced by the lookup result, and oDaCaixa serves
        ' only to run the search.
        oDaCaixa_Aberto = oDaCaixa.BUSCAR_CAIXA_POR_CODIGO(idD)


        Me.legendaDataDestaCaixa.Text = oDaCaixa_Aberto.Data_Abertura
        Me.rodapeData.Text = oDaCaixa_Aberto.Data_Abertura

        'Definição de variaveis lógicas:
        'Caixa varia entre Caixa Banco e Total..

        'Definimos os saldos para hoje:
        Dim Saldo_Inicial_da_Caixa As Double
        Dim Saldo_Banco As Double
        Dim Saldo_Total As Double


        Dim Saldo_Inicial_Auxiliar As Double = oDaCaixa_Aberto.Saldo_Inicial_da_Caixa
        Dim Saldo_Banco_Auxiliar As Double = oDaCaixa_Aberto.Saldo_Inicial_do_Banco
        Dim Saldo_Inicial_Total_Auxiliar As Double = oDaCaixa_Aberto.Saldo_Inicial_Total

        ' Each closing balance is the opening balance plus the day's movement: for example, an
        ' opening of 1,000.00 and a day balance of 250.00 give 1,250.00, which is shown in
        ' legendaSaldoDeAmanha.
        Saldo_Inicial_da_Caixa = Saldo_Inicial_Auxiliar + oDaCaixa_Aberto.Saldo_do_dia_na_Caixa
        Saldo_Banco = Saldo_Banco_Auxiliar + oDaCaixa_Aberto.Saldo_do_dia_no_Banco
        Saldo_Total = Saldo_Inicial_Total_Auxiliar + oDaCaixa_Aberto.Saldo_do_dia_Total

        'Definimos Entradas e Saídas:
        Dim Entradas, Saidas As Double
        Dim Saldo_Inicial_para_Caixa, Saldo_do_dia, Saldo_para_hoje As Double

        ' The five displayed figures default to totals, and the block below overrides all of them
        ' with caixa-only values when the bank is not to be shown.
        Saldo_Inicial_para_Caixa = Saldo_Inicial_Total_Auxiliar
        Saldo_do_dia = oDaCaixa_Aberto.Saldo_do_dia_Total
        Saldo_para_hoje = Saldo_Total
        Entradas = oDaCaixa_Aberto.Entradas_Total
        Saidas = oDaCaixa_Aberto.Saidas_Total

        If Mostar_Valor_Banco50 = False Then
            'Apenas caixa:
            Saldo_Inicial_para_Caixa = Saldo_Inicial_Auxiliar
            Saldo_do_dia = oDaCaixa_Aberto.Saldo_do_dia_na_Caixa
            Saldo_para_hoje = Saldo_Inicial_da_Caixa
            Entradas = oDaCaixa_Aberto.Entradas_da_Caixa
            Saidas = oDaCaixa_Aberto.Saidas_da_Caixa
        End If

        ' Values are formatted with thousands grouping, two decimals and the KZ text.
        Me.legendaSaldoDeOntem.Text = Saldo_Inicial_para_Caixa.ToString("#,###.00, KZ")
        Me.legendaSaldoDeHoje.Text = Saldo_do_dia.ToString("#,###.00, KZ")
        Me.legendaSaldoDeAmanha.Text = Saldo_para_hoje.ToString("#,###.00, KZ")
        Me.textoEntradas.Text = Entradas.ToString("#,###.00, KZ")
        Me.textoSaidas.Text = Saidas.ToString("#,###.00, KZ")


        ' The footer receives caixa, bank and total values whatever the selector state.
        Me.rodapeEntradasCaixa.Text = oDaCaixa_Aberto.Entradas_da_Caixa
        Me.rodapeEntradasBanco.Text = oDaCaixa_Aberto.Entradas_do_Banco
        Me.rodapeEntradasTotal.Text = oDaCaixa_Aberto.Entradas_Total
        Me.rodapeSaidasCaixa.Text = oDaCaixa_Aberto.Saidas_da_Caixa
        Me.rodapeSaidasBanco.Text = oDaCaixa_Aberto.Saidas_do_Banco
        Me.rodapeSaidasTotal.Text = oDaCaixa_Aberto.Saidas_Total
        Me.rodapeSaldoInicialCaixa.Text = Saldo_Inicial_Auxiliar
        Me.rodapeSaldoInicialBanco.Text = Saldo_Banco_Auxiliar
        Me.rodapeSaldoInicialTotal.Text = Saldo_Inicial_Total_Auxiliar
        Me.rodapeHojeCaixa.Text = oDaCaixa_Aberto.Saldo_do_dia_na_Caixa
        Me.rodapeHojeBanco.Text = oDaCaixa_Aberto.Saldo_do_dia_no_Banco
        Me.rodapeHojeTotal.Text = oDaCaixa_Aberto.Saldo_do_dia_Total
    End Sub
    Private Sub FPreCaixaFechoAtrazado_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The first lookup uses the selector's initial state, before CONTROLO_DOS_BOTOES assigns
        ' it; if that assignment changes Checked, CheckedChanged redraws the figures with the new
        ' value.
        BUSCAR_E_ESCREVER(Me.selectorBanco.Checked)
        CONTROLO_DOS_BOTOES()
    End Sub
 

    Private Sub botaoAbrirCaixa_Click(sender As Object, e As EventArgs) Handles botaoFecharCaixa.Click
        FECHAR_CAIXA()
    End Sub

    Private Sub selectorBanco_CheckedChanged(sender As Object, e As EventArgs) Handles selectorBanco.CheckedChanged
        ' Each toggle fetches the record again and rewrites every label.
        BUSCAR_E_ESCREVER(Me.selectorBanco.Checked)
    End Sub
End Class
