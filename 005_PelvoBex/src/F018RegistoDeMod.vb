''' <summary>
''' Records a labour (MOD) payment against a package in a production lot. On load, the lot code in
''' the footer is used to look up the registration sub-account, which is shown in rodapeConta. Each
''' edit to the total, cash or bank amount reruns the validation. The validation enables
''' botaoLancamento only when the total equals cash plus bank. Clicking the button builds an
''' observation text from the product and lot names and posts the entry. It then adds the main
''' amount as labour to the package, with the same observation.
''' </summary>
Public Class F018RegistoDeMod

    Dim dd As New Lanrobex.Pacote(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim ss As New Lanrobex.Fabrica(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Private Sub BUSCAR_DADOS_E_ESCREVE_LOS()

        'informacao relevante
        Dim lote As String

        'busca o lote
        lote = rodapeCodigoFabrica.Text

        'busca a sub conta de registo
        Dim sub_conta_de_registo As String
        ' The lot code comes from the footer, so the lot must already be there when the form
        ' loads; the click handler later reads this account back from rodapeConta.
        sub_conta_de_registo = ss.BUSCAR_sub_conta_de_registo(lote)
        rodapeConta.Text = sub_conta_de_registo

    End Sub

    Private Sub VALIDAR_CAMPOS()

        ' An empty total always leaves the post button disabled, whatever the other two boxes
        ' hold.
        If textoValor.Text <> "" Then

            Dim valorQueJaVaiNoCaixa As Decimal = 0
            Dim valorQueJaVaiNoBanco As Decimal = 0
            Dim valorDoLancamento As Decimal = 0

            ' Implicit String-to-Decimal conversion; text that is not a number is reported below.
            Try
                valorDoLancamento = textoValor.Text

                ' An empty cash or bank box counts as zero. For example, total 100 with cash 100
                ' and bank empty balances; total 100 with cash 60 and bank empty does not.
                If textoValorCaixa.Text <> "" Then
                    valorQueJaVaiNoCaixa = textoValorCaixa.Text
                End If
                If textoValorBanco.Text <> "" Then

                    valorQueJaVaiNoBanco = textoValorBanco.Text

                End If
            Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
                legendaErros.Text = "O valor informado não é um número válido!"
                botaoLancamento.Enabled = False
                Exit Sub
            End Try

            ' Decimal equality is exact, so total 100 against cash 60.00 and bank 40 passes, while
            ' 100 against 60 and 39.99 disables the button.
            If valorDoLancamento = valorQueJaVaiNoCaixa + valorQueJaVaiNoBanco Then

                legendaErros.Text = "O K"
                botaoLancamento.Enabled = True
            Else
                legendaErros.Text = "Os valores das contas monetárias estão desequilibrados!"
                botaoLancamento.Enabled = False
            End If

        Else
            legendaErros.Text = "O valor não foi informado!"
            botaoLancamento.Enabled = False
        End If

    End Sub

    Private Sub botaoLancamento_Click(sender As Object, e As EventArgs) Handles botaoLancamento.Click

        'the most relevant information to the block

        'var values
        Dim NomeDoFuncionario As String
        Dim Pacote As String
        Dim OBSERVACAO As String
        Dim OBSERVACAO_C As String
        Dim OBSERVACAO_CC As String
        Dim LOTE As String
        Dim REFLETIR_NO_DESCRITIVO As Boolean
        Dim NOME_DO_LOTE As String
        Dim NOME_DO_PRODUTO_AQUI_FEITO As String
        Dim conta_de_registo As String

        'value of the operation
        Dim valorOperacaoPrincipal As Double = textoValor.Text
        ' These conversions run with no error handling; they rely on the button being enabled only
        ' after VALIDAR_CAMPOS has parsed the same texts.
        Dim valorOperacaoCaixa As Double
        Dim valorOperacaoBanco As Double

        'control the values form control add by user 
        If textoValorCaixa.Text <> "" Then

            valorOperacaoCaixa = textoValorCaixa.Text

        End If
        If textoValorBanco.Text <> "" Then

            valorOperacaoBanco = textoValorBanco.Text

        End If

        'results
        Dim RESULTADO_LANCAR_MOD As String

        'manages the labour of the package
        Dim MANAGER_DE_PRODUTO_PACOTE As New Lanrobex.MaoDeObraDoPacote(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        'collecting values
        NomeDoFuncionario = Me.textoNomeFuncionario.Text
        LOTE = Me.rodapeCodigoFabrica.Text
        Pacote = Me.rodapeIdPacote.Text

        NOME_DO_LOTE = dd.BUSCAR_nome(Pacote)
        NOME_DO_PRODUTO_AQUI_FEITO = ss.BUSCAR_NOME_DO_PRODUTO_AQUI_FEITO(LOTE)

        'make observation to accounting system
        OBSERVACAO_C = "Pagamento de MOD o fabrico de (" & NOME_DO_PRODUTO_AQUI_FEITO & ")"
        OBSERVACAO_CC = "-Lote (" & NOME_DO_LOTE & ")."
        ' With product "X" and lot name "L" the text is "Pagamento de MOD o fabrico de (X)-Lote
        ' (L).", and it is used both for the accounting entry and for the package labour.
        OBSERVACAO = OBSERVACAO_C & OBSERVACAO_CC

        REFLETIR_NO_DESCRITIVO = CheckBox1.Checked
        conta_de_registo = Me.rodapeConta.Text

        'post the MOD entry to the accounts
        Dim LancamentoDeMOD As New Lanrobex.LancamentoDeMOD(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The entry is posted first, passing the account, observation, the three amounts, the
        ' descriptor checkbox flag and the user name. The labour is then added to the package
        ' using only the main amount.
        RESULTADO_LANCAR_MOD = LancamentoDeMOD.LANCAR_MOD(conta_de_registo, OBSERVACAO, valorOperacaoPrincipal, valorOperacaoCaixa, valorOperacaoBanco, REFLETIR_NO_DESCRITIVO, EU2.USER_NAME)

        'add the labour to the package
        MANAGER_DE_PRODUTO_PACOTE.ADICIONAR(NomeDoFuncionario, Pacote, valorOperacaoPrincipal, OBSERVACAO)

    End Sub

    Private Sub F018RegistoDeMod_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' This must run on load, because the click handler takes its account from rodapeConta.
        BUSCAR_DADOS_E_ESCREVE_LOS()

    End Sub

    ''' <summary>
    ''' Each of the three amount boxes triggers the same validation, so the button state always
    ''' reflects the latest values in all three.
    ''' </summary>
    Private Sub textoValor_TextChanged(sender As Object, e As EventArgs) Handles textoValor.TextChanged
        VALIDAR_CAMPOS()
    End Sub

    Private Sub textoValorCaixa_TextChanged(sender As Object, e As EventArgs) Handles textoValorCaixa.TextChanged
        VALIDAR_CAMPOS()
    End Sub

    Private Sub textoValorBanco_TextChanged(sender As Object, e As EventArgs) Handles textoValorBanco.TextChanged
        VALIDAR_CAMPOS()
    End Sub

End Class
