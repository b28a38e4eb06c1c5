' A Windows form for registering a hotel guest. The user picks a room category, a room and a guest
' category, then sets a stay length in days or hours, and the form works out the exit date and
' time, the price, the discount, the amount to pay and the service cost. Four data objects share
' the connection string dalbenia.String_de_Conexao: they supply lists, codes by name and room
' financial details, and one of them stores the guest. Codes and raw values are kept in the rodape
' labels, which later steps read back. The register button is enabled only while cash, bank,
' client and discount add up to the gross sale.
Option Explicit On
Imports Lanrobex

Public Class F11Hospedes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Serves the room list, the lookup of a room code by name and the price details read in
    ''' CALCULAR_PRECOS.
    ''' </summary>
    Dim dd As New Hotel_Quarto(dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Serves the room category names and the lookup of a category code by name.
    ''' </summary>
    Dim ss As New Hotel_CategoriaQuarto(dalbenia.String_de_Conexao)

    ''' <summary>
    ''' Stores the new guest in ADICIONAR_UM_CLIENTE and answers the lookup in BUSCAR_UMA_CATEGORIA.
    ''' </summary>
    Dim rr As New Hospedaria_Hospede(dalbenia.String_de_Conexao)

    ''' <summary>
    ''' Serves the guest category names and the code written to rodapeCodigoCategoriaHospede.
    ''' </summary>
    Dim gggg As New Hospedaria_CategoriaCliente(dalbenia.String_de_Conexao)

    Private Sub LANCAR_NUMA_CONTA(ByVal Conta50 As String, ByVal Texto_Valor50 As TextBox, ByVal Operacao50 As String, ByVal Movimento50 As Integer)
    End Sub
    Private Sub LANCAR_UMA_PRESTACAO_DE_SERVICO()

    End Sub

    ''' <summary>
    ''' The guard relies on the two rodape code labels holding "Vazio" until the guest category and
    ''' room combos overwrite them with looked-up codes. The values are then passed to rr.ADICIONAR
    ''' together with the cash code and USER_NAME.
    ''' </summary>
    Private Sub ADICIONAR_UM_CLIENTE()
        If rodapeCodigoCategoriaHospede.Text <> "Vazio" And rodapeCodigoQuarto.Text <> "Vazio" Then
            Dim Estado1, Codigo_Caixa1, Codigo_da_Categoria99, Nome99, BI99, Codigo_do_Quarto99, Codigo_do_cliente99, ComentarioHospede99 As String
            ComentarioHospede99 = textoComentario.Text
            Nome99 = textoNome.Text
            BI99 = textoBi.Text
            ' CDate and CInt below raise an exception on text they cannot convert, so an empty or
            ' invalid date or time box stops the insert before ADICIONAR is reached.
            Dim DataEntrada99, DataSaida99 As Date
            ' Both stored dates are taken from the entry and exit date fields.
            DataEntrada99 = CDate(textoDataEntrada.Text)
            DataSaida99 = CDate(textoDataSaida.Text)
            Codigo_da_Categoria99 = rodapeCodigoCategoriaHospede.Text
            Dim HoraEntrada99, HoraSaida99, MinutoEntrada99, MinutoSaida99 As String
            HoraEntrada99 = CInt(textoHoraEntrada.Text)
            HoraSaida99 = CInt(textoHoraSaida.Text)
            MinutoEntrada99 = CInt(textoMinutoEntrada.Text)
            MinutoSaida99 = CInt(textoMinutoSaida.Text)
            Codigo_do_Quarto99 = rodapeCodigoQuarto.Text
            Codigo_do_cliente99 = rodapeCodigoCliente.Text
            Estado1 = "Activo"
            '*****************************************************************************
            Codigo_Caixa1 = NÓS_A_NOSA_CAIXA.Codigo_Caixa
            rr.ADICIONAR(Codigo_Caixa1, Codigo_da_Categoria99, Nome99, BI99, DataEntrada99, DataSaida99, HoraEntrada99, HoraSaida99, MinutoEntrada99, MinutoSaida99, ComentarioHospede99, USER_NAME, Codigo_do_Quarto99, Codigo_do_cliente99, Estado1)
        Else
            MessageBox.Show("Deve informar a categoria do hóspede  e o quarto!")
        End If
    End Sub

    ''' <summary>
    ''' Although the parameter is named for a room code, it is passed to rr.BUSCAR_UM_CLIENTE, and
    ''' the returned guest's name, comment, dates and times are copied into the text boxes.
    ''' </summary>
    Private Sub BUSCAR_UMA_CATEGORIA(ByVal Codigo_Quarto50 As String)
        Dim hospede As New Hospedaria_Hospede(dalbenia.String_de_Conexao)
        hospede = rr.BUSCAR_UM_CLIENTE(Codigo_Quarto50)
        textoNome.Text = hospede.Nome
        textoComentario.Text = hospede.Comentario
        textoDataEntrada.Text = hospede.DataEntrada
        textoDataSaida.Text = hospede.DataSaida
        textoHoraEntrada.Text = hospede.HoraEntrada
        textoHoraSaida.Text = hospede.HoraSaida
        textoMinutoEntrada.Text = hospede.MinutoEntrada
        textoMinutoSaida.Text = hospede.MinutoSaida
    End Sub

    ''' <summary>
    ''' The list is cleared first, so repeated calls do not duplicate entries, and no category is
    ''' passed to LISTAR_NOMES_DE_QUARTOS.
    ''' </summary>
    Private Sub CARREGAR_LISTA_DE_QUARTOS()

        'Fazer a listagem dos quartos na combo de quartos____________________

        comboQuarto.Items.Clear()
        Dim trna As New List(Of String)
        trna = dd.LISTAR_NOMES_DE_QUARTOS()
        '_____________________________________________________________________
        For Each x In trna
            comboQuarto.Items.Add(x)
        Next
    End Sub

    ''' <summary>
    ''' Clearing before filling keeps the combo free of repeated names when the form reloads it.
    ''' </summary>
    Private Sub CARREGAR_NOME_DE_CATEGORIAS_DE_QUARTOS()
        'Fazer a listagem das categorias

        ComboCategoriasQuartos.Items.Clear()
        Dim tRExecuterTRExecuter2 As New List(Of String)
        tRExecuterTRExecuter2 = ss.LISTARNOMES_DE_CATEGORIAS()

        For Each x In tRExecuterTRExecuter2
            ComboCategoriasQuartos.Items.Add(x)
        Next
    End Sub
    ''' <summary>
    ''' Picking an entry here fires the handler that writes the category code into the rodape label.
    ''' </summary>
    Private Sub CARREGAR_NOME_DE_CATEGORIAS_DE_HOSPEDES()
        'Fazer a listagem das categorias
        comboCatrgoriasHospede.Items.Clear()
        Dim tRExecuterTRExecuter2 As New List(Of String)
        tRExecuterTRExecuter2 = gggg.LISTARNOMES_DE_CATEGORIAS()

        For Each x In tRExecuterTRExecuter2
            comboCatrgoriasHospede.Items.Add(x)
        Next
    End Sub

    ''' <summary>
    ''' The entry date and time are set to now before the category combos are filled; rooms appear
    ''' only after a room category is chosen.
    ''' </summary>
    Private Sub F11Hospedes_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        DEFINICAO_DA_DATA_ACTUAL()
        CARREGAR_NOME_DE_CATEGORIAS_DE_QUARTOS()
        CARREGAR_NOME_DE_CATEGORIAS_DE_HOSPEDES()
    End Sub

    Private Sub comboCatrgoriasHospede_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboCatrgoriasHospede.SelectedIndexChanged
        ' The code written here is both what ADICIONAR_UM_CLIENTE stores and what clears its
        ' "Vazio" check.
        rodapeCodigoCategoriaHospede.Text = gggg.BUSCAR_Codigo_DE_UMA_CATEGORIA(comboCatrgoriasHospede.Text)
    End Sub


    ''' <summary>
    ''' Val returns 0 for text that is not a number, so an empty stay gives an exit equal to the
    ''' entry.
    ''' </summary>
    Private Sub DEFINICAO_DA_HORA_DE_SAIDA()
        Dim DataDeEntrada, DataDeSaida As Date
        DataDeEntrada = textoDataEntrada.Text
        ' A stay in days ignores the clock: 3 days gives the entry date plus three, and the time
        ' boxes are zeroed and locked.
        If comboUnidadeTempo.Text = "Dia" Then
            DataDeSaida = DataDeEntrada.Date.AddDays(Val(comboTempo.Text))
            textoHoraEntrada.Text = "0"
            textoHoraSaida.Text = "0"
            textoMinutoEntrada.Text = "0"
            textoMinutoSaida.Text = "0"
            textoHoraEntrada.Enabled = False
            textoHoraSaida.Enabled = False
            textoMinutoEntrada.Enabled = False
            textoMinutoSaida.Enabled = False

        ElseIf comboUnidadeTempo.Text = "Hora" Then
            ' The entry hour is reset to the current time first, then the exit is the entry date
            ' and hour plus N hours, rolling to the next day when needed. For example, entry
            ' 14 with 3 hours gives exit 17.
            textoHoraEntrada.Text = Now.Hour
            textoMinutoEntrada.Text = Now.Minute
            ' The hours are added to midnight of the entry date, so entry hour 22 with 5 hours
            ' gives 27 hours, which is hour 3 of the following date.
            DataDeSaida = DataDeEntrada.Date.AddHours(CInt(textoHoraEntrada.Text) + Val(comboTempo.Text))
            textoHoraSaida.Text = DataDeSaida.Hour
            ' Only the date part is kept for textoDataSaida, because the exit hour is already held
            ' in textoHoraSaida and the minutes are copied from the entry.
            DataDeSaida = DataDeSaida.Date
            textoMinutoSaida.Text = textoMinutoEntrada.Text
            textoHoraEntrada.Enabled = True
            textoHoraSaida.Enabled = True
            textoMinutoEntrada.Enabled = True
            textoMinutoSaida.Enabled = True
        Else
            ' In this branch DataDeSaida keeps the default Date value, and that is what ends up in
            ' textoDataSaida.
            MessageBox.Show("Deve definir a unidade de tempo!")
        End If
        '*------------------------------------------------------------
        textoDataSaida.Text = DataDeSaida
    End Sub
    ''' <summary>
    ''' Sets the entry date to today and the entry hour and minute to the current clock.
    ''' </summary>
    Private Sub DEFINICAO_DA_DATA_ACTUAL()
        textoDataEntrada.Text = Now.Date
        textoHoraEntrada.Text = Now.Hour
        textoMinutoEntrada.Text = Now.Minute
    End Sub

    ''' <summary>
    ''' The exit time is recomputed before the prices, each time the unit changes.
    ''' </summary>
    Private Sub comboUnidadeTempo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboUnidadeTempo.SelectedIndexChanged
        DEFINICAO_DA_HORA_DE_SAIDA()
        CALCULAR_PRECOS()
    End Sub

    ''' <summary>
    ''' A change of room category reloads the room combo.
    ''' </summary>
    Private Sub ComboCategoriasQuartos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboCategoriasQuartos.SelectedIndexChanged
        Dim jj As String = ss.BUSCAR_Codigo_DE_UMA_CATEGORIA(ComboCategoriasQuartos.Text)
        CARREGAR_LISTA_DE_QUARTOS()

    End Sub

    Private Sub comboQuarto_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboQuarto.SelectedIndexChanged
        Dim nome501 As String = comboQuarto.Text
        ' The room code in this label drives the price lookup in CALCULAR_PRECOS and the "Vazio"
        ' check at registration.
        rodapeCodigoQuarto.Text = dd.BUSCAR_Codigo_DE_UM_QUARTO(nome501)
    End Sub

    ''' <summary>
    ''' Takes the daily or hourly price and cost of the chosen room and multiplies the price by the
    ''' stay. For example, 3 days at 5,000 gives 15,000, and a discount of 1,000 leaves 14,000 to
    ''' pay. Formatted values go to the visible boxes and raw values to the rodape labels.
    ''' </summary>
    Private Sub CALCULAR_PRECOS()
        Dim Codigo_do_quarto147 As String = rodapeCodigoQuarto.Text
        Dim quartoDetalhes As New Hospedaria_Detalhes_Quarto
        quartoDetalhes = dd.DETALHAR_FINANCEIRAMENTE_UM_QUARTO(Codigo_do_quarto147)
        '*---------------------------------------------------
        'Calculo  *
        Dim custo51 As Double
        Dim Preco55769 As Double
        Dim desconto, Valor52, SalarioDeventendedor As Double
        ' CInt rounds the stay to a whole number using banker's rounding, so "2.5" becomes 2 and
        ' "3.5" becomes 4.
        Dim PORCENTAGEN47 As Integer = CInt(Val(comboTempo.Text))
        Select Case comboUnidadeTempo.Text
            Case "Dia"
                Preco55769 = quartoDetalhes.Preco_Dia
                custo51 = quartoDetalhes.Custo_M_V_Dia
            Case "Hora"
                Preco55769 = quartoDetalhes.Preco_Hora
                custo51 = quartoDetalhes.Custo_M_V_Hora
            Case Else
                ' An unknown unit leaves both the price and custo51 at 0.
                Preco55769 = 0
        End Select
        Valor52 = PORCENTAGEN47 * Preco55769
        textoPU.Text = Preco55769.ToString("##,###.00 Kz")
        textoPT.Text = Valor52.ToString("##,###.00 Kz")

        ' The gross total before discount, which VALIDAR_DITRIBUICAO_DE_VALORES_NAS_CONTAS
        ' balances against the payment parts.
        rodapeVVenda.Text = Valor52
        '*----------------------------------------------------
        desconto = 0
        If IsNumeric(textoDesconto.Text) Then
            ' CInt rounds the discount to a whole number; text that is not a number counts as none.
            desconto = CInt(textoDesconto.Text)
        End If
        '*-----------------------------------------------------
        SalarioDeventendedor = Valor52 - desconto

        textoDescontoVisualizacao.Text = desconto.ToString("##,###.00 Kz")
        rodapeDesconto.Text = desconto.ToString

        textoValorAPAgar.Text = SalarioDeventendedor.ToString("##,###.00 Kz")
        rodapeValoAPagar.Text = SalarioDeventendedor.ToString

        textoCPS.Text = custo51.ToString("##,###.00 Kz")
        rodapeCPServico.Text = custo51.ToString

    End Sub
    ''' <summary>
    ''' TryParse leaves 0 for empty or unparsable text, so such a field counts as nothing instead of
    ''' raising an exception.
    ''' </summary>
    Private Sub VALIDAR_DITRIBUICAO_DE_VALORES_NAS_CONTAS()
        Dim Valor_Caixa1 As Double = 0
        Dim Valor_Banco1 As Double = 0
        Dim Valor_Cliente1 As Double = 0
        Dim desconto98 As Double = 0
        Dim rodapeVVenda98 As Double = 0
        Double.TryParse(rodapeVVenda.Text, rodapeVVenda98)
        If textoValorCaixa.Text <> "" Then
            Double.TryParse(textoValorCaixa.Text, Valor_Caixa1)
        End If
        If textoValorBanco.Text <> "" Then
            Double.TryParse(textoValorBanco.Text, Valor_Banco1)
        End If
        If textoValorCliente.Text <> "" Then
            Double.TryParse(textoValorCliente.Text, Valor_Cliente1)
        End If
        If IsNumeric(textoDesconto.Text) Then
            desconto98 = textoDesconto.Text
        End If


        ' The sale value is the gross total before discount, so the discount counts as part of the
        ' settlement. For example, a sale of 10,000 is balanced by cash 6,000, bank 3,000, client
        ' 500 and discount 500. The comparison is made on Decimal values, so parts with cents that
        ' add up match.
        If CDec(rodapeVVenda98) = CDec(Valor_Caixa1 + Valor_Banco1 + Valor_Cliente1 + desconto98) Then
            'Se está equilibrado
            botaoCadastro.Enabled = True
            legendaEquilíbrio.Visible = False
        Else
            botaoCadastro.Enabled = False
            ' The balance warning stays visible, and registration stays blocked, until the parts
            ' match the sale.
            legendaEquilíbrio.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' The sale value is read back from the rodape label that CALCULAR_PRECOS writes, and the guest
    ''' is added before the service is posted.
    ''' </summary>
    Private Sub botaoCadastro_Click(sender As Object, e As EventArgs) Handles botaoCadastro.Click
        'Adicionar um Cliente______________________________________________
        'Lançar uma prestação de servicos__________________________________
        If rodapeVVenda.Text <> 0 Then
            ADICIONAR_UM_CLIENTE()
            LANCAR_UMA_PRESTACAO_DE_SERVICO()
        Else
            MessageBox.Show("O valor da venda não deve ser nulo!")
        End If
    End Sub

    ''' <summary>
    ''' The balance is re-checked on every keystroke in the cash box.
    ''' </summary>
    Private Sub textoValorCaixa_TextChanged(sender As Object, e As EventArgs) Handles textoValorCaixa.TextChanged
        VALIDAR_DITRIBUICAO_DE_VALORES_NAS_CONTAS()
    End Sub

    ''' <summary>
    ''' The balance is re-checked on every keystroke in the bank box.
    ''' </summary>
    Private Sub textoValorBanco_TextChanged(sender As Object, e As EventArgs) Handles textoValorBanco.TextChanged
        VALIDAR_DITRIBUICAO_DE_VALORES_NAS_CONTAS()
    End Sub

    ''' <summary>
    ''' The balance is re-checked on every keystroke in the client box.
    ''' </summary>
    Private Sub textoValorCliente_TextChanged(sender As Object, e As EventArgs) Handles textoValorCliente.TextChanged
        VALIDAR_DITRIBUICAO_DE_VALORES_NAS_CONTAS()
    End Sub

    ''' <summary>
    ''' A discount change refreshes the displayed amounts and then the balance, which counts the
    ''' discount as part of the settlement.
    ''' </summary>
    Private Sub textoDesconto_TextChanged(sender As Object, e As EventArgs) Handles textoDesconto.TextChanged
        CALCULAR_PRECOS()
        VALIDAR_DITRIBUICAO_DE_VALORES_NAS_CONTAS()
    End Sub

End Class
