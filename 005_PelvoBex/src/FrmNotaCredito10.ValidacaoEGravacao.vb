' Moves products between the invoice grid and the credit-note grid, then validates and saves the
' note. A single-row move takes the product code from column 9 and flags it as exported to the
' note (True) or released back (False). For VENDA this goes through a new sale-details object, and
' otherwise through ffPS; the details are then reloaded through CARREGAMENTO_DE_TODOS_DETALHES.
' Saving checks the financial discount against what is still available and requires a reason, then
' stores the note through ContraVenda and opens one modal view per configured copy.
' NotaCreditoEstatistica derives, for one sale, its totals, the amounts already returned and what
' remains.
Imports Lanrobex
Partial Public Class FrmNotaCredito10
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves one invoice line onto the note by calling ASSINALAR_PARA_EXPORTAR_NA_NOTA with True,
    ''' keyed by the origin sale in rodapeVendaOrigem and the product code.
    ''' </summary>
    Private Sub DA_VENDA_PARA_NOTA(Actividade_VENDA_ou_VD50 As String)

        ' A move goes ahead when exactly one row is selected, or when the grid holds exactly one
        ' row, even if it is unselected. With two rows selected in a three-row grid, neither test
        ' holds and the message is shown.
        If (tabelaFactura.SelectedRows.Count = 1) Or (tabelaFactura.Rows.Count = 1) Then

            Dim Codigo_De_Produto41 As String = ""
            If (tabelaFactura.SelectedRows.Count = 1) Then
                ' A selected row takes precedence over the single-row fallback; column 9 must hold
                ' the product code the flagging call expects.
                Codigo_De_Produto41 = tabelaFactura.SelectedRows(0).Cells(9).Value
            Else
                Codigo_De_Produto41 = tabelaFactura.Rows(0).Cells(9).Value
            End If
            Dim v As New VendasDetalhesCompartilhada(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Actividade_VENDA_ou_VD50)

            Dim ok As Boolean = False
            ' This comparison is case-sensitive, so any value other than exactly "VENDA" is sent
            ' to ffPS. CADASTRAR, by contrast, upper-cases the activity first.
            If Actividade_VENDA_ou_VD50 = "VENDA" Then
                ok = v.ASSINALAR_PARA_EXPORTAR_NA_NOTA(rodapeVendaOrigem.Text, Codigo_De_Produto41, True)
            Else
                ok = ffPS.ASSINALAR_PARA_EXPORTAR_NA_NOTA(rodapeVendaOrigem.Text, Codigo_De_Produto41, True)
            End If
            ' The details are reloaded only on success, so after a failure both grids keep showing
            ' their previous contents.
            If ok Then
                CARREGAMENTO_DE_TODOS_DETALHES(Actividade_VENDA_ou_VD50)
            Else
                MessageBox.Show("Falha!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Por favor, seleccione um registo da factura!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' Mirror of DA_VENDA_PARA_NOTA: it reads the note grid and passes False so that the product is
    ''' released from the note back to the invoice.
    ''' </summary>
    Private Sub DA_NOTA_PARA_VENDA(Actividade_VENDA_ou_VD50 As String)

        If (tabelaProdutos.SelectedRows.Count = 1) Or (tabelaProdutos.Rows.Count = 1) Then

            Dim Codigo_De_Produto42 As String = ""
            If (tabelaProdutos.SelectedRows.Count = 1) Then
                Codigo_De_Produto42 = tabelaProdutos.SelectedRows(0).Cells(9).Value
            Else
                Codigo_De_Produto42 = tabelaProdutos.Rows(0).Cells(9).Value
            End If
            Dim v As New VendasDetalhesCompartilhada(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Actividade_VENDA_ou_VD50)

            Dim ok As Boolean = False
            If Actividade_VENDA_ou_VD50 = "VENDA" Then
                ok = v.ASSINALAR_PARA_EXPORTAR_NA_NOTA(rodapeVendaOrigem.Text, Codigo_De_Produto42, False)
            Else
                ok = ffPS.ASSINALAR_PARA_EXPORTAR_NA_NOTA(rodapeVendaOrigem.Text, Codigo_De_Produto42, False)
            End If
            If ok Then
                CARREGAMENTO_DE_TODOS_DETALHES(Actividade_VENDA_ou_VD50)
            Else
                MessageBox.Show("Falha!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Por favor, seleccione um registo da factura!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' A double-click and Button5 both release the chosen note line, and Button4 and a double-click
    ''' on the invoice grid both add one.
    ''' </summary>
    Private Sub tabelaProdutos_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles tabelaProdutos.CellDoubleClick
        DA_NOTA_PARA_VENDA(rodapeActividade.Text)
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        DA_NOTA_PARA_VENDA(rodapeActividade.Text)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        DA_VENDA_PARA_NOTA(rodapeActividade.Text)
    End Sub

    Private Sub tabelaFactura_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles tabelaFactura.CellDoubleClick
        DA_VENDA_PARA_NOTA(rodapeActividade.Text)
    End Sub

    ''' <summary>
    ''' Builds a cash payment description for the full amount due. The text lands in
    ''' rodapeFormaDePagamento, which CADASTRAR later saves as the payment form.
    ''' </summary>
    Private Sub SELECCIONAR_FORMA_DE_PAGAMENTO_EM_NUMERAIO()

        Dim TotalGeral As Double = 0
        ' A non-numeric or empty total is treated as zero rather than failing.
        If IsNumeric(rodapeTotalGeralaPagar.Text) Then
            TotalGeral = rodapeTotalGeralaPagar.Text
        End If
        Dim DadosFormaDePagamento As New FormaDePgmtDaFacturaresumo()
        DadosFormaDePagamento = ModoPgmtoConverter.DE_NUMEROS_PARA_XML_E_TOTAIS("Numerário", "NU", "Banco", TotalGeral)
        rodapeFormaDePagamento.Text = DadosFormaDePagamento.Texto

    End Sub

    ''' <summary>
    ''' Returns True only when the entered financial discount does not exceed the available one and
    ''' the note's gross total is positive. The discount check is made first, so that is the message
    ''' shown when both fail.
    ''' </summary>
    Private Function VALIDAR_TODOS_DADOS() As Boolean

        Dim DescontoPermitido As Double = 0
        ' This implicit String-to-Double conversion throws InvalidCastException if the footer text
        ' is not numeric. Only the entered discount is guarded by IsNumeric.
        DescontoPermitido = rodapeDescontoFinanceiroDisponivel.Text
        Dim DescontoNC As Double = 0
        Dim SomaTotalDaNota As Double = rodapeTotalGeralBrutoNC.Text

        If IsNumeric(textoDescontoFinanceiro.Text) Then
            DescontoNC = textoDescontoFinanceiro.Text
        End If
        ' Example: with 50 available, an entry of 60 is rejected. An entry of 50 passes, and so
        ' does a blank entry, which counts as 0.
        If DescontoPermitido >= DescontoNC Then
            If SomaTotalDaNota > 0 Then
                Return True
            Else
                Dim MENSAGEM As String = "O valor da nota deve ser maior que zero!"
                MessageBox.Show(MENSAGEM, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
        Else
            Dim MENSAGEM As String = "O desconto não pode ser superior ao da Factura!"
            MessageBox.Show(MENSAGEM, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If


    End Function

    ''' <summary>
    ''' Saves the note. The activity must be VENDA or PS in any letter case, the data must validate
    ''' and the reason must be longer than three characters. Afterwards it shows each copy and
    ''' closes the form.
    ''' </summary>
    Private Sub CADASTRAR()

        Dim Actividade As String = UCase(rodapeActividade.Text)
        If (Actividade = "VENDA") Or (Actividade = "PS") Then

            If VALIDAR_TODOS_DADOS() Then
                Dim Codigo_Caixa As String = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa
                Dim Ano_Economico_Actual As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_GLOBAIS.Ano_Economico_Actual
                Dim TipoPessoa As String = "P"
                Dim CAE As String = rodapeCaeAGT.Text
                Dim CodigoSerie As String = rodapeCodigoSerie.Text
                Dim CodigoSerie2 As String = rodapeCodigoSerie.Text
                Dim Pessoa As String = EU2.NOME_COMPLETO
                Dim VendaOrigem As String = rodapeVendaOrigem.Text
                Dim Situacao As Boolean = True
                Dim Motivo As String = textoMotivo.Text
                Dim FormaPgmt As Object = rodapeFormaDePagamento.Text
                Dim TipoDeNotaQuant As String = rodapeTipoDeNotaQuant.Text

                ' The note amount is recorded as reserved for credit, and the debit reservation is
                ' fixed at zero.
                Dim ValorNota As Double = rodapeTotalGeralDebitoOuCreditoNC.Text
                Dim ValorReservadoNC As Double = ValorNota
                Dim ValroResevadoND As Double = 0

                Dim DescontoCash As Object = "Vazio"
                Dim DescontoPct As Object = "Vazio"

                ' The base and the gross amount both come from the note's gross total, while the
                ' included VAT and the global discount are fixed at zero.
                Dim BASE As Double = rodapeTotalGeralBrutoNC.Text
                Dim Bruto As Double = BASE
                Dim IvaIncluso As Double = 0
                Dim DescontoGlobal As Double = 0
                Dim TotalGeralBrutoTributavel As Double = rodapeValorTributavel.Text
                Dim Cmv As Double = rodapeCMV.Text
                Dim Iva As Double = rodapeTotalGeralIvaNC.Text
                Dim DescontoComercial As Double = rodapeTotalGeralDescontoComercialNC.Text
                Dim DescontoFinanceiro As Double = rodapeDescontoFinanceiroDaNota.Text
                Dim IsencaoIva As Boolean = False
                Dim TotalGeralAPagar As Double = Bruto + IvaIncluso
                Dim EstamoEmTeste As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

                Dim Yame As String = VARIAVEIS_DE_CONEXAO.dalbenia.NsabiYamePrivada

                Dim CodigoCaixaIndividual As String = NAVEGANDO.NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual

                ' The reason is checked only after validation has passed, so a short reason is
                ' reported last. For example, "abc" (3 characters) is refused, while "abcd" is
                ' accepted.
                If Motivo.Length > 3 Then
                    ' EU2.USER_NAME fills two user arguments, the discount cash and percentage
                    ' arguments carry the "Vazio" marker, and the returned code identifies the new
                    ' note for the views below.
                    Dim CodigoCriado As String = ContraVenda.ADICIONAR(Actividade, Codigo_Caixa, CodigoCaixaIndividual, Ano_Economico_Actual, BASE, TotalGeralBrutoTributavel, Bruto, IvaIncluso, DescontoGlobal, DescontoCash, DescontoComercial, DescontoFinanceiro, Cmv, Iva, TipoPessoa, EU2.USER_NAME, EU2.USER_NAME, Pessoa, VendaOrigem, Situacao, CodigoSerie, CodigoSerie2, Motivo, FormaPgmt, ValorReservadoNC, ValroResevadoND, CAE, TipoDeNotaQuant, IsencaoIva, EstamoEmTeste, Yame)

                    ' Opens one modal view per copy, numbered 1 to N; each must be closed before
                    ' the next opens. With N at zero or below, no view appears but the form still
                    ' closes.
                    Dim N As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.NCND_NumeroDeCopias
                    Dim cp As Integer = 0
                    Do While cp < N
                        cp += 1
                        Dim f As New FrmNCView2023()
                        f.rodapeActividade.Text = "GERAL"
                        f.rodapeCodigoFactura.Text = CodigoCriado
                        f.rodapeNumeroCopia.Text = cp
                        f.ShowDialog()
                    Loop


                    Me.Close()
                Else
                    MessageBox.Show("Por favor informe um motivo da emissão deta nota!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            End If
        Else
            MessageBox.Show("A actividade é incorrecta. deve ser: VENDA ou PS")
        End If
    End Sub

    Private Sub botaoGravar_Click(sender As Object, e As EventArgs) Handles botaoGravar.Click
        CADASTRAR()
    End Sub

    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click

        ' A value other than "0" in rodapeCodigoContraVenda leads to releasing the products; "0"
        ' keeps the note and closes the form at once.
        If rodapeCodigoContraVenda.Text <> "0" Then
            'Entendemos que deseja cancelar a NC. Vamos desvincular todos produtos
            DA_NOTA_PARA_VENDA_TUDO(rodapeActividade.Text)
            ' The form closes only when the note grid holds no rows after the release;
            ' otherwise it stays open with the message.
            If tabelaProdutos.Rows.Count <= 0 Then
                Me.Close()
            Else
                Dim MsgPadrao As String = "Não pode cancelar a emissão, porque há produtos na nota!" & vbNewLine
                MsgPadrao += "Remova os produtos da nota e tente novamente."
                MessageBox.Show(MsgPadrao, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim MsgPadrao As String = "Notamos que esta é uma NC padrã!" & vbNewLine
            MsgPadrao += "Ela será mantida."
            MessageBox.Show(MsgPadrao, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both checking and unchecking, so the cash description is rebuilt in
    ''' either case.
    ''' </summary>
    Private Sub selectorPgmtoDinheiro_CheckedChanged(sender As Object, e As EventArgs) Handles selectorPgmtoDinheiro.CheckedChanged
        SELECCIONAR_FORMA_DE_PAGAMENTO_EM_NUMERAIO()
    End Sub

    ''' <summary>
    ''' Gives live feedback on the discount typed by the user. A value within the available amount
    ''' is copied to rodapeDescontoFinanceiroDaNota, which CADASTRAR saves.
    ''' </summary>
    Private Sub textoDescontoFinanceiro_TextChanged(sender As Object, e As EventArgs) Handles textoDescontoFinanceiro.TextChanged

        Dim DescontoPermitido As Double = 0
        DescontoPermitido = rodapeDescontoFinanceiroDisponivel.Text
        Dim DescontoNC As Double = 0
        If IsNumeric(textoDescontoFinanceiro.Text) Then
            DescontoNC = textoDescontoFinanceiro.Text
        End If
        ' Example: with 100 available, typing 120 turns the text red and sets the note discount to
        ' "0". VALIDAR_TODOS_DADOS still rejects the 120 when saving.
        If DescontoPermitido >= DescontoNC Then
            rodapeDescontoFinanceiroDaNota.Text = DescontoNC
            textoDescontoFinanceiro.ForeColor = Color.Black
        Else
            rodapeDescontoFinanceiroDaNota.Text = "0"
            textoDescontoFinanceiro.ForeColor = Color.Red
        End If

    End Sub

    ''' <summary>
    ''' Button3 moves every invoice line to the note, and Button2 releases every note line back to
    ''' the invoice.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        DA_VENDA_PARA_NOTA_TUDO(rodapeActividade.Text)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        DA_NOTA_PARA_VENDA_TUDO(rodapeActividade.Text)
    End Sub

    Private Sub legendaNumeroFactura_Click(sender As Object, e As EventArgs) Handles legendaNumeroFactura.Click

    End Sub

End Class

''' <summary>
''' Snapshot of one sale's credit-note figures, computed once in the constructor. Each group holds
''' the sale's total, the sum already returned on credit notes and the remainder, which is total
''' minus returned.
''' </summary>
Public Class NotaCreditoEstatistica

    Public Sub New(Codigo_da_venda50 As String, Actividade_VENDA_ou_PS50 As String)

        Dim SomaDescontoFinanceiroDevolvido As Double = 0
        Dim SomaDescontoComercialDevolvido As Double = 0
        Dim ValorVenda_DEVOLVIDO As Double = 0
        Dim ValorIva_DEVOLVIDO As Double = 0
        ' The returned sums are read only when the existence check returns -1; otherwise they stay
        ' zero and each remainder equals its total.
        If ContraVenda.EXISTE_ALGUMA_NOTA_DE_CREDITO_DESTA_VENDA(Codigo_da_venda50) = -1 Then
            SomaDescontoFinanceiroDevolvido = ContraVenda.BUSCAR_SOMA_DE_UM_CAMPO_DOUBLE(Codigo_da_venda50, "DescontoFinanceiro")
            SomaDescontoComercialDevolvido = ContraVenda.BUSCAR_SOMA_DE_UM_CAMPO_DOUBLE(Codigo_da_venda50, "DescontoComercial")
            ValorVenda_DEVOLVIDO = ContraVenda.BUSCAR_SOMA_DE_UM_CAMPO_DOUBLE(Codigo_da_venda50, "ValorVenda")
            ValorIva_DEVOLVIDO = ContraVenda.BUSCAR_SOMA_DE_UM_CAMPO_DOUBLE(Codigo_da_venda50, "ImpostoDeConsumo")
        End If
        ' This comparison is also case-sensitive: exactly "VENDA" reads from the sale, and any
        ' other activity reads from the service-sale object.
        If Actividade_VENDA_ou_PS50 = "VENDA" Then
            Dim unaVenda As New Venda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

            Me.Desconto_Financeito_Total = unaVenda.buscar_valor_double_de_uma_venda(Codigo_da_venda50, "DescontoFinanceiro")
            Me.Desconto_Financeito_Devolvido = SomaDescontoFinanceiroDevolvido
            ' Example: a sale with a financial discount of 200 and 50 already returned leaves 150.
            ' The value goes negative if more was returned than the total.
            Me.Desconto_Financeito_Residual = Me.Desconto_Financeito_Total - Me.Desconto_Financeito_Devolvido

            Me.Desconto_Comercial_Total = unaVenda.buscar_valor_double_de_uma_venda(Codigo_da_venda50, "DescontoComercial")
            Me.Desconto_Comercial_Devolvido = SomaDescontoComercialDevolvido
            Me.Desconto_Comercial_Residual = Me.Desconto_Comercial_Total - Me.Desconto_Comercial_Devolvido

            Me.Valor_da_venda_Total = unaVenda.buscar_valor_double_de_uma_venda(Codigo_da_venda50, "ValorVenda")
            Me.Valor_da_venda_Devolvido = ValorVenda_DEVOLVIDO
            Me.Valor_da_venda_Disponivel = Me.Valor_da_venda_Total - Me.Valor_da_venda_Devolvido

            Me.Valor_da_iva_Total = unaVenda.buscar_valor_double_de_uma_venda(Codigo_da_venda50, "ImpostoDeConsumo")
            Me.Valor_da_iva_Devolvido = ValorIva_DEVOLVIDO
            Me.Valor_da_iva_Disponivel = Me.Valor_da_iva_Total - Me.Valor_da_iva_Devolvido
        Else
            Dim uma_vendaPS As New VendaServicoMecanico013REAL23(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, False)
            Me.Desconto_Financeito_Total = uma_vendaPS.buscar_valor_double_de_uma_venda23(Codigo_da_venda50, "DescontoFinanceiro")
            Me.Desconto_Financeito_Devolvido = SomaDescontoFinanceiroDevolvido
            Me.Desconto_Financeito_Residual = Me.Desconto_Financeito_Total - Me.Desconto_Financeito_Devolvido

            Me.Desconto_Comercial_Total = uma_vendaPS.buscar_valor_double_de_uma_venda23(Codigo_da_venda50, "DescontoComercial")
            Me.Desconto_Comercial_Devolvido = SomaDescontoComercialDevolvido
            Me.Desconto_Comercial_Residual = Me.Desconto_Comercial_Total - Me.Desconto_Comercial_Devolvido

            Me.Valor_da_venda_Total = uma_vendaPS.buscar_valor_double_de_uma_venda23(Codigo_da_venda50, "ValorVenda")
            Me.Valor_da_venda_Devolvido = ValorVenda_DEVOLVIDO
            Me.Valor_da_venda_Disponivel = Me.Valor_da_venda_Total - Me.Valor_da_venda_Devolvido

            Me.Valor_da_iva_Total = uma_vendaPS.buscar_valor_double_de_uma_venda23(Codigo_da_venda50, "ImpostoDeConsumo")
            Me.Valor_da_iva_Devolvido = ValorIva_DEVOLVIDO
            Me.Valor_da_iva_Disponivel = Me.Valor_da_iva_Total - Me.Valor_da_iva_Devolvido
        End If

    End Sub

    ''' <summary>
    ''' These properties are public and settable, and nothing here recomputes a remainder if a total
    ''' or returned value is changed later.
    ''' </summary>
    Public Property Desconto_Financeito_Total As Double

    Public Property Desconto_Financeito_Devolvido As Double
    Public Property Desconto_Financeito_Residual As Double

    Public Property Desconto_Comercial_Total As Double
    Public Property Desconto_Comercial_Devolvido As Double
    Public Property Desconto_Comercial_Residual As Double

    Public Property Valor_da_venda_Total As Double
    Public Property Valor_da_venda_Devolvido As Double
    Public Property Valor_da_venda_Disponivel As Double

    Public Property Valor_da_iva_Total As Double
    Public Property Valor_da_iva_Devolvido As Double
    Public Property Valor_da_iva_Disponivel As Double

End Class
