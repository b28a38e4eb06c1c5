' Runs the payment and confirmation step of a room sale on this form. Choosing a payment form in
' SELECCIONAR_FORMA fills the rodape labels. Each change to the typed amount or to the payment
' grid reruns ENTREGAR_VALOR, which splits the total into cash, bank and credit, works out the
' change and decides whether the confirm button is enabled. The rodape controls serve as state
' shared between methods: one handler writes a value as text and another reads it back, as
' botaoConfirmarSo_Click does with rodapeValorPrazo. Handlers that open a modal dialog reload the
' sale details from rodapeCodigoFactura after the dialog closes, so any changes made there show on
' the form.
Imports System
Imports System.Data.SqlClient
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports Torvalor.Converter
Imports Lanrobex
Imports Torvalor
Partial Public Class FrmTelaDeVendaQuartoResumo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recomputes how the amount handed over covers VALOR_TOTAL_COM_IMPOSTO and writes the split
    ''' into rodapeValorEntregue, rodapeValorCaixa, rodapeValorBanco, rodapeValorPrazo and the
    ''' change labels. It also gates botaoConfirmarSo. It reruns from scratch on every call and
    ''' keeps no running state, so the handlers may call it as often as they like.
    ''' </summary>
    Private Sub ENTREGAR_VALOR()

        Dim VALOR_TOTAL_COM_IMPOSTO As Double = 0
        Dim VALOR_COMPLETO As Double = 0

        Dim TotalADebito As Double = 0
        Dim TotalEmCaixa As Double = 0
        Dim TotalEmBanco As Double = 0
        Dim TotalAPrazo As Double = 0
        Dim Moeda As String = 0

        If IsNumeric(rodapeTotalGeralaPagar.Text) = True Then
            VALOR_TOTAL_COM_IMPOSTO = rodapeTotalGeralaPagar.Text
        End If
        Dim PAGAR_TUDO As Double = 0
        TotalEmCaixa = 0
        TotalEmBanco = 0
        TotalAPrazo = 0
        TotalADebito = 0
        Moeda = 0
        Dim MULTIPLAS_FORMAS As Boolean
        ' UCase makes the match case-insensitive, and rodapeMultipagamento receives the Boolean as
        ' the text "True" or "False".
        MULTIPLAS_FORMAS = UCase(Me.ComboFormaDePagamento.Text) = "MÚLTIPLAS FORMAS"
        rodapeMultipagamento.Text = MULTIPLAS_FORMAS
        If MULTIPLAS_FORMAS Then
            Dim AQUI_SE_CARREGAM_OS_DADOS_DA_FATURA As New FormaDePgmtDaFacturaresumo
            AQUI_SE_CARREGAM_OS_DADOS_DA_FATURA = ModoPgmtoConverter.DE_GRID_PARA_XML_E_TOTAL(TabelaPagamentos2)
            ' In multiple-form mode the amount handed over is the grid's Valor_Total, not the
            ' typed amount, and it is the figure later used for change.
            TotalADebito = AQUI_SE_CARREGAM_OS_DADOS_DA_FATURA.Valor_Total
            TotalEmCaixa = AQUI_SE_CARREGAM_OS_DADOS_DA_FATURA.Valor_Caixa
            TotalEmBanco = AQUI_SE_CARREGAM_OS_DADOS_DA_FATURA.Valor_Banco
            TotalAPrazo = AQUI_SE_CARREGAM_OS_DADOS_DA_FATURA.Valor_a_prazo
            Moeda = AQUI_SE_CARREGAM_OS_DADOS_DA_FATURA.Texto
            rodapeFormasDePagamento.Text = AQUI_SE_CARREGAM_OS_DADOS_DA_FATURA.Texto
            ' The cash-first split works like this. With a total of 100, cash of 60 and bank of
            ' 50, the sum of 110 covers the total, so cash stays 60, bank becomes 40 and credit
            ' becomes 0. With cash of 120, cash is capped at 100 and bank becomes 0. With cash of
            ' 30 and bank of 20, credit becomes 50.
            If TotalEmCaixa + TotalEmBanco >= VALOR_TOTAL_COM_IMPOSTO Then
                TotalAPrazo = 0
                If TotalEmCaixa >= VALOR_TOTAL_COM_IMPOSTO Then
                    TotalEmBanco = 0
                    TotalEmCaixa = VALOR_TOTAL_COM_IMPOSTO
                Else
                    TotalEmCaixa = AQUI_SE_CARREGAM_OS_DADOS_DA_FATURA.Valor_Caixa
                    TotalEmBanco = VALOR_TOTAL_COM_IMPOSTO - TotalEmCaixa
                End If
            Else
                TotalEmCaixa = AQUI_SE_CARREGAM_OS_DADOS_DA_FATURA.Valor_Caixa
                TotalEmBanco = AQUI_SE_CARREGAM_OS_DADOS_DA_FATURA.Valor_Banco
                TotalAPrazo = VALOR_TOTAL_COM_IMPOSTO - (TotalEmCaixa + TotalEmBanco)
            End If
        Else
            Dim ForPadm As String
            ForPadm = rodapeContaFormaPagamento.Text

            If IsNumeric(textoValorCaixa.Text) = True Then
                ' The typed amount is multiplied by the exchange rate to reach the total's units.
                ' For example, 50 typed at a rate of 2 gives 100.
                TotalADebito = textoValorCaixa.Text * rodapeTaxaCambio.Text

            End If
            ' PAGAR_TUDO is the amount handed over, capped at the total, so overpayment never
            ' lands in cash or bank. Overpayment shows up only as change.
            If TotalADebito >= VALOR_TOTAL_COM_IMPOSTO Then
                PAGAR_TUDO = VALOR_TOTAL_COM_IMPOSTO
            Else
                PAGAR_TUDO = TotalADebito
            End If
            ' rodapeContaFormaPagamento, set by SELECCIONAR_FORMA, picks the bucket. Any account
            ' other than CAIXA or BANCO leaves cash and bank at 0.
            If UCase(ForPadm) = "CAIXA" Then
                TotalEmCaixa = PAGAR_TUDO
                TotalEmBanco = 0
                TotalAPrazo = 0
            ElseIf UCase(ForPadm) = "BANCO" Then
                TotalEmCaixa = 0
                TotalEmBanco = PAGAR_TUDO
                TotalAPrazo = 0
            Else
                TotalEmCaixa = 0
                TotalEmBanco = 0
                TotalAPrazo = VALOR_TOTAL_COM_IMPOSTO
            End If
            Dim Valor_Total_menos_pago As Double
            Valor_Total_menos_pago = VALOR_TOTAL_COM_IMPOSTO - PAGAR_TUDO

            ' This overwrites whatever credit value the branches above set, so in every
            ' single-form case credit is the unpaid remainder. For example, a total of 100 with 70
            ' paid gives 30 on credit.
            TotalAPrazo = Valor_Total_menos_pago
            Dim modoPgmt As String
            Dim CodigoPMT As String
            modoPgmt = ComboFormaDePagamento.Text
            CodigoPMT = rodapeCodigoForma.Text
            Dim UmaForma As New FormaDePgmtDaFacturaresumo
            ' The payment text is rebuilt with the capped amount, replacing the full-total text
            ' that SELECCIONAR_FORMA wrote.
            UmaForma = ModoPgmtoConverter.DE_NUMEROS_PARA_XML_E_TOTAIS(ComboFormaDePagamento.Text, CodigoPMT, ForPadm, PAGAR_TUDO)
            rodapeFormasDePagamento.Text = UmaForma.Texto
        End If
        Dim taxa As Double = 1
        Dim valor_real As Double = 0
        Dim texto_real As String = 0
        Dim texto As String = 1
        Dim Valor_sobrando As Double
        VALOR_COMPLETO = TotalADebito
        ' Change is computed in the total's units. For example, 120 handed over against 100 gives
        ' 20.
        Valor_sobrando = VALOR_COMPLETO - VALOR_TOTAL_COM_IMPOSTO

        ' The rate falls back to 1 when the rate label is not numeric, which leaves the change
        ' undivided.
        If IsNumeric(rodapeTaxaCambio.Text) = True Then
            taxa = rodapeTaxaCambio.Text

        End If
        texto_real = COLOCAR_NO_FORMATO_CLIENTE(Valor_sobrando, True, rodapeCodigoMoeda.Text, 4)
        ' Positive change is divided back by the rate into the chosen currency. For example, 20 at
        ' a rate of 2 shows as 10. Negative change, meaning underpayment, shows as zero on both
        ' labels.
        If Valor_sobrando >= 0 Then
            valor_real = Valor_sobrando / taxa
            texto = COLOCAR_NO_FORMATO_CLIENTE(valor_real, True, rodapeCodigoMoeda.Text, 4)
        Else
            texto_real = "0"
            texto = "0.00 " & rodapeCodigoMoeda.Text

        End If

        rodapeValorEntregue.Text = TotalADebito
        rodapeValorCaixa.Text = TotalEmCaixa
        rodapeValorBanco.Text = TotalEmBanco
        rodapeValorPrazo.Text = TotalAPrazo
        rodapeValorTroco.Text = texto_real
        textoTroco.Text = texto
        Dim TIPO_DOCUMENTO As String
        TIPO_DOCUMENTO = UCase(comboTipoDocumento.Text)
        ' FT, PP and OR documents can be confirmed without full payment. The credit limit for FT
        ' is checked later, in botaoConfirmarSo_Click, against rodapeValorPrazo.
        If TotalADebito >= VALOR_TOTAL_COM_IMPOSTO Or TIPO_DOCUMENTO = "FT" _
        Or TIPO_DOCUMENTO = "PP" Or TIPO_DOCUMENTO = "OR" Then
            botaoConfirmarSo.Enabled = True
            ValidacaoValorCaixa.Text = "O valo informado é suficiente!"
            ValidacaoValorCaixa.Visible = False
        Else
            botaoConfirmarSo.Enabled = False
            ValidacaoValorCaixa.Text = "O valor entregue não pode ser menor que o valor total!"
            ValidacaoValorCaixa.Visible = True

        End If

    End Sub
    ''' <summary>
    ''' Opens FrmAcordos modally with the sale code and total. It then reloads the sale so that any
    ''' agreed discount appears in the totals.
    ''' </summary>
    Private Sub EFECTUAR_DESCONTO_FINANCEIRO()
        Dim GeradorDeDesconto As New FrmAcordos
        GeradorDeDesconto.rodapeCodigoVenda.Text = rodapeCodigoFactura.Text
        GeradorDeDesconto.rodapeValorDaVenda.Text = rodapeTotalGeralComImposto.Text
        GeradorDeDesconto.ShowDialog()
        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
    End Sub

    Private Sub CALCULAR()


    End Sub

    ''' <summary>
    ''' Applies the payment form chosen in the combo. Confirm is disabled and the delivered amount
    ''' reset first, so the button stays off until ENTREGAR_VALOR recalculates.
    ''' </summary>
    Private Sub SELECCIONAR_FORMA()
        botaoConfirmarSo.Enabled = False
        rodapeValorEntregue.Text = "0"
        ' The match here is exact and case-sensitive, unlike the UCase test in ENTREGAR_VALOR.
        If ComboFormaDePagamento.Text <> "Múltiplas Formas" Then
            PanelMultiplosPagamentos.Visible = False
            PanelEsquerdaCaixa.Visible = True
            Dim FormaEscolhida As New FormasDePagamentoBD(dalbenia.String_de_Conexao)
            Dim FriendlyDesign As String
            FriendlyDesign = ComboFormaDePagamento.Text
            ' A blank or single-space selection falls back to "Numerário".
            If ComboFormaDePagamento.Text = "" Or ComboFormaDePagamento.Text = " " Then
                FriendlyDesign = "Numerário"
            End If
            FormaEscolhida = dd.BUSCAR_UMA_FORMA(FriendlyDesign)

            rodapeFormasDePagamento.Text = FormaEscolhida.Designacao
            ' The related account stored here is what ENTREGAR_VALOR tests for CAIXA or BANCO.
            rodapeContaFormaPagamento.Text = FormaEscolhida.ContaRelacionada
            rodapeCodigoForma.Text = FormaEscolhida.CodigoAGT
            Dim UmaForma As New FormaDePgmtDaFacturaresumo
            ' The payment text is first built for the full amount payable. ENTREGAR_VALOR replaces
            ' it with the capped amount the next time it runs.
            UmaForma = ModoPgmtoConverter.DE_NUMEROS_PARA_XML_E_TOTAIS(FormaEscolhida.Designacao, FormaEscolhida.CodigoAGT, FormaEscolhida.ContaRelacionada, rodapeTotalGeralaPagar.Text)
            rodapeFormasDePagamento.Text = UmaForma.Texto

            Dim AQUI_SE_CONVERTEM_OS_DADOS_DA_FATURA As Double = 0
            If IsNumeric(textoValorCaixa.Text) = True Then
                AQUI_SE_CONVERTEM_OS_DADOS_DA_FATURA = CDbl(textoValorCaixa.Text)
            End If
            rodapeValorEntregue.Text = AQUI_SE_CONVERTEM_OS_DADOS_DA_FATURA

        Else
            PanelMultiplosPagamentos.Visible = True
            PanelEsquerdaCaixa.Visible = False
            rodapeFormasDePagamento.Text = "Múltiplas"
            rodapeContaFormaPagamento.Text = "Múltiplas"
            rodapeCodigoForma.Text = "Múltiplas"
            ' Clearing the text box raises TextChanged whenever it held text, which reruns
            ' ENTREGAR_VALOR in multiple-form mode.
            textoValorCaixa.Text = ""
            rodapeValorEntregue.Text = "0"


        End If
        ' After either branch the sale is reloaded and visibility is reapplied, so the panels set
        ' above may be changed again by CONTROLAR_VISIBILIDADE.
        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
        CONTROLAR_VISIBILIDADE()

    End Sub

    ''' <summary>
    ''' Builds the window title from the document type code. PP takes the configured proforma name,
    ''' and unknown codes show "DOCUMENTO".
    ''' </summary>
    Private Sub DEFINIR_TITULO_DO_RELATORIO()

        Dim titulo As String
        Dim DOCUMENTO As String
        Select Case UCase(rodapeCodigoTipoDocumento.Text)
            Case "FT"
                DOCUMENTO = "FACTURA"
            Case "FR"
                DOCUMENTO = "FACTURA RECIBO"
            Case "PP"
                DOCUMENTO = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS_de_PS.NomeDaProforma)
            Case Else
                DOCUMENTO = "DOCUMENTO"

        End Select
        titulo = "ANGO GESTÃO/EMITINDO  [" & DOCUMENTO & "]"
        Me.Text = titulo
    End Sub

    ''' <summary>
    ''' The calls run in order. The title is set only after CARREGAMENTO_INICIAL and
    ''' PREPARAR_PAGAMENTOS have run, so it reads rodapeCodigoTipoDocumento as they leave it.
    ''' </summary>
    Private Sub FrmTelaDeVendaQuartoResumo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CARREGAMENTO_INICIAL()
        PREPARAR_PAGAMENTOS()
        DEFINIR_TITULO_DO_RELATORIO()
        adicionar_item_de_facto()
    End Sub

    Private Sub ExcluirEsteProdutoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExcluirEsteProdutoToolStripMenuItem.Click
        ECLUIR_ITEM_DA_LISTA()
    End Sub

    Private Sub ComboFormaDePagamento_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboFormaDePagamento.SelectedIndexChanged
        SELECCIONAR_FORMA()
    End Sub

    ''' <summary>
    ''' DEFINIR_MOEDA runs before the reload so that the details are loaded with the newly chosen
    ''' currency.
    ''' </summary>
    Private Sub comboMoeda_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboMoeda.SelectedIndexChanged
        DEFINIR_MOEDA()

        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
    End Sub


    Private Sub textoValorCaixa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoValorCaixa.TextChanged
        ENTREGAR_VALOR()
    End Sub

    ''' <summary>
    ''' The totals are recalculated on several grid events, including leaving the grid with the
    ''' mouse, so the split follows each edit whichever event arrives last.
    ''' </summary>
    Private Sub TabelaPagamentos2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabelaPagamentos2.MouseLeave
        ENTREGAR_VALOR()
    End Sub

    Private Sub TabelaPagamentos2_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TabelaPagamentos2.CellValueChanged
        ENTREGAR_VALOR()
    End Sub

    Private Sub TabelaPagamentos2_CellValidating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles TabelaPagamentos2.CellValidating
        ENTREGAR_VALOR()
    End Sub

    Private Sub TabelaPagamentos2_CellValidated(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TabelaPagamentos2.CellValidated
        ENTREGAR_VALOR()
    End Sub

    Private Sub botaoConfirmarSo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoConfirmarSo.Click
        ' The label text is converted to a date and compared with the current time. A last
        ' document dated in the future blocks confirmation and opens FrmRecuouDataBisbilhotando
        ' instead.
        If rodapeDataUltmoDocumento.Text <= Now Then
            Dim IMPOR_LIMITE_DE_CREDITO As Boolean
            IMPOR_LIMITE_DE_CREDITO = NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.Impor_limite_de_credito
            If tabelaProdutos.Rows.Count > 0 Then
                Dim CREDITO As Double
                Dim VALOR_PRAZO As Double
                Dim AUTORIZACAO_PARA_CONTINUAR As Boolean
                CREDITO = CDbl(rodapeCreditoClienteDisponivel.Text)
                VALOR_PRAZO = CDbl(rodapeValorPrazo.Text)
                ' The sale goes ahead when available credit covers the amount on credit, when the
                ' document is not FT, or when the credit limit is not imposed. For example, with
                ' credit of 500 and 600 on credit, an FT sale under an imposed limit is refused.
                AUTORIZACAO_PARA_CONTINUAR = (CREDITO >= VALOR_PRAZO) Or (UCase(comboTipoDocumento.Text) <> "FT") Or (IMPOR_LIMITE_DE_CREDITO = False)
                If AUTORIZACAO_PARA_CONTINUAR Then
                    CONTINUAR_COM_A_VENDA_NOVA()
                Else
                    Dim NaoContinuarComaVenda As String
                    Dim MotivoExclamacao As String
                    Dim Unificador2 As String

                    NaoContinuarComaVenda = "NÃO É POSSÍVEL CONTINUAR COM A EMISÃO DA FACTURA!"
                    MotivoExclamacao = "Porque excedeu o limite máximo de crédito do cliente."

                    Unificador2 = NaoContinuarComaVenda & vbNewLine & MotivoExclamacao

                    MessageBox.Show(Unificador2, "JALNEVAN/Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Hand)

                End If
            Else
                Dim COMENTARIO_SOBRE_PRODUTOS As String
                Dim NAOCONFIIRMARVENDA As String
                Dim UNIFICARCOMENTARIONAOCONFIRMARVENDA As String
                COMENTARIO_SOBRE_PRODUTOS = EU2.Adjectivo & "Não existem produtos no cexto!"
                NAOCONFIIRMARVENDA = "Portanto, a venda não serã confirmada."
                UNIFICARCOMENTARIONAOCONFIRMARVENDA = COMENTARIO_SOBRE_PRODUTOS & vbNewLine & NAOCONFIIRMARVENDA
                MessageBox.Show(UNIFICARCOMENTARIONAOCONFIRMARVENDA, "JALNEVAN/Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Hand)


            End If
        Else
            Dim Janela_para_mexer_data As New FrmRecuouDataBisbilhotando
            Janela_para_mexer_data.ShowDialog()
        End If

    End Sub

    Private Sub botaoAnular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoAnular.Click
        Dim Mensagem As String = "Tem certeza de que deseja cancelar" & vbCrLf & "a emissão deste documento?"
        If MessageBox.Show(Mensagem, "Ango Gestão/Cancelando a venda", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Dim CancelarVenda As Boolean
            ' CBool needs rodapeEhProforma to hold Boolean text such as "True" or "False". The
            ' flag is passed to the sale class along with the connection string.
            Dim ClasseCancelarVenda As New VendaServicoMecanico013REAL23(dalbenia.String_de_Conexao, CBool(rodapeEhProforma.Text))
            CancelarVenda = ClasseCancelarVenda.EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA(rodapeCodigoFactura.Text)
            If CancelarVenda = True Then
                ' The stay that Frm17DefineTempo recorded for this sale ends with it: the room is free again.
                estaOcupacao80.ACTUALIZAR_SAIDA_DO_HOSPEDE(rodapeCodigoQuarto.Text, estaOcupacao80.BUSCAR_ULTIMA_OCUPACAO_DESTE_QUARTO(rodapeCodigoQuarto.Text).CodigoOcupacao, Now)
                MessageBox.Show("A FACTURA FOI CANCELADA!", "SIGANATA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            Else
                Dim COMENTARIO_SOBRE_FALHA As String
                COMENTARIO_SOBRE_FALHA = "Falha: Não foi possível cancelar a emissão do documento!" & _
                "Verifique os dados e tente novamente."
                MessageBox.Show(COMENTARIO_SOBRE_FALHA, "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

        End If

    End Sub

    Private Sub opcaoExcluirTodosProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opcaoExcluirTodosProdutos.Click
        LIMPAR_TODA_TABELA()

    End Sub

    Private Sub RecarregarTabelaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecarregarTabelaToolStripMenuItem.Click
        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
    End Sub

    Private Sub EDITAR_RESUMIDO()

    End Sub

    Private Sub botaoEditarProduto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoEditarProduto.Click
        EDITAR_RESUMIDO()
        MessageBox.Show("Deve-se actualizar o preços do serviço. Ou excluir e depois voltar a adicionar")
        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
    End Sub

    Private Sub EditarOPreçoDoServiçoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditarOPreçoDoServiçoToolStripMenuItem.Click
        EDITAR_SOMENTE_O_PRECO()
    End Sub
    ''' <summary>
    ''' Only FR documents show the cash panel, the multiple-payments panel and the change panel.
    ''' Every other type hides all three.
    ''' </summary>
    Private Sub MOSTRAR_OU_ESCONDER_CAMPOS_DE_PAGAMENTO()

        Select Case UCase(rodapeCodigoTipoDocumento.Text)
            Case "FR"
                PanelEsquerdaCaixa.Visible = True
                PanelMultiplosPagamentos.Visible = True
                painelDoTroco.Visible = True
            Case Else
                PanelEsquerdaCaixa.Visible = False
                PanelMultiplosPagamentos.Visible = False
                painelDoTroco.Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' Pausing only closes the form. This handler deletes nothing, unlike botaoAnular_Click, which
    ''' is why the document can be resumed later.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim texto(0) As String
        Dim prmiera_parte As String, segunda_parte As String
        Dim tercera_parte As String
        texto(0) = "Esta opção permite manter o documento aberto"
        prmiera_parte = String.Concat(texto)
        segunda_parte = "E posteriormente poderá ser retomada!" & vbCrLf & vbCrLf & _
        "Deseja pausar a emissão do documento?"
        tercera_parte = prmiera_parte & segunda_parte
        If MessageBox.Show(tercera_parte, "Confirmação de reinício!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Me.Close()
        End If
    End Sub

    Private Sub tabelaProdutos_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabelaProdutos.CellDoubleClick
        EDITAR_SOMENTE_O_PRECO()
    End Sub

    ''' <summary>
    ''' Opens the comments dialog for this sale modally, passing the proforma flag and the fixed
    ''' activity "PS".
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Dim ComentariosSobreProforma As New FrmComentarioDeFT
        ComentariosSobreProforma.rodapeEhProforma.Text = rodapeEhProforma.Text
        ComentariosSobreProforma.rodapeCodigoVenda.Text = rodapeCodigoFactura.Text
        ComentariosSobreProforma.rodapeActividade.Text = "PS"
        ComentariosSobreProforma.ShowDialog()
    End Sub

    ''' <summary>
    ''' "CONSUMIDOR FINAL" acts as a placeholder. It is cleared on click so a name can be typed, and
    ''' restored in textoApelido2_Validated when the field is left blank or holds a single space.
    ''' </summary>
    Private Sub textoApelido2_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If UCase(textoApelido2.Text) = "CONSUMIDOR FINAL" Then
            textoApelido2.Text = ""

        End If
    End Sub

    Private Sub textoApelido2_Validated(ByVal sender As Object, ByVal e As System.EventArgs)
        If UCase(textoApelido2.Text) = "" Or UCase(textoApelido2.Text) = " " Then
            textoApelido2.Text = "CONSUMIDOR FINAL"

        End If
    End Sub

    ''' <summary>
    ''' codigo_do_momento is set to the sentinel "Vazio" before the client dialog opens. A client is
    ''' loaded only when, after the dialog returns, the field holds something other than that
    ''' sentinel (in any case) or an empty string.
    ''' </summary>
    Private Sub IR_PARA_EDITAR_CLIENTE()
        codigo_do_momento = "Vazio"
        Dim CLIENTE As New FrmClienteTelaDeVenda

        CLIENTE.ShowInTaskbar = False
        CLIENTE.rodapeEntidade.Text = "Cliente"
        CLIENTE.ShowDialog()

        If UCase(codigo_do_momento) <> "VAZIO" And codigo_do_momento <> "" Then 'procurar dados de cliente
            BUSCAR_E_TETALHAR_CLIENTE(codigo_do_momento)
        End If

    End Sub

    ''' <summary>
    ''' Passes the invoice, room, client and proforma flag to Frm17DefineTempo. It then reloads the
    ''' sale so that any time-based charges appear in the totals.
    ''' </summary>
    Private Sub IR_PARA_DEFINIR_TEMPO()
        Dim ObterDadosCliente As New Frm17DefineTempo
        ObterDadosCliente.rodapeCodigoFactura.Text = rodapeCodigoFactura.Text
        ObterDadosCliente.rodapeCodigoQuarto.Text = rodapeCodigoQuarto.Text
        ObterDadosCliente.rodapeCodigoCliente.Text = rodapeCodigoCliente.Text
        ObterDadosCliente.rodapeEhProforma.Text = rodapeEhProforma.Text
        ObterDadosCliente.ShowDialog()
        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
    End Sub
    Private Sub EDITARCLIENTEToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EDITARCLIENTEToolStripMenuItem.Click
        IR_PARA_EDITAR_CLIENTE()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        IR_PARA_DEFINIR_TEMPO()
    End Sub


End Class
