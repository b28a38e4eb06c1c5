' Records a service sale: the cashier picks a service and a payment mode, and a label shows
' whether the sale is valid. On load, the payment modes and the service names are filled in.
' Choosing a service turns its name into a code through dd, then fetches its summary through ddd
' to fill in the price, description and footer code. Each change of payment mode or amount reruns
' VALIDAR_TUDO, which colours the status label.
Imports Lanrobex
Imports System.Data.SqlClient
Imports Torvalor
Imports System.String
Imports System.Security.Cryptography
Imports System.Windows
Public Class FpPrestacaoDeServicos

    ''' <summary>
    ''' dd supplies the service names and the name-to-code lookup, and ddd turns a code into a
    ''' commercial summary. Both use the same connection string and live as long as the form.
    ''' </summary>
    Private dd As New Servico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private ddd As New ServicoResumoComercial(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' These labels must match the exact strings compared in
    ''' comboModalidadePagamento_SelectedIndexChanged; any other text falls to its warning branch.
    ''' Setting SelectedIndex from -1 to 0 raises SelectedIndexChanged, so the cash-only layout is
    ''' applied during load.
    ''' </summary>
    Private Sub DEFINIR_PRIVILEGIOS_DO_CLIENTE_ACTUAL()
        Me.comboModalidadePagamento.Items.Clear()

        Me.comboModalidadePagamento.Items.Add("à Dinheiro")
        Me.comboModalidadePagamento.Items.Add("Multicaixa")
        Me.comboModalidadePagamento.Items.Add("Dinheiro & Multicaixa")
        Me.comboModalidadePagamento.SelectedIndex = 0
    End Sub


    Private Sub LISTAR_PRODUTOS_NO_BOMBO_BOX()
        ' Only Items is cleared; the autocomplete source is only added to.
        comboProduto.Items.Clear()
        Dim Lista_de_Produtos As New List(Of String)
        Lista_de_Produtos = dd.LISTAR_TODOS_NOMES_DO_SERVICOS
        For Each Produto In Lista_de_Produtos
            comboProduto.Items.Add(Produto)
            comboProduto.AutoCompleteCustomSource.Add(Produto)

        Next
    End Sub


    ''' <summary>
    ''' VALIDAR_TUDO turns this result into the status label: True shows a green "Correcto", False a
    ''' red "Erro".
    ''' </summary>
    Private Function VALIDAR_PAGAMENTO_A_DINHEIRO() As Boolean
        Dim VALIDACAO_ALTERNATIVA As Boolean = False

        Dim Valor_a_pagar_pelo_cliente As Double = 0
        Dim Valor_Entregue_pelo_cliente As Double = 0
        Dim Valor_a_reter_pelo_cliente_para_troco As Double = 0

        Dim Valor_Introduzido As Double = 0
        Dim Percentagem_introduzida As Double = 0

        Dim Percentagem_inicial As Double = 0
        Dim Percentagem_real As Double = 0

        Dim PREJUIZO_NA_VENDA_DE_PRODUTO As Double = 0
        Return VALIDACAO_ALTERNATIVA
    End Function


    ''' <summary>
    ''' This runs on every payment-mode change and on every keystroke in either amount box, so the
    ''' label always reflects the latest input.
    ''' </summary>
    Private Sub VALIDAR_TUDO()
        Dim VALIDACAO_DO_PAGAMENTO_DO_DINHEIRO As Boolean = VALIDAR_PAGAMENTO_A_DINHEIRO()

        If VALIDACAO_DO_PAGAMENTO_DO_DINHEIRO Then
            Me.legendaValidacaoVenda.ForeColor = System.Drawing.Color.Green
            Me.legendaValidacaoVenda.Text = "Correcto"
        Else
            Me.legendaValidacaoVenda.ForeColor = System.Drawing.Color.Red
            Me.legendaValidacaoVenda.Text = "Erro"
        End If
    End Sub


    ''' <summary>
    ''' The service is found from the combo's current text: dd maps the name to a code, then ddd
    ''' maps the code to the summary that fills the price, description and footer code.
    ''' </summary>
    Private Sub DETALHAR_UM_SERVICO(ByVal [Codigo_do_Produto50] As [String])
        Dim Produto_A_buscar As [String] = Me.comboProduto.Text
        Dim Codigo_do_Servico_selecionado As [String] = Me.dd.BUSCAR_CODIGO_DE_UM_SERVICO_POR_NOME(Produto_A_buscar)
        Dim modelo As New ServicoResumoComercial(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        modelo = ddd.BUSCAR_UM_SERVICO_POR_CODIGO(Codigo_do_Servico_selecionado)

        Me.textoPrecoUnitario.Text = modelo.PRECO_ESTATICO
        Me.textoDescricaoProduto.Text = modelo.NOME_DO_SERVICO
        Me.rodapeCodigoServico.Text = modelo.Id
    End Sub


    Private Sub INICIAR_VENDA(ByVal [Accao_de_Impressao50] As Integer)
        Dim Utilizador_Autenticado_para_venda As [String] = EU2.USER_NAME
        Dim Data_da_venda As Date = DateAndTime.Now.Date
        Dim Codigo_do_Cliente50 As [String] = rodapeCodigoCliente.Text
        Dim Nome_do_Cliente50 As [String] = textoNomeCliente.Text
        Dim Total_da_Venda As Double = CDbl(rodapePrecoTotal.Text)
        Dim Valor_Entregue50 As Double
        Dim Percentagem50 As Double = 0
        Dim Prejuizo50 As Double = 0
        Dim Meta_Lucro50 As Double = 0
        Dim CMV50 As Double = CDbl(Me.textoCMV.Text)
        Dim Venda_Total50 As Double = CDbl(Me.rodapePrecoTotal.Text)
        Dim Valor_Caixa50 As Double = CDbl(Me.rodapeValorCaixaReal.Text)
        Dim Valor_Banco50 As Double = CDbl(Me.textoValorBancoInformado.Text)
        Dim Valor_Credito50 As Double = 0
        Dim Valor_a_Pagar50 As Double = CDbl(Me.rodapePrecoAPagar.Text)
        Dim Modelo As LancamentoDeVenda
        Modelo = New LancamentoDeVenda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    End Sub


    Private Sub comboProduto_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboProduto.SelectedIndexChanged
        ' The name is resolved to a code here, and DETALHAR_UM_SERVICO resolves the combo text
        ' again itself.
        Dim Codigo_do_Servico_selecionado As [String] = Me.dd.BUSCAR_CODIGO_DE_UM_SERVICO_POR_NOME(Me.comboProduto.Text)
        Me.DETALHAR_UM_SERVICO(Codigo_do_Servico_selecionado)
    End Sub


    Private Sub FpPrestacaoDeServicos_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The payment modes are set before the services are listed, so the payment panel is
        ' configured before the user can pick anything.
        Me.DEFINIR_PRIVILEGIOS_DO_CLIENTE_ACTUAL()
        Me.LISTAR_PRODUTOS_NO_BOMBO_BOX()
    End Sub

    Private Sub comboModalidadePagamento_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboModalidadePagamento.SelectedIndexChanged
        ' The disabled box is preset to "0" so it counts as a zero amount, and the box left for
        ' input is cleared. Mixed mode clears and enables both boxes. Each Text assignment raises
        ' TextChanged, so validation runs several times before the explicit call at the end.
        If (Me.comboModalidadePagamento.Text = "à Dinheiro") Then
            textoValorCaixaInformado.Text = ""
            textoValorBancoInformado.Text = "0"
            textoValorCaixaInformado.Enabled = True
            textoValorBancoInformado.Enabled = False
            panelPagamentos.Visible = True
        ElseIf (Me.comboModalidadePagamento.Text = "Multicaixa") Then
            textoValorCaixaInformado.Text = "0"
            textoValorBancoInformado.Text = ""
            textoValorCaixaInformado.Enabled = False
            textoValorBancoInformado.Enabled = True
            panelPagamentos.Visible = True
        ElseIf (Me.comboModalidadePagamento.Text = "Dinheiro & Multicaixa") Then
            textoValorCaixaInformado.Text = ""
            textoValorBancoInformado.Text = ""
            textoValorCaixaInformado.Enabled = True
            textoValorBancoInformado.Enabled = True
            panelPagamentos.Visible = True
        Else
            System.Windows.Forms.MessageBox.Show("Você deve especificar uma forma de pagamenta válida!")
        End If
        Me.VALIDAR_TUDO()
    End Sub

    ''' <summary>
    ''' Recomputes the validity label while the cash amount is being typed.
    ''' </summary>
    Private Sub textoValorCaixaInformado_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoValorCaixaInformado.TextChanged
        Me.VALIDAR_TUDO()
    End Sub

    ''' <summary>
    ''' Recomputes the validity label while the bank amount is being typed.
    ''' </summary>
    Private Sub textoValorBancoInformado_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoValorBancoInformado.TextChanged
        Me.VALIDAR_TUDO()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
    End Sub
End Class
