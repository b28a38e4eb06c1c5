''' <summary>
''' Shows the current user's daily balance for their individual cash box and links to a detailed
''' report. On load, one MeuSaldoDeHoje built from the connection string, user name and cash box
''' code supplies seven amounts, each formatted and written to a labelled button; the preview link
''' opens FrtFacturacaoHorizontal modally for the same cash box.
''' </summary>
Public Class FrmMeuSaldoDiario

    Private Sub BUSCAR_E_ESCREVER()
        ' The same cash box code is read again in IR_PARA_VER_RELATORIO, so the summary and the
        ' report cover the same box.
        Dim iMeuSaldoDeHoje As New MeuSaldoDeHoje(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, NAVEGANDO.NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual)
        Dim ValorFinal, ValorRecebidoNoCliente, ValorRecebidoNoBanco, ValorRecebidoTotal As String
        Dim ValorInicial, ValorFacturado, ValorReceboNaCaixaInicial As String
        ValorInicial = iMeuSaldoDeHoje.ValorInicial
        ValorFacturado = iMeuSaldoDeHoje.ValorFacturado
        ValorRecebidoNoCliente = iMeuSaldoDeHoje.ValorRecebidoNoCliente
        ValorReceboNaCaixaInicial = iMeuSaldoDeHoje.ValorRecebidooNaCaixa
        ValorRecebidoNoBanco = iMeuSaldoDeHoje.ValorRecebidoNoBanco
        ValorRecebidoTotal = iMeuSaldoDeHoje.ValorRecebidoTotal
        ValorFinal = iMeuSaldoDeHoje.ValorFinal
        '--------------------------------------------------------
        legendaValorInicial.ButtonText = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(CDbl(ValorInicial), True, "AOA", 4)
        ' CDbl parses each string using the current culture; an empty or non-numeric amount throws
        ' InvalidCastException and leaves the later labels unfilled.
        legendaValorFacurado.ButtonText = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(CDbl(ValorFacturado), True, "AOA", 4)
        legendaValorRecebidoNoCliente.ButtonText = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(CDbl(ValorRecebidoNoCliente), True, "AOA", 4)
        legendaValorRecebidoNaCaixa.ButtonText = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(CDbl(ValorReceboNaCaixaInicial), True, "AOA", 4)
        legendaValorRecebidoNoBanco.ButtonText = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(CDbl(ValorRecebidoNoBanco), True, "AOA", 4)
        legendaValorRecebidoTotal.ButtonText = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(CDbl(ValorRecebidoTotal), True, "AOA", 4)
        legendaSaldoFinal.ButtonText = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(CDbl(ValorFinal), True, "AOA", 4)
    End Sub


    Private Sub IR_PARA_VER_RELATORIO()
        Dim CodigoCaixaIndividual As String = NAVEGANDO.NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual
        Dim ShowSaldoDeHojeCaixaGERAL As New FrtFacturacaoHorizontal
        ShowSaldoDeHojeCaixaGERAL.rodapeActividade.Text = "Todas"
        ShowSaldoDeHojeCaixaGERAL.rodapeModelo.Text = "01"
        ShowSaldoDeHojeCaixaGERAL.rodapeCodigoCaixaIndividual.Text = CodigoCaixaIndividual
        ' ShowDialog blocks until the report closes; a form shown modally is not disposed on
        ' closing, hence the explicit Dispose.
        ShowSaldoDeHojeCaixaGERAL.ShowDialog()
        ShowSaldoDeHojeCaixaGERAL.Dispose()
    End Sub

    Private Sub FrmMeuSaldoDiario_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Amounts are read once here and are not refreshed while the form stays open.
        BUSCAR_E_ESCREVER()
    End Sub

    Private Sub botaoPrevisualizar_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles botaoPrevisualizar.LinkClicked
        IR_PARA_VER_RELATORIO()
    End Sub

    Private Sub botaoSair_Click(sender As Object, e As System.EventArgs) Handles botaoSair.Click
        Me.Close()
    End Sub
End Class
