' Shows a cashier which sales, orders, service sales and payments of one individual register still
' have records not yet posted to the treasury. Each group can be posted through
' frmMenuVendaAgrupada, and the register is then closed with a computed final balance. On load,
' the register is looked up, the four activity aggregates are read and totalled, the date banner
' is set, and the cash amount typed by the user is checked against the expected amount. The rodape
' footer controls carry the state between these steps, so each method reads what an earlier one
' wrote and the load order matters. Grid column positions are a contract between LISTAR,
' LANÇAR_TUDO and VER_DETALHES_DO_ITEM.
Imports Lanrobex
Imports Torvalor

''' <summary>
''' rodapeEmAtrazo and rodapeSoLancar are turned into Boolean by VB string conversion. They must
''' therefore hold text such as "True" or "False" before Load runs, or the conversion throws.
''' rodapeDataCaixa must likewise hold text that converts to a Date.
''' </summary>
Public Class frmVendasNaoLancadasNaTeso
    ''' <summary>
    ''' Picks the banner text and colours from the footer date and the late flag. It also sets the
    ''' default of the report checkbox that LANÇAR_TUDO reads after closing.
    ''' </summary>
    Private Sub PREPARAR_LEGENDA()
        Dim dataEmTexto1 As String
        Dim dataEmTexto2 As String
        Dim dataEmTexto3 As String
        Dim dataEmTexto As String = ""
        Dim data1 As Date

        Dim emAtrazo As Boolean

        data1 = Me.rodapeDataCaixa.Text

        emAtrazo = Me.rodapeEmAtrazo.Text


        ' Or evaluates both sides, and whenever the register is not late the black-on-white today
        ' banner is used, whatever data1 holds. With emAtrazo True and data1 equal to yesterday,
        ' this test fails and the red yesterday branch runs. With data1 three days back, the Else
        ' runs.
        If data1 = Now.Date Or emAtrazo = False Then


            dataEmTexto1 = "ENCERRANDO O TURNO DE HOJE [" & data1 & "]"
            dataEmTexto = dataEmTexto1

            Me.legendaData.Text = dataEmTexto
            Me.legendaData.ForeColor = Color.Black
            Me.legendaData.BackColor = Color.White
            '-----------------------------------------------------
        ElseIf data1 = Now.Date.AddDays(-1) Then


            dataEmTexto2 = "ENCERRANDO O TURNO DE ONTEM [" & data1 & "]"
            dataEmTexto = dataEmTexto2

            Me.legendaData.Text = dataEmTexto
            Me.legendaData.ForeColor = Color.White
            Me.legendaData.BackColor = Color.Red
            '-----------------------------------------------------
        Else
            dataEmTexto3 = "ENCERRANDO O TURNO DO DIA " & data1
            dataEmTexto = dataEmTexto3

            Me.legendaData.Text = dataEmTexto
            Me.legendaData.ForeColor = Color.White
            Me.legendaData.BackColor = Color.Red
            '-----------------------------------------------------
        End If


        ' The report checkbox starts checked for a current register and unchecked for a late one.
        Me.selectorMostrarRelatorio.Checked = Not (emAtrazo)

    End Sub
#Region "Window Border"
    ''' <summary>
    ''' Writes the closing caption to legendaData from the footer date and register code, in the
    ''' form "FECHO DE CAIXA DO DIA " followed by the date and the code in brackets. The long
    ''' weekday text built first is replaced before anything is shown.
    ''' </summary>
    Private Sub MOSTRAR_DATA()
        '*****************************************************************************************
        Dim data As Date
        data = Me.rodapeDataCaixa.Text
        Dim lumingoZ As Lumingo
        lumingoZ = New Lumingo(data, True)

        Dim dia, mes As String


        dia = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(data.Day, 2)
        mes = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(data.Month)

        Dim textoDeBaixo As String
        textoDeBaixo = lumingoZ.Nome_do_Dia & ", " & dia & " DE " & mes & " DE " & data.Year

        textoDeBaixo = "FECHO DE CAIXA DO DIA " & Me.rodapeDataCaixa.Text & "/[" & Me.rodapeCodigoCaixaIndividual.Text & "]"
        Me.legendaData.Text = textoDeBaixo




    End Sub
#End Region

    ''' <summary>
    ''' Fills tabela2 with one row per item returned by LISTAR_NA_TABELA, in list order.
    ''' </summary>
    Private Sub LISTAR(ByVal Lista50 As List(Of ItensNaoLancados))
        Dim contador As Integer = 0
        Dim Actividade, nOrdem, Descricao, VLRTotal As String
        Dim ValorTotalDouble As Double
        Dim quantidadeTotal, qtdLancadaInteiro, qtdNAOLancadaInteiro As String
        Dim ValorCaixa, ValorBanco, ValorPrazo, VERDETALHES As String

        ' Clearing first lets RECARREGAR call this again without duplicating rows.
        Me.tabela2.Rows.Clear()

        For Each item In Lista50


            ' contador numbers the displayed rows 1, 2, 3 in list order.
            contador = contador + 1
            Actividade = item.Actividade
            Descricao = item.Descricao

            quantidadeTotal = item.QuantidadeTotal
            qtdLancadaInteiro = item.QuantidadeLancada
            qtdNAOLancadaInteiro = item.QuantidadeNaoLancada
            nOrdem = item.NumeroOrdem


            ' Column 6 shows the formatted total. The Double copy goes to column 12 so that
            ' LANÇAR_TUDO compares a number rather than formatted text.
            VLRTotal = Converter.COLOCAR_NO_FORMATO_CLIENTE(item.ValorTotal, True)
            ValorTotalDouble = item.ValorTotal


            ' Column 7 gets this link text. VER_DETALHES_DO_ITEM reacts only to clicks in that
            ' column.
            VERDETALHES = "Ver detalhes"

            ' Columns 8 to 10 hold the cash, bank and credit splits. Column 11 repeats the
            ' not-posted count and column 12 holds the raw total, and LANÇAR_TUDO reads both to
            ' decide whether to post a row, so reordering the Add arguments changes that decision.
            ValorCaixa = item.ValorCaixa
            ValorBanco = item.ValorBanco
            ValorPrazo = item.ValorPrazo




            '---------------------------------------------------------------------

            Me.tabela2.Rows.Add(contador, Actividade, Descricao, quantidadeTotal, qtdLancadaInteiro, qtdNAOLancadaInteiro, VLRTotal, VERDETALHES, ValorCaixa, ValorBanco, ValorPrazo, qtdNAOLancadaInteiro, ValorTotalDouble)
        Next

        ' No cell starts selected, so VER_DETALHES_DO_ITEM sees zero selected cells until the user
        ' clicks.
        Me.tabela2.ClearSelection()

    End Sub

    ''' <summary>
    ''' Order matters here. BUSCAR_E_ESCREVER fills the register code and opening value that
    ''' LISTAR_NA_TABELA reads. LISTAR_NA_TABELA fills rodapeCaixa and rodapeBanco, which
    ''' CALCULAR_DADOS_INFORMADOS parses last.
    ''' </summary>
    Private Sub frmVendasNaoLancadasNaTeso_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '------------------------------------------------------------

        Me.BUSCAR_E_ESCREVER()
        ' LISTAR_NA_TABELA is evaluated first, and besides returning the rows it writes every
        ' total and footer amount.
        Me.LISTAR(Me.LISTAR_NA_TABELA)


        If NAVEGANDO.NÓS_GOSTAMOS.DE_TESOURARIA.B1_Notificar_para_lancar_actividades = True Then

        End If
        Me.PREPARAR_LEGENDA()

        Me.CALCULAR_DADOS_INFORMADOS()
    End Sub
    ''' <summary>
    ''' Builds four aggregates for the register in rodapeCodigoCaixaIndividual. It returns an item
    ''' only for activities that have unposted records, but adds all four to the totals regardless.
    ''' Example: if sales are fully posted with 20000 in cash and service sales have 2 unposted
    ''' records and 3000 in cash, only a PS row is returned, yet totalDaCaixa is 23000.
    ''' </summary>
    Private Function LISTAR_NA_TABELA() As List(Of ItensNaoLancados)
        Dim lista As New List(Of ItensNaoLancados)
        Dim codigoDeCaixaIndividual As String
        Dim vendaGeral, encomendasGeral, psGeral, pagamentosGeral As VendaAgrupadaESTATISTICA
        Dim item1, item2, item3, item4 As ItensNaoLancados
        Dim totalFacturado, totalDaCaixa, totalDoBanco, totalAPrazo As Double
        Dim resposta1, resposta2, resposta3, resposta4 As String

        totalFacturado = 0
        totalDaCaixa = 0
        totalDoBanco = 0
        totalAPrazo = 0

        ' Must already be filled, which BUSCAR_E_ESCREVER does on load. Every aggregate below is
        ' built from this code.
        codigoDeCaixaIndividual = Me.rodapeCodigoCaixaIndividual.Text


        vendaGeral = New VendaAgrupadaESTATISTICA(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, codigoDeCaixaIndividual, "Venda")
        resposta1 = "Todas vendas foram lançadas"

        ' Only an activity with unposted records gets a row. The totals below are added outside
        ' the If.
        If vendaGeral.NumeroDeVendasNaoLancadas > 0 Then

            item1 = New ItensNaoLancados
            item1.NumeroOrdem = 1
            item1.Actividade = "Venda"
            item1.Descricao = "VENDA DE MERCADORIA"
            item1.QuantidadeTotal = vendaGeral.NumeroDeVendas
            item1.QuantidadeLancada = vendaGeral.NumeroDeVendasLancadas
            item1.QuantidadeNaoLancada = vendaGeral.NumeroDeVendasNaoLancadas

            item1.ValorTotal = vendaGeral.TotalFacturacao
            item1.ValorCaixa = vendaGeral.TotalPagoNaCaixa
            item1.ValorBanco = vendaGeral.TotalPagoNoBanco
            item1.ValorPrazo = vendaGeral.TotalPagoAPrazo

            lista.Add(item1)

        End If
        totalFacturado = totalFacturado + vendaGeral.TotalFacturacao
        totalDaCaixa = totalDaCaixa + vendaGeral.TotalPagoNaCaixa
        totalDoBanco = totalDoBanco + vendaGeral.TotalPagoNoBanco
        totalAPrazo = totalAPrazo + vendaGeral.TotalPagoAPrazo
        '------------------------------------------------------------------------------------------------------------------------------
        encomendasGeral = New VendaAgrupadaESTATISTICA(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, codigoDeCaixaIndividual, Moduloteste.Id_Actividade_Encomenda)
        resposta2 = "Todas encomendas foram lançadas"


        If encomendasGeral.NumeroDeVendasNaoLancadas > 0 Then


            item2 = New ItensNaoLancados
            item2.NumeroOrdem = 1
            item2.Actividade = "Enco"
            item2.Descricao = "ENCOMENDAS EMITIDAS"
            item2.QuantidadeTotal = encomendasGeral.NumeroDeVendas
            item2.QuantidadeLancada = encomendasGeral.NumeroDeVendasLancadas
            item2.QuantidadeNaoLancada = encomendasGeral.NumeroDeVendasNaoLancadas

            item2.ValorTotal = encomendasGeral.TotalFacturacao
            item2.ValorCaixa = encomendasGeral.TotalPagoNaCaixa
            item2.ValorBanco = encomendasGeral.TotalPagoNoBanco
            item2.ValorPrazo = encomendasGeral.TotalPagoAPrazo

            lista.Add(item2)


        End If
        totalFacturado = totalFacturado + encomendasGeral.TotalFacturacao
        totalDaCaixa = totalDaCaixa + encomendasGeral.TotalPagoNaCaixa
        totalDoBanco = totalDoBanco + encomendasGeral.TotalPagoNoBanco
        totalAPrazo = totalAPrazo + encomendasGeral.TotalPagoAPrazo

        '-----------------------------------------------------------------------------------------------
        psGeral = New VendaAgrupadaESTATISTICA(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, codigoDeCaixaIndividual, "PS")
        resposta3 = "Todas vendas foram lançadas"


        If psGeral.NumeroDeVendasNaoLancadas > 0 Then

            item3 = New ItensNaoLancados
            item3.NumeroOrdem = 1
            item3.Actividade = "PS"
            item3.Descricao = "VENDA DE SERVIÇOS"
            item3.QuantidadeTotal = psGeral.NumeroDeVendas
            item3.QuantidadeLancada = psGeral.NumeroDeVendasLancadas
            item3.QuantidadeNaoLancada = psGeral.NumeroDeVendasNaoLancadas

            item3.ValorTotal = psGeral.TotalFacturacao
            item3.ValorCaixa = psGeral.TotalPagoNaCaixa
            item3.ValorBanco = psGeral.TotalPagoNoBanco
            item3.ValorPrazo = psGeral.TotalPagoAPrazo

            lista.Add(item3)
        End If
        totalFacturado = totalFacturado + psGeral.TotalFacturacao
        totalDaCaixa = totalDaCaixa + psGeral.TotalPagoNaCaixa
        totalDoBanco = totalDoBanco + psGeral.TotalPagoNoBanco
        totalAPrazo = totalAPrazo + psGeral.TotalPagoAPrazo

        '--------------------------------------------------------------------------------------------------
        pagamentosGeral = New VendaAgrupadaESTATISTICA(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, codigoDeCaixaIndividual, "Pgmto")
        resposta4 = "Todos pagamentos foram lançados"

        If pagamentosGeral.NumeroDeVendasNaoLancadas > 0 Then

            item4 = New ItensNaoLancados
            item4.NumeroOrdem = 1
            item4.Actividade = "Pgmto"
            item4.Descricao = "PAGAMENTOS RECEBIDOS"
            item4.QuantidadeTotal = pagamentosGeral.NumeroDeVendas
            item4.QuantidadeLancada = pagamentosGeral.NumeroDeVendasLancadas
            item4.QuantidadeNaoLancada = pagamentosGeral.NumeroDeVendasNaoLancadas

            item4.ValorTotal = pagamentosGeral.TotalFacturacao
            item4.ValorCaixa = pagamentosGeral.TotalPagoNaCaixa
            item4.ValorBanco = pagamentosGeral.TotalPagoNoBanco
            item4.ValorPrazo = pagamentosGeral.TotalPagoAPrazo

            lista.Add(item4)

        End If

        totalFacturado = totalFacturado + pagamentosGeral.TotalFacturacao
        totalDaCaixa = totalDaCaixa + pagamentosGeral.TotalPagoNaCaixa
        totalDoBanco = totalDoBanco + pagamentosGeral.TotalPagoNoBanco
        totalAPrazo = totalAPrazo + pagamentosGeral.TotalPagoAPrazo
        '---------------------------------------------------------------------------------------------

        Me.legendaTotal.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(totalFacturado, True)
        Me.legendaCaixa.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(totalDaCaixa, True)
        Me.legendaBanco.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(totalDoBanco, True)
        Me.legendaCliente.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(totalAPrazo, True)

        ' The legenda labels above hold formatted text. These rodape controls keep the plain
        ' numbers that CALCULAR_DADOS_INFORMADOS checks with IsNumeric and parses.
        Me.rodapeTotal.Text = totalFacturado
        Me.rodapeCaixa.Text = totalDaCaixa
        Me.rodapeBanco.Text = totalDoBanco
        Me.rodapeCliente.Text = totalAPrazo



        Dim ValorInicialDaCaixa, saldoFinal As Double
        ' CDbl throws if this text is not numeric. BUSCAR_E_ESCREVER writes it from
        ' C1.ValorInicial first.
        ValorInicialDaCaixa = CDbl(Me.rodapeValorInicial.Text)

        ' saldoFinal, shown to the cashier and closing the register, includes only cash.
        saldoFinal = ValorInicialDaCaixa + totalDaCaixa

        ' Replaces the ValorFinal that BUSCAR_E_ESCREVER read from the stored register, and the
        ' label below is replaced the same way. Example: an initial 1000, cash 4000 and bank 8000
        ' give 5000, because the bank amount does not enter.
        Me.rodapeValorFinal.Text = saldoFinal


        Me.legendaValorInicialCaixa.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(ValorInicialDaCaixa, True)
        Me.legendaValorFacturadoCaixa2.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(totalDaCaixa, True)
        Me.legendaValorFinalCaixa.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(saldoFinal, True)

        '****************************************************************************************************************************

        Return lista
    End Function
    ''' <summary>
    ''' Loads the register record and writes its codes, opening and final values and open state into
    ''' the footer. It also sets the visibility of botaoLancarPS.
    ''' </summary>
    Private Sub BUSCAR_E_ESCREVER()

        Dim caixa697 As New CaixaIndividual(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        Dim emAtrazo As Boolean = Me.rodapeEmAtrazo.Text
        Dim codCaixaIndividual1, codCaixaGeral As String
        Dim dataEscolhida As Date
        '----------------------------------------------------


        Dim C1 As New CaixaIndividual(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        codCaixaIndividual1 = ""
        codCaixaGeral = ""
        ' A current register comes from the session register in NAVEGANDO.NÓS_A_MINHA_CAIXA. A
        ' late one is looked up by the code the caller placed in rodapeCodigoCaixaIndividual, and
        ' its general register code is taken from the record found.
        If emAtrazo = False Then
            C1 = caixa697.BUSCAR_CAIXA_POR_CODIGO_CAIXA_INDIVIDUAL(NAVEGANDO.NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual)
            codCaixaIndividual1 = NAVEGANDO.NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual
            codCaixaGeral = NAVEGANDO.NÓS_A_MINHA_CAIXA.Codigo_Caixa


        Else

            dataEscolhida = Me.rodapeDataCaixa.Text
            '------------------------------------

            C1 = caixa697.BUSCAR_CAIXA_POR_CODIGO_CAIXA_INDIVIDUAL(Me.rodapeCodigoCaixaIndividual.Text)
            codCaixaIndividual1 = Me.rodapeCodigoCaixaIndividual.Text
            codCaixaGeral = C1.Codigo_Caixa
        End If
        ' Both code footers are written on either path, so later steps read the code that was
        ' actually used for the lookup.
        Me.rodapeCodigoCaixaIndividual.Text = codCaixaIndividual1
        Me.rodapeCodigoCaixaGeral.Text = codCaixaGeral


        Me.rodapeValorInicial.Text = C1.ValorInicial
        Me.rodapeValorFinal.Text = C1.ValorFinal

        Me.legendaValorInicialCaixa.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(C1.ValorInicial, True)
        Me.legendaValorFinalCaixa.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(C1.ValorFinal, True)

        ' The open state is stored as text, and the If below uses it for the status line.
        Me.rodapeCaixaAberta.Text = C1.EstaAberto

        If C1.EstaAberto = True Then
            Me.rodapeLegendaEstado.Text = "A caixa se encontra Aberta"
            Me.rodapeLegendaEstado.ForeColor = Color.Green
            Me.botaoLancarPS.Visible = True
        Else
            Me.rodapeLegendaEstado.Text = "A caixa se encontra Fechada"
            Me.rodapeLegendaEstado.ForeColor = Color.Red
            Me.botaoLancarPS.Visible = False

        End If

        ' rodapeSoLancar is converted to Boolean, and this block sets the button on both paths.
        ' The button's final visibility therefore follows rodapeSoLancar, while the open or closed
        ' check above decides the status text and colour.
        If Me.rodapeSoLancar.Text = True Then
            Me.botaoLancarPS.Visible = False
        Else
            Me.botaoLancarPS.Visible = True
        End If


    End Sub

    ''' <summary>
    ''' Opens a posting dialog for each eligible grid row, then closes the register with the footer
    ''' final value. After that it optionally shows the day's report, and it either ends the
    ''' application or closes the form and refreshes the session register.
    ''' </summary>
    Private Sub LANÇAR_TUDO()


        '------------------------------------------------------------------------------
        Dim contadorDeLancamentos As Integer = 0
        Dim mensagem As String

        For Each row As DataGridViewRow In Me.tabela2.Rows

            Dim colunaActividade As Integer = 1

            Dim id_Actividade As String

            id_Actividade = row.Cells(1).Value.ToString
            Dim NumeroDeRegistosLancados As Integer
            Dim ValorRestante As Double
            ' Column 11 holds the not-posted count, whatever the variable name says, and column 12
            ' holds the raw total. Both cells are read through ToString and converted back by
            ' implicit conversion.
            NumeroDeRegistosLancados = row.Cells(11).Value.ToString
            ValorRestante = row.Cells(12).Value.ToString
            Dim podeLancar As Boolean
            ' A row is posted only when it has unposted records and a positive total. Example: PS
            ' with 2 unposted records and a total of 0 is skipped, while Venda with 3 unposted
            ' records and 15000 opens the dialog.
            podeLancar = (NumeroDeRegistosLancados > 0 And ValorRestante > 0)

            If podeLancar = True Then
                Dim menu As New frmMenuVendaAgrupada
                menu.rodapeData.Text = Me.rodapeDataCaixa.Text
                menu.rodapeCodigoCaixaIndividual.Text = Me.rodapeCodigoCaixaIndividual.Text
                menu.rodapeCodigoCaixaGeral.Text = Me.rodapeCodigoCaixaGeral.Text
                menu.rodapeAccao.Text = "Lançar"
                menu.rodapeIdActividade.Text = id_Actividade
                ' Each dialog is modal, so rows are handled one after another. The counter counts
                ' dialogs opened, not what the user actually posted inside them.
                menu.ShowDialog()
                contadorDeLancamentos = contadorDeLancamentos + 1
            Else

            End If


        Next


        ' With one row posted the message starts with "(1)". With no eligible rows it reports
        ' zero, and the register is still closed below.
        mensagem = "(" & contadorDeLancamentos & ") Lançamentos foram efectuados na tesouraria!"


        ' The message is shown only when the treasury notification setting is on.
        If NAVEGANDO.NÓS_GOSTAMOS.DE_TESOURARIA.B1_Notificar_apos_lancamento_na_tesouraria = True Then
            MessageBox.Show(mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If


        ' By this point rodapeValorFinal holds the initial value plus cash, written by
        ' LISTAR_NA_TABELA. That sum is what closes the register. For example, 5000 + 20000
        ' gives 25000, the same as legendaValorFinalCaixa showed.
        Dim ValorFinalCaixa As Double = Me.rodapeValorFinal.Text

        ' Closes the register for the current user on the footer date, saving ValorFinalCaixa. A
        ' False result only shows a message, and the flow still continues to the report and exit
        ' steps.
        Dim caixa As New CaixaIndividual(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim UserName As String
        UserName = EU2.USER_NAME
        Dim dataDeHoje As Date = Me.rodapeDataCaixa.Text

        Dim texto As Boolean = caixa.ENCERRAR_CAIXA_E_ACTUALIZAR_SALDO(UserName, dataDeHoje, Me.rodapeCodigoCaixaIndividual.Text, ValorFinalCaixa)

        If texto = False Then
            MessageBox.Show("O Saldo final nao foi actualizado!")
        End If

        ' The report covers all activities for the single footer date, as both start and end.
        If Me.selectorMostrarRelatorio.Checked = True Then

            Dim RelatorioFalta As New FrtVendaDoCaixaHorizontal
            RelatorioFalta.rodapeActividade.Text = "Todas"
            RelatorioFalta.rodapeInicio.Text = Me.rodapeDataCaixa.Text
            RelatorioFalta.rodapeFim.Text = Me.rodapeDataCaixa.Text

            RelatorioFalta.ShowDialog()
        Else

        End If
        ' With selectorFecharApp checked, the application ends. Otherwise the form closes and
        ' NAVEGANDO.NÓS_A_MINHA_CAIXA is replaced by the user's latest register for today, so
        ' later screens work on that record.
        If Me.selectorFecharApp.Checked = True Then
            ' Under Mono, Application.Exit ends only the innermost ShowDialog loop: End ends the process.
            Application.Exit()
            End
        Else
            Me.Close()
            Dim cx1 As New CaixaIndividual(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim cx2 As New CaixaIndividual(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            cx2 = cx1.BUSCAR_ULTIMA_DE_HOJE_CAIXA_POR_USERNAME_E_DATA1(EU2.USER_NAME, Now.Date)
            NAVEGANDO.NÓS_A_MINHA_CAIXA = cx2

        End If


    End Sub
#Region "Datagrid internal Actions"
    ''' <summary>
    ''' Opens frmMenuVendaAgrupada in "Ver" mode for the activity of the clicked row, with the same
    ''' date and register codes used for posting.
    ''' </summary>
    Private Sub VER_DETALHES_DO_ITEM()
        ' Leaves at once when nothing is selected, which is the state right after LISTAR clears
        ' the selection.
        If Me.tabela2.SelectedCells.Count = 0 Then
            Exit Sub
        End If
        Dim linha As Integer = Me.tabela2.SelectedCells.Item(0).RowIndex
        Dim colunaLancar As Integer = 7
        Dim colunaActividade As Integer = 1

        ' Only the first selected cell counts, and only when it sits in column 7, the "Ver
        ' detalhes" link written by LISTAR.
        If Me.tabela2.SelectedCells.Item(0).ColumnIndex = colunaLancar Then


            Dim id_Actividade As String
            id_Actividade = Me.tabela2.Rows(linha).Cells(1).Value.ToString

            Dim menu As New frmMenuVendaAgrupada
            menu.rodapeAccao.Text = "Ver"
            menu.rodapeData.Text = Me.rodapeDataCaixa.Text
            menu.rodapeCodigoCaixaIndividual.Text = Me.rodapeCodigoCaixaIndividual.Text
            menu.rodapeCodigoCaixaGeral.Text = Me.rodapeCodigoCaixaGeral.Text
            menu.rodapeIdActividade.Text = id_Actividade


            menu.ShowDialog()



        End If
    End Sub

#End Region

    ''' <summary>
    ''' Every cell click goes through VER_DETALHES_DO_ITEM, which ignores columns other than 7.
    ''' </summary>
    Private Sub tabela2_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabela2.CellClick

        VER_DETALHES_DO_ITEM()

    End Sub

    ''' <summary>
    ''' The menu option, botaoLancarPS and the Enter key in textoValorInformado all reach the same
    ''' posting and closing routine.
    ''' </summary>
    Private Sub opcaoLancarTudo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opcaoLancarTudo.Click

        LANÇAR_TUDO()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds the rows and totals from the database. legendaValidaValores is not recomputed here,
    ''' only on the next change to textoValorInformado.
    ''' </summary>
    Private Sub RECARREGARToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RECARREGARToolStripMenuItem.Click
        LISTAR(Me.LISTAR_NA_TABELA)
    End Sub

    Private Sub botaoLancarPS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoLancarPS.Click
        LANÇAR_TUDO()
    End Sub
#Region "CALCULAR DADOS INFORMADOS"
    ''' <summary>
    ''' Compares the amount the user typed with the expected cash and writes the result and colours
    ''' to legendaValidaValores.
    ''' </summary>
    Private Sub CALCULAR_DADOS_INFORMADOS()


        Dim informado As Double = 0
        ' Non-numeric or empty input counts as 0 here, but the last If then shows a prompt instead
        ' of the comparison.
        If IsNumeric(Me.textoValorInformado.Text) = True Then
            informado = CDbl(Me.textoValorInformado.Text)
        End If

        Dim textoCorrecto As String

        Dim corTextoD, corTextoL As Color

        Dim TotalNaCaixa As Double


        Dim valorDaCaixa, inicial2, TotalEsperado As Double

        inicial2 = 0
        If IsNumeric(Me.rodapeValorInicial.Text) = True Then
            inicial2 = CDbl(Me.rodapeValorInicial.Text)
        End If

        valorDaCaixa = 0
        If IsNumeric(Me.rodapeCaixa.Text) = True Then
            valorDaCaixa = CDbl(Me.rodapeCaixa.Text)
        End If


        Dim valorDoBanco As Double = 0
        If IsNumeric(Me.rodapeBanco.Text) = True Then
            valorDoBanco = CDbl(Me.rodapeBanco.Text)
        End If


        TotalNaCaixa = valorDaCaixa + valorDoBanco

        ' Expected cash is the opening value plus cash takings, and bank amounts are not included.
        ' Example: an initial 5000 and cash of 20000 give 25000. A typed 24000 shows FALTANDO with
        ' 1000, and a typed 26000 shows SOBRANDO with 1000.
        TotalEsperado = valorDaCaixa + inicial2

        textoCorrecto = "Os dados estão correctos!"
        corTextoD = Color.Green
        corTextoL = Color.Red

        Dim diferencaTotalN As String
        ' This is exact Double equality, so any fractional difference falls into one of the
        ' mismatch branches.
        If informado = TotalEsperado Then
            textoCorrecto = "Os dados estão correctos!"
            corTextoD = Color.White
            corTextoL = Color.Green
        ElseIf informado > TotalEsperado Then
            Dim dif As Double = informado - TotalEsperado
            diferencaTotalN = Converter.COLOCAR_NO_FORMATO_CLIENTE(dif, False)

            textoCorrecto = "EXISTE DINHEIRO SOBRANDO [ " & diferencaTotalN & " AOA]"
            corTextoD = Color.White
            corTextoL = Color.Red

        Else
            Dim dif As Double = TotalEsperado - informado
            diferencaTotalN = Converter.COLOCAR_NO_FORMATO_CLIENTE(dif, False)

            textoCorrecto = "EXISTE DINHEIRO FALTANDO [" & diferencaTotalN & " AOA]"
            corTextoD = Color.White
            corTextoL = Color.Red
        End If

        If IsNumeric(Me.textoValorInformado.Text) = True Then
            Me.legendaValidaValores.Text = textoCorrecto
            Me.legendaValidaValores.ForeColor = corTextoD
            Me.legendaValidaValores.BackColor = corTextoL
        Else

            Me.legendaValidaValores.Text = "Por favor, informe o valor física que se encontra na caixa neste momento!"
            Me.legendaValidaValores.ForeColor = Color.White
            Me.legendaValidaValores.BackColor = Color.DarkSalmon

        End If
    End Sub
#End Region
    ''' <summary>
    ''' Recomputes on every keystroke, so the label follows the text as it is typed.
    ''' </summary>
    Private Sub textoValorInformado_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles textoValorInformado.TextChanged
        CALCULAR_DADOS_INFORMADOS()
    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub

    ''' <summary>
    ''' Focus entering GroupBox1 hides botaoLancarPS, overriding what BUSCAR_E_ESCREVER set.
    ''' </summary>
    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter
        Me.botaoLancarPS.Visible = False
    End Sub

    Private Sub textoValorInformado_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles textoValorInformado.KeyPress

        ' Enter runs LANÇAR_TUDO directly, whatever legendaValidaValores shows. The typed amount
        ' is not passed on, because the closing uses rodapeValorFinal.
        If e.KeyChar = ChrW(Keys.Enter) Then
            LANÇAR_TUDO()
        End If
    End Sub
End Class
