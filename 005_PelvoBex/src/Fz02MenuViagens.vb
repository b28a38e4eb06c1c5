''' <summary>
''' Lists bus trips for a chosen day in a grid, filtered by departure base, arrival base and the
''' full-trips checkbox, and opens the ticket-sale, seat, stops and cash-report windows from it. The
''' date, both base combos, the ordering combo, the checkbox and the reload option all call
''' CARREGAR_TABELA_GERAL, and so does the closing of the new-trip, sale and seat dialogs. That
''' method rebuilds the grid from ss, recolours it and clears the selection. The other methods read
''' the grid back by column index in the order it adds values: 1 trip code, 4 total seats, 5
''' vacancies, 10 service code.
''' </summary>
Public Class Fz02MenuViagens

    ''' <summary>
    ''' The four data objects share one connection string: cc serves base names and name-to-code
    ''' lookups, ss lists trips or fetches one, and ssdd returns a service's comment text.
    ''' </summary>
    Dim cc As New Lanrobex.Agencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim ss As New Lanrobex.Viagem(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim ssdd As New Lanrobex.Servico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim CABINE As New Lanrobex.AssentoDaViagem(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private Sub LISTAR_BASES()
        ' Both combos are cleared first so a second call does not duplicate bases, and "Todas"
        ' goes in at index 0 as the no-filter choice that CARREGAR_TABELA_GERAL recognises.
        Me.comboBasepartida.Items.Clear()
        Me.comboBaseChegada.Items.Clear()
        Me.comboBasepartida.Items.Add("Todas")
        Me.comboBaseChegada.Items.Add("Todas")

        For Each i As String In cc.LISTAR_NOMES_DE_BASES()
            Me.comboBasepartida.Items.Add(i)
            Me.comboBaseChegada.Items.Add(i)

        Next

    End Sub
    ''' <summary>
    ''' Colours all nine leading cells of each row from the value in column 4, which holds the
    ''' trip's total seats. For example, 60 is not above 80 but is above 50, so the row turns green.
    ''' A value of 20 or less gives blue.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()

        Dim estilo1 As New DataGridViewCellStyle

        For i = 0 To Me.tabelaProdutos.Rows.Count - 1
            ' Both totals below are read from this same column, so percentagem is always computed
            ' from two equal values and plays no part in picking the colour.
            Dim coluna As Integer = 4
            Dim cor As Color = Color.Black
            Dim percentagem As Integer
            Dim numeroTotal As Integer
            Dim numeroVendido As Integer
            numeroTotal = Me.tabelaProdutos.Rows(i).Cells(coluna).Value
            numeroVendido = Me.tabelaProdutos.Rows(i).Cells(coluna).Value
            percentagem = (numeroVendido / numeroTotal) * 100

            If (numeroVendido > 80) Then
                cor = Color.Red
            ElseIf (numeroVendido > 50) Then
                cor = Color.Green
            ElseIf (numeroVendido > 20) Then
                cor = Color.Black
            Else
                cor = Color.Blue
            End If

            Me.tabelaProdutos.Rows(i).Cells(0).Style.ForeColor = cor
            Me.tabelaProdutos.Rows(i).Cells(1).Style.ForeColor = cor
            Me.tabelaProdutos.Rows(i).Cells(2).Style.ForeColor = cor
            Me.tabelaProdutos.Rows(i).Cells(3).Style.ForeColor = cor
            Me.tabelaProdutos.Rows(i).Cells(4).Style.ForeColor = cor
            Me.tabelaProdutos.Rows(i).Cells(5).Style.ForeColor = cor
            Me.tabelaProdutos.Rows(i).Cells(6).Style.ForeColor = cor
            Me.tabelaProdutos.Rows(i).Cells(7).Style.ForeColor = cor
            Me.tabelaProdutos.Rows(i).Cells(8).Style.ForeColor = cor


        Next

    End Sub
    ''' <summary>
    ''' Rebuilds the whole grid. It turns the filters into arguments for ss.LISTAR_TODAS_VIAGENS,
    ''' adds one row per trip in a fixed column order, then recolours the rows, drops the selection
    ''' and refreshes Button2.
    ''' </summary>
    Private Sub CARREGAR_TABELA_GERAL()
        '1) Buscando-se todos os servicos 
        Dim DATAL As Date = Me.textoData.Value
        ' The Date is turned into text in the current culture and cut to its first ten characters.
        ' With a day/month/four-digit-year format, that leaves just the date part, which is passed
        ' as the filter.
        Dim DATAFILTRO As String = Microsoft.VisualBasic.Left(DATAL, 10)
        Dim partida As String = "Todas"
        Dim chegada As String = "Todas"

        If (UCase(Me.comboBasepartida.Text) <> "TODAS" And UCase(Me.comboBasepartida.Text) <> "TODOS") Then
            partida = cc.BUSCAR_CODIGO_DE_UMA_AGENCIA_POR_NOME1(Me.comboBasepartida.Text)
        End If
        If (UCase(Me.comboBaseChegada.Text) <> "TODAS" And UCase(Me.comboBaseChegada.Text) <> "TODOS") Then
            chegada = cc.BUSCAR_CODIGO_DE_UMA_AGENCIA_POR_NOME1(Me.comboBaseChegada.Text)
        End If

        Dim esadd As Boolean = Me.selectorViagensLotadas.Checked
        ' Builds the ORDER BY text from comboOrdenacao. The listing call below takes only the
        ' bases, the date and the checkbox.
        Dim operador As String = DEFINIR_FILTRO()
        Dim listagem As New List(Of Lanrobex.Viagem)
        listagem = ss.LISTAR_TODAS_VIAGENS(partida, chegada, DATAFILTRO, esadd)
        '2) Limpando a tabela para inserir a nova
        Me.tabelaProdutos.Rows.Clear()
        '3) inserir ou preencher os elementos na tabela 
        Dim contadorGeral As Integer = 0
        Dim VALORGERALQUENTRA As Double = 0
        For Each i As Lanrobex.Viagem In listagem
            ' The running counter gives each row a display number that starts at 1 in list order.
            contadorGeral = contadorGeral + 1
            Dim contadorStr As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contadorGeral, 2)
            Dim codigoViagem As String = i.CodigoViagem
            Dim codigoServico As String = i.CodigoServico
            Dim codigoAutocarro As String = i.CodigoAutocarro
            Dim NomeDaViagem As String = i.NomeAgenciaPartida & " - " & i.NomeAgenciaChegada
            Dim municipiopartida As String = i.NomeAgenciaPartida
            Dim municipiochegada As String = i.NomeAgenciaChegada
            Dim nomeCompletoRota As String = i.NomeAgenciaPartida & " - " & i.NomeAgenciaChegada
            Dim nomeAutocarro As String = i.NomeAutocarro
            Dim nomeFuncionario As String = i.NomeFuncionario

            ' Column 8 gets the Boolean finished flag, while column 7 always gets the fixed text
            ' "Normal".
            Dim statustext As Boolean = i.JaFoiFinalizada
            Dim statustext_en As String = "Normal"
            Dim assentosTotais As Integer = i.AssentosTotais
            Dim vagas As Integer = i.NumeroDeVagas
            Dim dataPartida As String = i.DataHoraPartida
            ' The argument order fixes the column indices that PINTAR_TABELA_INSERCAO,
            ' ADICIONAR_NOVA_FACTURA, VER_DETALHES_DA_VIAGEM and IR_PARA_VER_PARAGENS read back,
            ' so changing it breaks those methods.
            Me.tabelaProdutos.Rows.Add(contadorStr, codigoViagem, dataPartida, NomeDaViagem, assentosTotais,
                                       vagas, nomeCompletoRota,
                                       statustext_en, statustext, nomeFuncionario, codigoServico)
        Next
        '4) Pintar a tabela a vermelho os que estao com ao de competencia ao fim'
        PINTAR_TABELA_INSERCAO()
        '5) retirar a multi-selecao'
        Me.tabelaProdutos.ClearSelection()
        '6) Aactivar ou desactivar os botoes caso seja selecionado apenas um'
        PREPARAR_VISIBILIDADE_DOS_BOTOES2()
    End Sub

    Private Sub Fz02MenuViagens_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ' The bases are listed before the first load so the departure and arrival combos already
        ' hold their choices when the filters are read.
        LISTAR_BASES()
        CARREGAR_TABELA_GERAL()
    End Sub

    ''' <summary>
    ''' Button2 sells a ticket for one trip, so it is enabled only when exactly one row is selected;
    ''' zero or several rows disable it.
    ''' </summary>
    Private Sub PREPARAR_VISIBILIDADE_DOS_BOTOES2()
        Dim quantidadeSelecionada As Integer = Me.tabelaProdutos.SelectedRows.Count
        If (quantidadeSelecionada = 1) Then

            Me.Button2.Enabled = True

        Else
            Me.Button2.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Handling both click and selection change keeps the button in step whether the selection
    ''' changes by mouse, keyboard or code.
    ''' </summary>
    Private Sub tabelaProdutos_CellClick(sender As Object, e As System.EventArgs) Handles tabelaProdutos.CellClick, tabelaProdutos.SelectionChanged
        PREPARAR_VISIBILIDADE_DOS_BOTOES2()
    End Sub

    Private Sub opcaoRecarregar_Click(sender As System.Object, e As System.EventArgs) Handles opcaoRecarregar.Click
        CARREGAR_TABELA_GERAL()
    End Sub

    ''' <summary>"Add novo" makes a new trip (FrmViagemDetalhes); the list then shows it.</summary>
    Private Sub botaoAddNovo_Click(sender As System.Object, e As System.EventArgs) Handles botaoAddNovo.Click
        Dim NovaViagem As New FrmViagemDetalhes
        NovaViagem.ShowDialog()
        CARREGAR_TABELA_GERAL()
    End Sub

    Private Sub tabelaProdutos_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabelaProdutos.CellDoubleClick
        ' A double-click takes the same path as Button2, so the full-trip and no-selection checks
        ' apply here too.
        ADICIONAR_NOVA_FACTURA()
    End Sub

    Private Sub botaoInventarioServicos_Click(sender As System.Object, e As System.EventArgs) Handles botaoInventarioServicos.Click
        ' The footer labels are set before ShowDialog so the report opens already set to ticket
        ' activity and non-proforma documents.
        Dim janela As New frm013RelatorioDoCaixa
        janela.rodapeActividade.Text = "Bilhetes"
        janela.rodapeEhProforma.Text = "False"
        janela.ShowDialog()
    End Sub

    ''' <summary>
    ''' Maps the ordering combo's text to an ORDER BY clause on the S alias. Only these exact
    ''' captions match, and any other text, including an empty one, falls back to name ascending.
    ''' </summary>
    Private Function DEFINIR_FILTRO() As String
        Dim primeiro As String = ""

        If (Me.comboOrdenacao.Text = "Nome - Crescente") Then
            primeiro = " ORDER BY S.Designacao Asc"

        ElseIf (Me.comboOrdenacao.Text = "Nome - Decrescente") Then
            primeiro = " ORDER BY S.Designacao Desc"

        ElseIf (Me.comboOrdenacao.Text = "Preço - Crescente") Then
            primeiro = " ORDER BY S.PrecoDeVenda Asc"

        ElseIf (Me.comboOrdenacao.Text = "Preço - Decrescente") Then
            primeiro = " ORDER BY S.PrecoDeVenda Desc"

        ElseIf (Me.comboOrdenacao.Text = "Data - Crescente") Then
            primeiro = " ORDER BY S.DataRegisto Asc"

        ElseIf (Me.comboOrdenacao.Text = "Data - Decrescente") Then
            primeiro = " ORDER BY S.DataRegisto Desc"

        Else
            primeiro = " ORDER BY S.Designacao Asc"
        End If


        Return primeiro
    End Function

    Private Sub comboOrdenacao_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboOrdenacao.SelectedIndexChanged
        CARREGAR_TABELA_GERAL()
    End Sub

    ''' <summary>
    ''' Opens the sale window for the single selected trip, but only while column 5 shows vacancies
    ''' above zero. Otherwise it tells the user the trip is full or that no single trip is selected.
    ''' </summary>
    Private Sub ADICIONAR_NOVA_FACTURA()

        If (Me.tabelaProdutos.SelectedRows.Count = 1) Then

            Dim numeroVagas As Integer = Me.tabelaProdutos.SelectedRows(0).Cells(5).Value

            If (numeroVagas > 0) Then

                Dim codigoViagem As String = Me.tabelaProdutos.SelectedRows(0).Cells(1).Value
                Dim janela As New FrmTelaDeVendaBilhetes

                ' The footer labels pass the sale context: a new invoice, client code 0,
                ' non-proforma, and document type FR set in both the footer and the type combo.
                janela.rodapeCodigoViagem.Text = codigoViagem
                janela.rodapeCodigoFactura.Text = "Novo"
                janela.rodapeEhProforma.Text = "False"
                janela.rodapeCodigoCliente.Text = "0"
                janela.rodapeCodigoTipoDocumento.Text = "FR"
                janela.comboTipoDocumento.Text = "FR"
                janela.ShowDialog()
                ' The reload after the dialog closes refreshes the vacancy column, so a trip sold
                ' out in the sale window is blocked on the next attempt.
                CARREGAR_TABELA_GERAL()
            Else
                Dim mensagem As String
                Dim mensagem1 As String
                Dim mensagem2 As String

                mensagem1 = String.Concat("A VIAGEM SELECCIONA JÁ SE ENCONTRA LOTADA!")

                mensagem2 = String.Concat("Por favor, seleccione outra viagem!")

                mensagem = mensagem1 & mensagem2
                MessageBox.Show(mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim mensagem3 As String
            mensagem3 = String.Concat("Por favor, seleccione uma viagem!")

            MessageBox.Show(mensagem3, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub comboBasepartida_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboBasepartida.SelectedIndexChanged
        CARREGAR_TABELA_GERAL()
    End Sub

    Private Sub comboBaseChegada_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboBaseChegada.SelectedIndexChanged
        CARREGAR_TABELA_GERAL()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ADICIONAR_NOVA_FACTURA()
    End Sub

    Private Sub selectorViagensLotadas_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles selectorViagensLotadas.CheckedChanged
        CARREGAR_TABELA_GERAL()
    End Sub

    Private Sub textoData_ValueChanged(sender As System.Object, e As System.EventArgs) Handles textoData.ValueChanged
        CARREGAR_TABELA_GERAL()
    End Sub

    ''' <summary>
    ''' Opens the seat window for the selected trip. The trip code comes from column 1, and the bus
    ''' code is fetched again through ss instead of being read from the grid.
    ''' </summary>
    Private Sub VER_DETALHES_DA_VIAGEM()
        If (Me.tabelaProdutos.SelectedRows.Count = 1) Then

            ' Column 4 is the total-seats column, and the value read here is not used later in
            ' this method.
            Dim NumeroVagas As Integer = Me.tabelaProdutos.SelectedRows(0).Cells(4).Value
            Dim codigoViagem As String = Me.tabelaProdutos.SelectedRows(0).Cells(1).Value

            Dim janela As New F09AssentosDaViagem

            janela.rodapeCodigoViagem.Text = codigoViagem
            ' The seats shown are those of the trip's bus.
            janela.rodapeCodigoAutocarro.Text = ss.BUSCAR_UMA_VIAGEM(codigoViagem).CodigoAutocarro

            janela.ShowDialog()
            ' Reloading after the seat window closes brings back the vacancies as they are after
            ' any changes made there.
            CARREGAR_TABELA_GERAL()
        Else
            Dim mensagem3 As String
            mensagem3 = String.Concat("Por favor, seleccione uma viagem!")

            MessageBox.Show(mensagem3, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Shows the stops of the selected trip's service in a message box. The service code is read
    ''' from column 10, and the text shown is the service comment that ssdd returns.
    ''' </summary>
    Private Sub IR_PARA_VER_PARAGENS()
        If (Me.tabelaProdutos.SelectedRows.Count = 1) Then
            Dim acodigoServico As String = Me.tabelaProdutos.SelectedRows(0).Cells(10).Value
            Dim paragens As String = ssdd.BUSCAR_COMENTARIO_DE_UM_SERVICO(acodigoServico)
            Dim titulo As String = "== PARAGENS ==" & vbCrLf & paragens
            MessageBox.Show(titulo, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim mensagem3 As String
            mensagem3 = String.Concat("Por favor, seleccione uma viagem!")
            MessageBox.Show(mensagem3, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' The button and the context-menu item below both call the same method, so they share its
        ' single-selection check.
        VER_DETALHES_DA_VIAGEM()
    End Sub

    Private Sub VerDetalhesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles VerDetalhesToolStripMenuItem.Click
        VER_DETALHES_DA_VIAGEM()
    End Sub

    Private Sub VerParagensToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles VerParagensToolStripMenuItem.Click
        IR_PARA_VER_PARAGENS()
    End Sub
End Class
