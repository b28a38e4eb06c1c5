' Shows a company cash summary for the date in the footer. It loads that day's cash register and
' its movements, then takes the previous day's final balances as the opening values. It shows
' opening, day movement, resulting balance, inflows and outflows. The bank selector picks between
' overall figures and cash-only figures, and every toggle runs the whole lookup again.
Imports Lanrobex

Public Class FrmResumoDaCaixaTesourica

    ''' <summary>
    ''' This field does the balance query. The local of the same name in BUSCAR_E_ESCREVER shadows
    ''' it, so that method reaches the field as Me.dd.
    ''' </summary>
    Private dd As GastosCalculador = New GastosCalculador(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Private Sub FrmResumoDaCaixaTesourica_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The footer line is shown only in test mode.
        rodape4.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        textoTítulo.Text = "Resumo de caixa da Empresa"
        BUSCAR_E_ESCREVER()
    End Sub

    Private Sub BUSCAR_E_ESCREVER()

        Dim saldoInicial_da_caixa As Double = 0
        Dim saldoInicial_do_banco As Double = 0
        Dim saldoInicial_total As Double = 0

        ' The footer text is converted implicitly to a Date, so it must hold a parseable date.
        Dim dataATrabalhar As Date = rodapeData.Text
        legendaDataDestaCaixa.Text = dataATrabalhar

        'Verificador para ver o estado do banco:
        Dim checagemDoBanco As Boolean = selectorBanco.Checked

        Dim caixaDeHoje As Caixa = New Caixa(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim ciOP As Caixa = New Caixa(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ciOP = caixaDeHoje.BUSCAR_CAIXA_POR_DATA(dataATrabalhar)

        Dim dd As GastosCalculador = New GastosCalculador(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The query runs on the field and its result replaces the local, which then supplies every
        ' day figure below.
        dd = Me.dd.BUSCA_SALDO_DESTA_CAIXA(ciOP.Codigo_Caixa)
        '@@@@@@@@@@@@@@@ O VALOR INICIAL EM ONTEM - PARA HOJE @@@@@@@@@@@
        Dim codigoDaCaixaDeOntem As String = caixaDeHoje.BUSCAR_CODIGO_DA_CAIXA_DE_ONTEM(dataATrabalhar)
        ' "Vazio" and "" both mean there is no previous register. The opening balances then stay 0
        ' and only the day's movement is shown.
        If codigoDaCaixaDeOntem <> "Vazio" And codigoDaCaixaDeOntem <> "" Then
            'Achando-a (a caixa de ontem) e, buscando dados mais recentes, para a montagem total do iniciante:

            Dim caixaDeOntem As Caixa = New Caixa(ciOP.Codigo_Caixa)

            caixaDeOntem = caixaDeHoje.BUSCAR_CAIXA_POR_CODIGO(codigoDaCaixaDeOntem)

            ' Yesterday's final cash, bank and total balances become today's opening balances.
            saldoInicial_da_caixa = caixaDeOntem.Saldo_Final_na_Caixa

            saldoInicial_do_banco = caixaDeOntem.Saldo_Final_no_Banco

            saldoInicial_total = caixaDeOntem.Saldo_Final_Total
        Else
            MessageBox.Show("Não existe caixa!")
        End If

        If NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste Then
            MessageBox.Show("SALDO de ontem: " & saldoInicial_total)
        End If


        ' Each resulting balance is the opening balance plus the day's net. For example, an
        ' opening of 1000 plus a day of 250 shows 1250.
        Dim saldoCalculado_caixa As Double = saldoInicial_da_caixa + dd.Saldo_Caixa
        Dim saldoCalculado_banco As Double = saldoInicial_do_banco + dd.Saldo_Banco
        Dim saldoCalculado_geral As Double = saldoInicial_total + dd.Saldo_Total

        '@@@@@@@@@@@@@@ MONTADOR DAS ESCOLHAS  DE DADOS @@@@@@@@@@@@@@
        Dim inicial As Double = saldoInicial_total
        Dim hoje As Double = dd.Saldo_Total
        Dim fin As Double = saldoCalculado_geral

        Dim entr As Double = dd.Entradas_Tatais
        Dim sai As Double = dd.Saidas_Totais

        '@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@@

        If checagemDoBanco = False Then
            'Caso não:

            inicial = saldoInicial_da_caixa
            ' With the selector off, the total-based values above are replaced by cash-only ones.
            hoje = dd.Saldo_Caixa
            fin = saldoCalculado_caixa


            entr = dd.Entradas_Caixa
            sai = dd.Saidas_Caixa

        End If
        ' FORMATADOOOR

        legendaSaldoDeOntem.ButtonText = inicial.ToString("#,##0.00, KZ")
        ' "0" keeps a zero integer part, so 0 shows as "0.00" with a leading digit.
        legendaSaldoDeHoje.ButtonText = hoje.ToString("#,##0.00, KZ")
        legendaSaldoDeAmanha.ButtonText = fin.ToString("#,##0.00, KZ")

        textoEntradas.ButtonText = entr.ToString("#,##0.00, KZ")
        textoSaidas.ButtonText = sai.ToString("#,##0.00, KZ")

    End Sub

    Private Sub botaoAbrirCaixa_Click(sender As Object, e As EventArgs) Handles botaoAbrirCaixa.Click
        Me.Close()

    End Sub

    Private Sub selectorBanco_CheckedChanged(sender As Object, e As EventArgs) Handles selectorBanco.CheckedChanged
        ' Toggling repeats all the lookups rather than reusing the earlier results.
        BUSCAR_E_ESCREVER()
    End Sub

End Class
