' Records a supplier amount: the form gathers a price, a category, a supplier, an invoice number
' and a comment, checks them, then passes them to kkllpp.ADICIONAR122 when rodapeCodigoCompra
' reads "NOVO". Hidden footer (rodape*) controls are the shared state. The selection handlers turn
' the chosen category and supplier names into codes stored there. The text-change handlers copy
' the typed amounts into them and call ORGANIZAR_VALORES, which checks the bank/cash split and
' shows or hides the save button. Load fills the lists, and botaoGravar2_Click checks the footer
' codes before saving.
Imports Lanrobex
Imports Torvalor
Public Class frmDividaConcebida222

    Dim dd As New CategoriaDividaConcebida(dalbenia.String_de_Conexao)
    Dim kkllpp As New KilapiRecebido222(dalbenia.String_de_Conexao)
    Dim cctt As New CategoriaDividaConcebida(dalbenia.String_de_Conexao)

    ''' <summary>
    ''' Clearing the combo first means calling this again replaces the categories instead of
    ''' appending duplicates.
    ''' </summary>
    Private Sub LISTAR_CATEGORIAS()
        Dim lista_de_categorias As New List(Of String)
        lista_de_categorias = dd.LISTAR_TODOS_NOMES()
        comboCategoria.Items.Clear() ' Limpar os itens antes de rechecar
        For Each item As String In lista_de_categorias
            comboCategoria.Items.Add(item)
        Next
    End Sub

    ''' <summary>
    ''' The same supplier names feed both the dropdown items and the typing suggestions, but only
    ''' Items is cleared before refilling.
    ''' </summary>
    Private Sub LISTAR_CLIENTES_OU_FORNECEDORES()
        Dim ListaDeCLientesOuFornecedores As New List(Of String)
        Dim GestorCliOuForne As New Cliente(dalbenia.String_de_Conexao, "Fornecedor")
        ListaDeCLientesOuFornecedores = GestorCliOuForne.LISTAR_NOMES_DE_CLINTES()
        combCliForne.Items.Clear() ' Limpar os itens antes de rechecar
        For Each NomeDoClienteOuFornecedor As String In ListaDeCLientesOuFornecedores
            combCliForne.Items.Add(NomeDoClienteOuFornecedor)
            combCliForne.AutoCompleteCustomSource.Add(NomeDoClienteOuFornecedor)
        Next
    End Sub


    Private Sub BUSCAR_E_ESCREVER()
    End Sub


    Private Sub ADICIONAR_OU_EDITAR()
        Dim mensagem, fornecedor As String, Valido As Boolean

        'valores a registar
        Dim valores As Double = rodapeValorTotal.Text
        If IsNumeric(textoPrecoCompra.Text) Then
            valores = textoPrecoCompra.Text
        End If
        Dim valor_banco As Double = 0
        If IsNumeric(rodapeValorBanco.Text) Then
            valor_banco = rodapeValorBanco.Text
        End If
        Dim valor_caixa As Double = 0
        If IsNumeric(rodapeValorCaixa.Text) Then
            valor_caixa = rodapeValorCaixa.Text
        End If
        fornecedor = combCliForne.Text
        ' Footer labels hold the codes written by the selection handlers, so ADICIONAR122 receives
        ' codes rather than the names shown in the combos.
        Dim codigo_cliForne As String = rodapeCodigoCliForne.Text
        'FIM DE VALORES A REGISTAR

        'OUTROS VALORES USADOS
        Dim agora As DateTime = Now
        Dim someSimpleDateOnly As DateTime = agora.Date
        Valido = True
        Dim Caixa_de_quem_sou_eu As String = textoComentario.Text
        Dim numero_factura As String = textoNumeroFactura.Text
        Dim nome_categoria As String = comboCategoria.Text
        'FIM DE OUTROS VALORES USADOS

        Dim string_codigoB As String
        string_codigoB = rodapeCodigoCaixa.Text
        Dim CodigoCategoria As String
        CodigoCategoria = rodapeCodigoCategoria.Text
        Dim r_projectos As Double = 0


        Dim aa As DateTime = Now
        Dim df As DateTime = aa.Date
        Dim etd As DateTime = Now
        Dim anoCorrente As Integer = etd.Year

        ' The numeric id stays 0 and is passed alongside the string box code read on the next
        ' lines.
        Dim id_ref_modulo_esquerdista_branco As Integer = 0
        Dim string_id_ref_modulo_esquerdista_branco As String
        string_id_ref_modulo_esquerdista_branco = NAVEGANDO.NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual
        ' UCase makes the check case-insensitive, so "novo" also creates a record. Any other text
        ' goes to the existing-record branch.
        If UCase(rodapeCodigoCompra.Text) = "NOVO" Then
            mensagem = kkllpp.ADICIONAR122(string_id_ref_modulo_esquerdista_branco,
                                           Caixa_de_quem_sou_eu, CodigoCategoria, codigo_cliForne, valores,
                                           r_projectos, id_ref_modulo_esquerdista_branco, someSimpleDateOnly,
                                           df, numero_factura, anoCorrente,
                                           EU2.USER_NAME, EU2.USER_NAME)
            ' A non-empty return string counts as success. The returned text is discarded in
            ' favour of a fixed confirmation, and the form closes.
            If mensagem.Length > 0 Then
                mensagem = " DE VALORES " & "REGISTO GRAVADO COM SUCCESSO!"
                MessageBox.Show(mensagem, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            Else
                mensagem = "Os dados não foram gravados!" & vbNewLine & "Verifique os dados e tente novamente"
                MessageBox.Show(mensagem, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Else
            'Um registo existe
            Dim codigoSelect As String = rodapeCodigoCompra.Text
            Dim OK As Boolean = True
            If OK Then
                MessageBox.Show("Actualizando...")
            Else
                mensagem = "Os dados não foram gravados!" & vbNewLine & "Verifique os dados e tente novamente"
                MessageBox.Show(mensagem, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Bank and cash inputs and their captions are switched on or off together, driven only by the
    ''' treasury flag.
    ''' </summary>
    Private Sub CONTROLADOR_DE_CAMPOS()
        If NAVEGANDO.NÓS_GOSTAMOS.DE_TESOURARIA.B1_TesourariaControlaBanco = True Then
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

    'CONTROLAR OS VALORES A REGISTAR
    Private Sub ORGANIZAR_VALORES()
        ' Non-numeric fields count as 0. With the treasury flag on, bank plus cash must equal the
        ' price: price 100, bank 60, cash 40 gives r = 100 and shows the save button, while bank
        ' 60, cash 30 gives r = 90 and shows legendaValidaValores instead.
        Dim valores As Double = 0, VB As Double = 0, VC As Double = 0
        If IsNumeric(textoPrecoCompra.Text) Then
            valores = textoPrecoCompra.Text
        End If
        If IsNumeric(rodapeValorBanco.Text) Then
            VB = rodapeValorBanco.Text
        End If
        If IsNumeric(rodapeValorCaixa.Text) Then
            VC = rodapeValorCaixa.Text
        End If
        Dim r As Double = valores
        If NAVEGANDO.NÓS_GOSTAMOS.DE_TESOURARIA.B1_TesourariaControlaBanco = True Then
            r = VB + VC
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
            ' Writing textoCaixa.Text can raise textoCaixa_TextChanged, which comes back into this
            ' method with the same numbers.
            textoCaixa.Text = r
            rodapeValorBanco.Text = "0"
            rodapeValorCaixa.Text = r
        End If

        ' The comparison is exact on Doubles, so the split must add up to precisely the price.
        If r <> valores Then
            botaoGravar2.Visible = False
            legendaValidaValores.Visible = True
        Else
            botaoGravar2.Visible = True
            legendaValidaValores.Visible = False
        End If
    End Sub

    Private Sub comboCategoria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboCategoria.SelectedIndexChanged
        ' The looked-up code lands in the footer, and botaoGravar2_Click refuses to save while it
        ' is empty or "Vazio".
        rodapeCodigoCategoria.Text = cctt.BUSCAR_CODIGO_POR_NOME(comboCategoria.Text)
    End Sub

    Private Sub frmDividaConcebida222_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The footer is visible only when the test flag is set. Its labels still hold the codes
        ' either way.
        Rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        ' The open box's code is what botaoGravar2_Click checks first before any other validation.
        rodapeCodigoCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa

        ' Field enabling runs before the lists load, so the bank/cash state is set before the user
        ' can pick anything.
        CONTROLADOR_DE_CAMPOS()
        BUSCAR_E_ESCREVER()
        LISTAR_CATEGORIAS()
        LISTAR_CLIENTES_OU_FORNECEDORES()
    End Sub

    Private Sub textoBanco_TextChanged(sender As Object, e As EventArgs) Handles textoBanco.TextChanged
        rodapeValorBanco.Text = textoBanco.Text
        ORGANIZAR_VALORES()
    End Sub

    Private Sub legendaCaixa_Click(sender As Object, e As EventArgs) Handles legendaCaixa.Click

    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    Private Sub Panel4_Paint(sender As Object, e As PaintEventArgs) Handles Panel4.Paint

    End Sub

    Private Sub botaoCancelar2_Click(sender As Object, e As EventArgs) Handles botaoCancelar2.Click
        Me.Close()
    End Sub

    Private Sub botaoGravar2_Click(sender As Object, e As EventArgs) Handles botaoGravar2.Click
        Dim mensagem, caixa_seleccionada As String
        ' "Vazio" is treated the same as an empty string in each footer check below.
        caixa_seleccionada = "Vazio"

        ' Checks run in a fixed order: box, category, price, supplier. Only the first failing
        ' check shows its message, and only when all pass is ADICIONAR_OU_EDITAR called.
        If rodapeCodigoCaixa.Text <> "" And rodapeCodigoCaixa.Text <> caixa_seleccionada Then
            If rodapeCodigoCategoria.Text <> "" And rodapeCodigoCategoria.Text <> caixa_seleccionada Then


                ' AndAlso keeps the numeric comparison from running on text that is not a number.
                ' Zero or negative prices such as "0" or "-5" are rejected.
                If IsNumeric(textoPrecoCompra.Text) AndAlso textoPrecoCompra.Text > 0 Then
                    If rodapeCodigoCliForne.Text <> caixa_seleccionada And rodapeCodigoCliForne.Text <> "" Then

                        ADICIONAR_OU_EDITAR()
                    Else
                        mensagem = "Por favor, seleccione o "
                        MessageBox.Show(mensagem, "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End If

                Else
                    MessageBox.Show("Por favor, informe um valor não nulo!", "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            Else
                mensagem = "Por favor seleccione a categoria"
                MessageBox.Show(mensagem, "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Else
            MessageBox.Show("A Caixa nao foi aberta!, por favor inicie a caixa", "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub textoPrecoCompra_TextChanged(sender As Object, e As EventArgs) Handles textoPrecoCompra.TextChanged
        ' rodapeValorTotal is the value ADICIONAR_OU_EDITAR reads first, so it must track the
        ' typed price.
        rodapeValorTotal.Text = textoPrecoCompra.Text
        ORGANIZAR_VALORES()
    End Sub

    Private Sub textoCaixa_TextChanged(sender As Object, e As EventArgs) Handles textoCaixa.TextChanged
        rodapeValorCaixa.Text = textoCaixa.Text
        ORGANIZAR_VALORES()
    End Sub

    Private Sub combCliForne_SelectedIndexChanged(sender As Object, e As EventArgs) Handles combCliForne.SelectedIndexChanged
        Dim nome_de_cliForne, codigo_cliForne As String
        nome_de_cliForne = combCliForne.Text

        ' A new Cliente with the "Fornecedor" argument is created on each selection, matching the
        ' one used to fill the list. The resulting code is what the supplier check in
        ' botaoGravar2_Click tests.
        Dim GestorCliforne As New Cliente(dalbenia.String_de_Conexao, "Fornecedor")
        codigo_cliForne = GestorCliforne.BUSCAR_CODIGO_DE_UM_CLIENTE_POR_NOME(nome_de_cliForne)
        rodapeCodigoCliForne.Text = codigo_cliForne
    End Sub
End Class
