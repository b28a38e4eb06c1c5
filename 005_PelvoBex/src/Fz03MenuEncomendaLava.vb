' Lists order notes (encomendas) for a date range in the Tabela grid, colours each row, and runs
' actions on the selected row: reprint, annul, convert to an FT or FR invoice, or start a new
' note. LISTAR_TODAS_ENCOMENDAS is the single refresh point. Every filter control and every
' dialog-based action ends by calling it, and it always finishes with PINTAR_TABELA_INSERCAO. The
' column order fixed by its Rows.Add call is a shared contract: the painting, conversion,
' annulment and reprint code all read cells by index. Actions that create or change documents
' first validate the cash box and the clock against the last issued document. They also check that
' no unfinished sale exists, and if one does they offer to reopen it through
' CONCLUIR_UMA_VENDA_ABERTA.
Imports Lanrobex
Public Class Fz03MenuEncomendaLava
    Dim rr As New Caixa(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Used only to reopen a closed cash box in INICIAR_NOVA_FACTURA_ENCOMENDA.
    ''' </summary>
    Dim rrSo As New CaixaIndividual(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Shared source for "is there an unfinished sale?" and for fetching that sale, used by
    ''' INICIAR_NOVA_FACTURA_ENCOMENDA, ENTRAR_NA_TELA_DE_VENDA1 and CONCLUIR_UMA_VENDA_ABERTA.
    ''' </summary>
    Dim vd As New Lanrobex.Encomenda444(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim ff1 As New Lanrobex.EncomendaDetalhes444(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Sets column visibility and sizing, sets both date pickers to today and fills the grid.
    ''' </summary>
    Private Sub Fz03MenuEncomendaLava_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Columns 1 and 7 to 12 (Id_Venda, Valor_em_Kilapi, sale date, Estado_de_pagamento,
        ' Id_TipoDoc, Id_do_Cliente, Estado_do_Documento) are shown only when the test flag is on.
        ' Hidden columns still hold their values, and other methods keep reading them by index.
        Me.Tabela.Columns.Item(1).Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.Tabela.Columns.Item(7).Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.Tabela.Columns.Item(8).Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.Tabela.Columns.Item(9).Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.Tabela.Columns.Item(10).Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.Tabela.Columns.Item(11).Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.Tabela.Columns.Item(12).Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        ' The screen preference can switch on auto-sizing at start. selectorAjustarTela can toggle
        ' it later.
        If NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda Then
            tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        End If

        ' Both pickers start at today, so the first list covers a single day. If this changes a
        ' picker's value, its ValueChanged handler reloads the list, and the explicit call below
        ' guarantees a load either way.
        textoDataInicio.Value = Now.Date.Date
        textoDataFim.Value = Now.Date.Date

        LISTAR_TODAS_ENCOMENDAS("")


    End Sub
    ''' <summary>
    ''' Walks every grid row and picks a text and background colour from the amounts, the annulled
    ''' state and the efectivada flag, then adds a due-date warning on column 18. It relies on the
    ''' column layout written by LISTAR_TODAS_ENCOMENDAS.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()
        Dim a6 As New DataGridViewCellStyle()
        Dim c1, i As Integer
        Dim b As Boolean
        Dim ForeC, BackC As System.Drawing.Color
        Dim ValorAPrazo As String
        Dim Aprazo As Boolean
        Dim DiasRestantes, CodigoMoeda3, ValorAAdicionarEmString As String


        c1 = Tabela.RowCount
        'verificar se o tipo de documento ja foi anulado
        For i = 0 To c1 - 1
            ' Text colour is reset for each row. The background starts from cell 0's current
            ' colour, so rows that are not annulled keep whatever background they already have.
            ForeC = System.Drawing.Color.Black
            BackC = Tabela.Rows(i).Cells(0).Style.BackColor
            ' Column 12 holds Estado_do_Documento; "A" in either case marks the row as annulled.
            b = (UCase(Tabela.Rows(i).Cells(12).Value) = "A")

            ' Columns 5, 6 and 7 hold the formatted total, paid and kwanza amounts. Dots are
            ' stripped before CDbl, so a displayed "1.500" is read as 1500. The results are kept
            ' as text, so the test below compares them as strings.
            ValorAAdicionarEmString = CDbl(Tabela.Rows(i).Cells(5).Value.ToString.Replace(".", ""))
            CodigoMoeda3 = CDbl(Tabela.Rows(i).Cells(6).Value.ToString.Replace(".", ""))
            ValorAPrazo = CDbl(Tabela.Rows(i).Cells(7).Value.ToString.Replace(".", ""))
            ' Column 19 is the day count to the due date and column 13 is the efectivada flag.
            DiasRestantes = CInt(Tabela.Rows(i).Cells(19).Value)
            Aprazo = (Tabela.Rows(i).Cells(13).Value)

            ' Blue when the column 7 amount is zero or less, or the note is efectivada. Otherwise
            ' green when column 7 differs from the total in column 5, and red when they are equal.
            ' Example: total 1500 with column 7 at 500 gives green; both at 1500 give red; column
            ' 7 at 0 gives blue.
            If (CDbl(ValorAPrazo) <= 0) Or Aprazo = True Then
                ForeC = System.Drawing.Color.Blue
            Else
                If ValorAPrazo <> ValorAAdicionarEmString Then
                    ForeC = System.Drawing.Color.Green
                Else
                    ForeC = System.Drawing.Color.Red
                End If
            End If
            'anular:amarelo
            If b = True Then
                ' Annulled rows override the choice above with yellow text on a black background.
                ForeC = System.Drawing.Color.Yellow
                BackC = System.Drawing.Color.Black
            End If
            ' Only cells 0 to 19 are painted; columns 20 and 21 keep their default style.
            Tabela.Rows(i).Cells(0).Style.ForeColor = ForeC
            Tabela.Rows(i).Cells(1).Style.ForeColor = ForeC
            Tabela.Rows(i).Cells(2).Style.ForeColor = ForeC
            Tabela.Rows(i).Cells(3).Style.ForeColor = ForeC
            Tabela.Rows(i).Cells(4).Style.ForeColor = ForeC
            Tabela.Rows(i).Cells(5).Style.ForeColor = ForeC
            Tabela.Rows(i).Cells(6).Style.ForeColor = ForeC
            Tabela.Rows(i).Cells(7).Style.ForeColor = ForeC
            Tabela.Rows(i).Cells(8).Style.ForeColor = ForeC
            Tabela.Rows(i).Cells(9).Style.ForeColor = ForeC
            Tabela.Rows(i).Cells(10).Style.ForeColor = ForeC
            Tabela.Rows(i).Cells(11).Style.ForeColor = ForeC
            Tabela.Rows(i).Cells(12).Style.ForeColor = ForeC
            Tabela.Rows(i).Cells(13).Style.ForeColor = ForeC
            Tabela.Rows(i).Cells(14).Style.ForeColor = ForeC
            Tabela.Rows(i).Cells(15).Style.ForeColor = ForeC
            Tabela.Rows(i).Cells(16).Style.ForeColor = ForeC
            Tabela.Rows(i).Cells(17).Style.ForeColor = ForeC
            Tabela.Rows(i).Cells(18).Style.ForeColor = ForeC
            Tabela.Rows(i).Cells(19).Style.ForeColor = ForeC


            Tabela.Rows(i).Cells(0).Style.BackColor = BackC
            Tabela.Rows(i).Cells(1).Style.BackColor = BackC
            Tabela.Rows(i).Cells(2).Style.BackColor = BackC
            Tabela.Rows(i).Cells(3).Style.BackColor = BackC
            Tabela.Rows(i).Cells(4).Style.BackColor = BackC
            Tabela.Rows(i).Cells(5).Style.BackColor = BackC
            Tabela.Rows(i).Cells(6).Style.BackColor = BackC
            Tabela.Rows(i).Cells(7).Style.BackColor = BackC
            Tabela.Rows(i).Cells(8).Style.BackColor = BackC
            Tabela.Rows(i).Cells(9).Style.BackColor = BackC
            Tabela.Rows(i).Cells(10).Style.BackColor = BackC
            Tabela.Rows(i).Cells(11).Style.BackColor = BackC
            Tabela.Rows(i).Cells(12).Style.BackColor = BackC
            Tabela.Rows(i).Cells(13).Style.BackColor = BackC
            Tabela.Rows(i).Cells(14).Style.BackColor = BackC
            Tabela.Rows(i).Cells(15).Style.BackColor = BackC
            Tabela.Rows(i).Cells(16).Style.BackColor = BackC
            Tabela.Rows(i).Cells(17).Style.BackColor = BackC
            Tabela.Rows(i).Cells(18).Style.BackColor = BackC
            Tabela.Rows(i).Cells(19).Style.BackColor = BackC

            ' Runs after the row colours, so it overwrites only the due-date cell. It applies to
            ' rows that are neither efectivada nor annulled and have 2 days or fewer left. With 2,
            ' 1 or 0 days the cell is black on orange; with -1 or less (overdue) it is white on
            ' red.
            If CDbl(DiasRestantes) <= 2 And Aprazo = False And b = False Then

                If (CDbl(DiasRestantes) >= 0) Then
                    ForeC = System.Drawing.Color.Black
                    BackC = System.Drawing.Color.Orange
                Else
                    ForeC = System.Drawing.Color.White
                    BackC = System.Drawing.Color.Red
                End If
                Tabela.Rows(i).Cells(18).Style.ForeColor = ForeC
                Tabela.Rows(i).Cells(18).Style.BackColor = BackC
            End If

        Next
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from LISTAR_VENDAS using the picked dates, the product count preference,
    ''' the current user and the efectivado checkbox. Filtro50 is passed through unchanged: the
    ''' search box sends a NomeCliente clause and every other caller sends an empty string.
    ''' </summary>
    Private Sub LISTAR_TODAS_ENCOMENDAS(ByVal Filtro50 As String)
        Dim D_inicial, D_Final As Date
        Dim Quant_Produto_Na_Factura As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_NumeroProdutos_no_menu
        Dim Requerente As String = EU2.USER_NAME
        Dim EfectivadaOuNao As Boolean = True
        ' The Checked Boolean is stored in its text form ("True" or "False"), and that text is
        ' what LISTAR_VENDAS receives.
        Dim EfectivadaOuNaoEmString As String = selectorEfectivado.Checked
        D_inicial = textoDataInicio.Value.Date
        D_Final = textoDataFim.Value.Date

        Dim g0 As New Lanrobex.VerEncomendaGerenteRESUMO444(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim VENDAS As New List(Of Lanrobex.VerEncomendaGerenteRESUMO444)
        Dim ITEM As Lanrobex.VerEncomendaGerenteRESUMO444
        VENDAS = g0.LISTAR_VENDAS(Filtro50, D_inicial, D_Final, Quant_Produto_Na_Factura, Requerente, EfectivadaOuNaoEmString)
        Dim Id_Numerico1, IdVendaReal, DocAGT, Nome_De_TipoDoc, NomeCliente, TotalAPagar, TDOC1, DATA1, HORA, CODIGOCLINTE, VALORPAGO1, VALOREMKWANZAS, HORAEMAntes2, MINUTO2, DOC1 As String
        Dim EfectivaStr, LancEmContabilidade As String
        Dim CodigoDaTesouraria1 As String
        Dim Estado_do_Documento1 As String
        Dim Efectivo As String
        Dim Efectivada1 As Boolean

        Dim Numero1 As Integer = 1
        ' Clearing first means each call replaces the whole grid, so earlier selection and row
        ' styles are lost.
        Tabela.Rows.Clear()
        For Each ITEM In VENDAS
            ' The running number is built from Numero1 before the visibility test, but Numero1
            ' only advances when a row is added. This keeps the numbering gap-free when annulled
            ' rows are hidden.
            Id_Numerico1 = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Numero1, 3)
            IdVendaReal = ITEM.Id_Venda
            NomeCliente = ITEM.None_do_Cliente
            CODIGOCLINTE = ITEM.Id_do_Cliente
            DATA1 = ITEM.Data_da_Venda
            HORAEMAntes2 = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(ITEM.Hora, 2)
            MINUTO2 = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(ITEM.Minuto, 2)
            HORA = HORAEMAntes2 & "H" & MINUTO2
            ' Amounts are formatted here for display. PINTAR_TABELA_INSERCAO parses these same
            ' strings back into numbers, so changing this format changes the colouring.
            TotalAPagar = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(ITEM.Valor_Liquido, False, "AOA", 4)
            TDOC1 = ITEM.Id_TipoDoc
            Efectivo = ITEM.OrigemDoDocumento
            Nome_De_TipoDoc = ITEM.Nome_TipoDoc
            CodigoDaTesouraria1 = ITEM.LancTesouraria
            LancEmContabilidade = ITEM.LancContabilidade
            VALORPAGO1 = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(ITEM.Valor_PagoJa, False, "AOA", 4)
            VALOREMKWANZAS = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(ITEM.Valor_em_Kilapi, False, "AOA", 4)
            Estado_do_Documento1 = ITEM.Estado_do_Documento
            DOC1 = ITEM.Estado_de_pagamento
            DocAGT = ITEM.Cod_Doc_Saft
            Efectivada1 = ITEM.FoiEfectivada
            EfectivaStr = "---"
            ' Column 16 label: "N" or "NORMAL" in any case gives Concluído or Em curso depending
            ' on FoiEfectivada. "A" gives Anulado, and any other state keeps "---".
            If UCase(Estado_do_Documento1) = "N" Or UCase(Estado_do_Documento1) = "NORMAL" Then
                If Efectivada1 Then
                    EfectivaStr = "Concluído"
                Else
                    EfectivaStr = "Em curso"
                End If
            ElseIf UCase(Estado_do_Documento1) = "A" Then
                EfectivaStr = "Anulado"
            End If

            Dim AgtCodeDaVendaEfectivada As String = ""
            Dim EfectivadaEmString As String = "Em curso"
            Dim SigeCodeDaVendaEfectivada As String = ""
            Dim OK As Boolean
            Dim DataVencimentoSemHora As String
            Dim DiasRestantes As Integer

            ' Column 18 gets the due date without time. Column 19 gets the days from today to that
            ' date, and the painting step uses it.
            DataVencimentoSemHora = Torvalor.Tempo.Extrair_data_do_tempo(ITEM.DataVencimento)
            DiasRestantes = Torvalor.Tempo.Dias_Restantes_desta_data_para_aquela_data(Now.Date, ITEM.DataVencimento)

            ' The SIGE and AGT codes of the resulting sale are filled only for efectivada notes;
            ' other rows get empty strings in columns 14 and 15.
            If ITEM.FoiEfectivada Then
                EfectivadaEmString = "Efectivada"
                AgtCodeDaVendaEfectivada = ITEM.CodigoVendaRealAGT
                SigeCodeDaVendaEfectivada = ITEM.CodigoVendaRealSIGE
            End If

            ' Annulled rows appear only when selectorMostrarAnulados is ticked. This test compares
            ' with "A" exactly, while the label above uses UCase.
            OK = (Estado_do_Documento1 <> "A") Or selectorMostrarAnulados.Checked
            If OK = True Then
                Numero1 += 1
                ' The order of these 22 values fixes the column indices read elsewhere: 1
                ' Id_Venda, 2 Cod_Doc_Saft, 5 total, 6 paid, 7 kwanza value, 8 date, 10 type code,
                ' 12 state, 13 efectivada, 18 due date, 19 days left, 20 treasury posting, 21
                ' accounting posting. Reordering them means updating every index read in this
                ' class.
                Tabela.Rows.Add(Id_Numerico1, IdVendaReal, DocAGT, Nome_De_TipoDoc, NomeCliente, TotalAPagar, VALORPAGO1, VALOREMKWANZAS, DATA1, DOC1, TDOC1, CODIGOCLINTE, Estado_do_Documento1, Efectivada1, SigeCodeDaVendaEfectivada, AgtCodeDaVendaEfectivada, EfectivaStr, Efectivo, DataVencimentoSemHora, DiasRestantes, CodigoDaTesouraria1, LancEmContabilidade)

            End If
        Next

        ' No row is selected after a reload, so the actions that need exactly one selected row ask
        ' the user to pick one first.
        Tabela.ClearSelection()

        ' Must run after the rows are added, because it reads their cells.
        PINTAR_TABELA_INSERCAO()
    End Sub
    ''' <summary>
    ''' Starts a new order note only when no unfinished sale exists. Which screen opens, if any,
    ''' depends on the state of the user's cash box.
    ''' </summary>
    Private Sub INICIAR_NOVA_FACTURA_ENCOMENDA(ByVal Data50 As Date)
        Dim Existe As Boolean
        Dim Codigo_Da_Minha_Caixa, AGORA_HORAS, AGORA_MINUTOS, AGORA, AGORASegs As String
        Dim Pergunta60 As Boolean
        If vd.EXISTE_UMA_VENDA_NAO_CONCLUIDA() = False Then
            Existe = False
            Dim caixaaqui As New Lanrobex.Caixa(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim MINHACAIXA As New Lanrobex.Caixa(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            'se o caixa existe estar aberto
            If UCase(NAVEGANDO.NÓS_A_MINHA_CAIXA.EstaAberto) Then
                Dim tela As New FrmPreFactura
                tela.rodapeCodigoTipoDocumento.Text = "NE"
                tela.rodapeReurente.Text = "PS1"
                tela.ShowDialog()
                LISTAR_TODAS_ENCOMENDAS("")
            Else
                ' A cash box that exists but is closed is reopened only if the user answers Yes.
                ' REABRIR gets both the user's and the shared cash box codes, then the same screen
                ' opens with module code "PS" as well. Answering No does nothing.
                If NAVEGANDO.NÓS_A_MINHA_CAIXA.Existe Then
                    Pergunta60 = MessageBox.Show("O caixa já foi fechado. Deseja reabrir?", "Controlo do caixa!", MessageBoxButtons.YesNo) = DialogResult.Yes
                    '...vou perguntar se o segmento quere reabrir
                    If Pergunta60 Then
                        AGORA_HORAS = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Hour, 2)
                        AGORA_MINUTOS = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Minute, 2)
                        AGORASegs = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Second, 2)
                        AGORA = AGORA_HORAS & ": " & AGORA_MINUTOS & ": " & AGORASegs
                        'Se aceitar
                        Codigo_Da_Minha_Caixa = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa
                        rrSo.REABRIR(NAVEGANDO.NÓS_A_MINHA_CAIXA.Codigo_Caixa, NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa)
                        'e emticção da factura vai prosseguir'
                        Dim tela2 As New FrmPreFactura
                        tela2.rodapeCodigoTipoDocumento.Text = "NE"
                        tela2.rodapeReurente.Text = "PS1"
                        tela2.rodapeCodigoModulo.Text = "PS"
                        tela2.ShowDialog()
                        LISTAR_TODAS_ENCOMENDAS("")
                    End If
                Else
                    Pergunta60 = MessageBox.Show("O caixa ainda não foi aberto. Deseja abrir agora?", "Controlo do caixa!", MessageBoxButtons.YesNo) = DialogResult.Yes
                    '...vou perguntar se o segmento quere abrir caixa
                    If Pergunta60 Then

                    ElseIf UCase(NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoEmPortugues) = "ABERTO" Then
                        Dim tela3 As New FrmPreFactura
                        tela3.rodapeCodigoTipoDocumento.Text = "NE"
                        tela3.rodapeReurente.Text = "PS1"
                        tela3.ShowDialog()
                        LISTAR_TODAS_ENCOMENDAS("")
                    End If
                End If
            End If
        Else
            ' An unfinished sale blocks a new note; answering Yes hands over to
            ' CONCLUIR_UMA_VENDA_ABERTA.
            Dim T1 As String = "NOTAMOS QUE EXISTE UM DOCUMENTO ABERTO!"
            Dim T2 As String = "Por favor, cancelar ou concluí-la primeiro."
            Dim T3 As String = vbNewLine & vbNewLine & "Deseja abrir e concluí-la?"
            Dim TF As String = T1 & vbNewLine & T2 & T3

            Dim Pergunta As Boolean = MessageBox.Show(TF, "JALNEVAN/Notificação", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes

            If Pergunta = True Then
                CONCLUIR_UMA_VENDA_ABERTA()
            End If

        End If
    End Sub
    ''' <summary>
    ''' Fetches the open sale through vd and acts on its OrigemDoDocumento. Only origin "P" reopens
    ''' a sale screen; "I" and unknown origins just show a message.
    ''' </summary>
    Private Sub CONCLUIR_UMA_VENDA_ABERTA()
        Dim g As New Lanrobex.Encomenda444(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim Tela As FrmTelaDeVenda2021_SelriZo
        g = vd.BUSCAR_VENDA_QUE_ESTA_ABERTA()
        If g.OrigemDoDocumento = "P" Then
            ' The open sale's code fills both the open-sale and invoice fields of the sale screen,
            ' along with its document type and client. The list is reloaded after the screen
            ' closes.
            Tela = New FrmTelaDeVenda2021_SelriZo
            Tela.ShowInTaskbar = False
            Tela.rodapeCodigoTipoDocumento.Text = g.Tipo_de_documento
            Tela.rodapeCodigoDaVendaAberta.Text = g.Codigo_Venda
            Tela.rodapeCodigoFactura.Text = g.Codigo_Venda
            Tela.rodapeCodigoCliente.Text = g.Codigo_Cliente
            Tela.ShowDialog()
            LISTAR_TODAS_ENCOMENDAS("")
        ElseIf g.OrigemDoDocumento = "M" Then
        ElseIf g.OrigemDoDocumento = "I" Then
            MessageBox.Show("Esta versão não integra documentos ainda!")
        Else
            MessageBox.Show("Não foi definida a origem do documento!")
        End If
    End Sub
    ''' <summary>
    ''' Converts the selected note into the document type given by the caller ("FT" or "FR" from the
    ''' buttons and menu items). Checks run in this order: cash box validation, clock against last
    ''' document, exactly one selected row, not annulled, not yet efectivada, no unfinished sale.
    ''' </summary>
    Private Sub CONVERTER_PARA_FACTURA(ByVal CodigoTipoDocumento50 As String)
        If ModuloExposicao.VERIFICAR_E_VALIDAR_CAIXA() Then

            ' Blocks issuing when the last document's timestamp is later than the current clock,
            ' which keeps document dates non-decreasing. The comparison includes the time of day,
            ' so a document stamped later today also blocks.
            If MODULOSAFT.Data_do_Ultimo_documento <= Now Then
                If Tabela.SelectedRows.Count = 1 Then
                    Dim IdVendaAqui As String = Tabela.SelectedRows(0).Cells(1).Value
                    Dim CodigoDaVendaAGTAqui As String = Tabela.SelectedRows(0).Cells(2).Value

                    Dim TIPODEDOCUMENTO As String = Tabela.SelectedRows(0).Cells(9).Value

                    ' Only the first character of the state is checked, case-insensitively, so any
                    ' state starting with "A" counts as annulled.
                    Dim Anulado As Boolean = Strings.Left(UCase(Tabela.SelectedRows(0).Cells(12).Value), 1) = "A"
                    ' Column 13 is the efectivada flag; a note already converted cannot be
                    ' converted again.
                    Dim efectivada As Boolean = Tabela.SelectedRows(0).Cells(13).Value
                    If Anulado = False Then

                        If efectivada = False Then

                            ' This unfinished-sale check goes through ContraVenda rather than vd.
                            If Not ContraVenda.EXISTE_UMA_VENDA_NAO_CONCLUIDA Then

                                ' The conversion screen receives the note's Id_Venda as both
                                ' entity and pre-invoice code, the AGT code from column 2, the
                                ' entity name "Encomenda" and the service flag "True".
                                Dim NovaTelaDeVenda As New FrmConverterParaVENDA
                                NovaTelaDeVenda.ShowInTaskbar = False
                                NovaTelaDeVenda.rodapeCodigoTipoDocumento.Text = CodigoTipoDocumento50
                                NovaTelaDeVenda.rodapeCodigoEntidade.Text = IdVendaAqui
                                NovaTelaDeVenda.rodapeCodigoPreFactura.Text = IdVendaAqui
                                NovaTelaDeVenda.rodapeCodigoPreFacturaAGT.Text = CodigoDaVendaAGTAqui
                                NovaTelaDeVenda.rodapeNomeEntidade.Text = "Encomenda"
                                NovaTelaDeVenda.rodapeEhParaServico.Text = "True"
                                NovaTelaDeVenda.ShowDialog()
                                LISTAR_TODAS_ENCOMENDAS("")
                            Else

                                Dim T1 As String = "NOTAMOS QUE EXISTE UMA FACTURA ABERTA!"
                                Dim T2 As String = "Por favor, cancelar ou concluí-la primeiro."
                                Dim T3 As String = vbNewLine & vbNewLine & "Deseja abrir e concluí-la?"
                                Dim TF As String = T1 & vbNewLine & T2 & T3

                                If MessageBox.Show(TF, "JALNEVAN/Notificação", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                                    CONCLUIR_UMA_VENDA_ABERTA()
                                End If

                            End If
                            ' The list is rebuilt after either branch, so changes made in the
                            ' dialogs are shown.
                            LISTAR_TODAS_ENCOMENDAS("")
                        Else
                            Dim T1 As String = "Esta factura já foi efectivada!"
                            Dim T2 As String = ""
                            Dim TF As String = T1 & vbNewLine & T2
                            MessageBox.Show(TF, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)


                        End If
                    Else
                        Dim T1 As String = "Este documento não pode gerar nota de crédito!"
                        Dim T2 As String = "Motivo: Já se encontra anulado"
                        Dim TF As String = T1 & vbNewLine & T2
                        MessageBox.Show(TF, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    MessageBox.Show(EU2.Adjectivo & "Por favor seleccione um documento!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                Dim AGORA As Date = Now.Date
                Dim ULTIMADATA, AGORA1 As String
                ' Only the first ten characters of each date's text are kept, which drops the time
                ' part when the culture prints the date first.
                AGORA1 = Strings.Left(AGORA.Date, 10)
                ULTIMADATA = Strings.Left(MODULOSAFT.Data_do_Ultimo_documento, 10)
                Dim T1 As String = "A data do sistema está anterior à data da emissão do último documento."
                Dim T2 As String = vbNewLine
                Dim T3 As String = vbNewLine & "Data actual do sistema: " & AGORA1 & vbNewLine
                Dim T4 As String = "Data do Último documento: " & ULTIMADATA & vbNewLine & vbNewLine
                Dim T5 As String = "Portanto, só poderá continuar a registar documentos após [: " & ULTIMADATA & "]"
                Dim TF As String = T1 & T2 & T3 & T4 & T5
                MessageBox.Show(TF, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Shows the proforma preview once per configured copy, marked as the first via. It does this
    ''' only when the note size preference is "GRANDE"; for any other size nothing is shown.
    ''' </summary>
    Private Sub FACTURA_SEGUNDA_VIA_SEM_TEXTO()
        If Tabela.SelectedRows.Count = 1 Then
            Dim D As String = Tabela.SelectedRows(0).Cells(6).Value
            Dim S As String = Tabela.SelectedRows(0).Cells(1).Value
            Dim Tipo_De_documento As String = Tabela.SelectedRows(0).Cells(9).Value
            Dim Modelo As String = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_PP_MERCADORIA
            Dim Nº_de_copia As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.FACTURA_NumeroDeCopias

            If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_DE_NE_MERCADORIA) = "GRANDE" Then

                Dim tela As New FrmProformaView2023
                tela.rodapeCodigoFactura.Text = D
                tela.rodapeVia.Text = "1ª"
                tela.rodapeModelo.Text = Modelo
                tela.rodapeCodigoTipoDocumento.Text = Tipo_De_documento
                ' X counts from 1 to the configured number of copies: 3 copies show the dialog
                ' with numbers 1, 2 and 3, and 0 or fewer show nothing. A form closed after
                ' ShowDialog is hidden rather than disposed, so the same instance can be shown
                ' again.
                Dim X = 0
                Do While X < Nº_de_copia
                    X += 1
                    tela.RodapeNumeroDaDuplicidade.Text = X
                    tela.ShowDialog()
                Loop
            End If
        Else
            Dim T2 As String = "Por favor seleccione um documento!"
            MessageBox.Show(T2, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Reprints the selected note as the second via, using Id_Venda from column 1 and the document
    ''' type code from column 10.
    ''' </summary>
    Private Sub FACTURA_SEGUNDA_VIA()
        If Tabela.SelectedRows.Count = 1 Then
            Dim D As String = Tabela.SelectedRows(0).Cells(1).Value
            Dim Tipo_De_documento As String = Tabela.SelectedRows(0).Cells(10).Value
            Dim Modelo As String = "Nenhum"

            Modelo = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_NE_MERCADORIA
            Dim Nº_de_copia As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.FACTURA_NumeroDeCopias

            'Tamanho Grande
            If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_DE_NE_MERCADORIA) = "GRANDE" Or UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_DE_NE_MERCADORIA) = "A4" Then
                Dim tela As New FrmProformaView2023
                tela.rodapeCodigoFactura.Text = D
                tela.rodapeVia.Text = "2ª"
                tela.rodapeModelo.Text = Modelo
                tela.rodapeCodigoTipoDocumento.Text = Tipo_De_documento
                Dim X = 0
                Do While X < Nº_de_copia
                    X += 1
                    tela.RodapeNumeroDaDuplicidade.Text = X
                    tela.ShowDialog()
                Loop
            Else
                'Tamanho 2
                Dim Vireno, Tamanho, modeloFT, ModeloNE, Tipo As String
                ' Fixed arguments for the small-format print: 2, order 1, type "VD", model "NE",
                ' plus the configured size and NE model.
                Dim Quam As Integer = 2
                Dim Ordem As Integer = 1
                Tipo = "VD"
                Vireno = D
                Tamanho = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_DE_NE_MERCADORIA
                ModeloNE = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_NE_MERCADORIA
                modeloFT = "NE"

                ModuloENCOMENDINHA.CARREGAR_FACTURA(Tipo, modeloFT, Vireno, Quam, Tamanho, ModeloNE, Ordem)

            End If

        Else

            MessageBox.Show(EU2.Adjectivo & "Por favor seleccione um documento!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub opcaoFactura_Click(sender As Object, e As EventArgs) Handles opcaoFactura.Click
        FACTURA_SEGUNDA_VIA()
    End Sub
    Private Sub opcaoRecarregar_Click(sender As Object, e As EventArgs) Handles opcaoRecarregar.Click
        LISTAR_TODAS_ENCOMENDAS("")
    End Sub
    ''' <summary>
    ''' Each filter change (start date, end date, annulled, efectivado) rebuilds the whole grid with
    ''' no text filter.
    ''' </summary>
    Private Sub textoDataInicio_ValueChanged(sender As Object, e As EventArgs) Handles textoDataInicio.ValueChanged
        LISTAR_TODAS_ENCOMENDAS("")
    End Sub
    Private Sub textoDataFim_ValueChanged(sender As Object, e As EventArgs) Handles textoDataFim.ValueChanged
        LISTAR_TODAS_ENCOMENDAS("")
    End Sub
    Private Sub selectorMostrarAnulados_CheckedChanged(sender As Object, e As EventArgs) Handles selectorMostrarAnulados.CheckedChanged
        LISTAR_TODAS_ENCOMENDAS("")
    End Sub
    ''' <summary>
    ''' Annuls the selected note after checking, in order: cash box validation, one selected row, a
    ''' document date not after today, not already annulled, and not posted to the treasury. The
    ''' user must also confirm.
    ''' </summary>
    Private Sub ANULAR_VENDA()

        If ModuloExposicao.VERIFICAR_E_VALIDAR_CAIXA() Then
            If Tabela.SelectedRows.Count = 1 Then
                ' Column 8 holds the sale date. A note dated after today cannot be annulled until
                ' that date is reached.
                Dim DataAInserirEm25 As Date = Tabela.SelectedRows(0).Cells(8).Value
                Dim DataActual As Date = Now.Date

                If DataAInserirEm25 <= DataActual Then
                    Dim anulado As String = Tabela.SelectedRows(0).Cells(12).Value
                    ' Exact comparison with "A"; the state stored in column 12 comes straight from
                    ' Estado_do_Documento.
                    If Not anulado = "A" Then
                        Dim LancamentoNaTesouraria As Boolean = Tabela.SelectedRows(0).Cells(20).Value
                        Dim LancamentoNaCOntabilidade As Boolean = Tabela.SelectedRows(0).Cells(21).Value
                        ' Column 20 is the treasury posting flag; once it is True the note can no
                        ' longer be annulled from here.
                        If Not LancamentoNaTesouraria Then
                            Dim P1 As String = "Tem certeza de que deseja anular esta Nota de encomenda?"
                            'Abrindo a tela de pergunta
                            If MessageBox.Show(P1, "JALNEVAN/Notificação!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                                Dim IdVenda As String = Tabela.SelectedRows(0).Cells(1).Value
                                Dim IdVendaREAL As String = Tabela.SelectedRows(0).Cells(2).Value
                                ' The annulment screen receives Id_Venda, the AGT code, type "NE"
                                ' and activity "Enco". The list is reloaded afterwards to show the
                                ' new state.
                                Dim NovaTela As New FrmVendaAnulador
                                NovaTela.rodapeIdVenda.Text = IdVenda
                                NovaTela.rodaeIdDocAGT.Text = IdVendaREAL
                                NovaTela.rodapeCodigoTipoDocumento.Text = "NE"
                                NovaTela.rodapeActividade.Text = "Enco"

                                NovaTela.ShowDialog()
                                LISTAR_TODAS_ENCOMENDAS("")
                            End If
                        Else
                            Dim T1 As String = "Esta Nota de encomenda não pode ser anulada agora," & vbNewLine & "Porque já foi lançada na tesouraria!"
                            MessageBox.Show(T1, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If

                    Else
                        Dim T1 As String = "Esta Nota de encomenda já foi anulada!"
                        MessageBox.Show(T1, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else

                    Dim D, AGORA As String
                    AGORA = Strings.Left(DataActual, 10)
                    D = Strings.Left(DataAInserirEm25, 10)
                    Dim T1 As String = "Um documento não pode ser anulado numa" & vbNewLine & "data anterior à data da sua emissão" & vbNewLine
                    Dim T2 As String = vbNewLine & "Data actual do sistema: " & AGORA & vbNewLine
                    Dim T3 As String = "Data do documento: " & D & vbNewLine & vbNewLine
                    Dim TF As String = T1 & T2 & T3
                    MessageBox.Show(TF, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                MessageBox.Show(EU2.Adjectivo & "Por favor seleccione um documento!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens the report screen modally; ItemRelatorio does the same.
    ''' </summary>
    Private Sub botaoRelatorio_Click(sender As Object, e As EventArgs) Handles botaoRelatorio.Click
        Dim tela As New PelvoBex.F02RelatorioEncoCx44
        tela.ShowDialog()
    End Sub
    ''' <summary>
    ''' With no unfinished sale and the shared cash box open, it opens the sale screen for "VD" or
    ''' "FR" and refuses "FT". When the configured screen type is "SIMPLES", it only reloads the
    ''' list.
    ''' </summary>
    Private Sub ENTRAR_NA_TELA_DE_VENDA1(ByVal Tipo_de_documento80 As String)
        Dim TVENDA10 As String
        If vd.EXISTE_UMA_VENDA_NAO_CONCLUIDA() = False Then
            'se o caixa existe estar aberto
            If UCase(NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoEmPortugues) = "ABERTO" Then

                TVENDA10 = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TIPO_DE_TELA_DE_VENDA)
                If TVENDA10 = "SIMPLES" Then
                    LISTAR_TODAS_ENCOMENDAS("")
                Else
                    ' Only "VD" and "FR" open FrmTelaDeVenda2021_SelriZo, each with the current
                    ' user name; other codes get a message. The list is reloaded in every case.
                    If Tipo_de_documento80 = "FT" Then
                        MessageBox.Show("Esta opção é só para FR e VD")
                    ElseIf Tipo_de_documento80 = "VD" Then
                        Dim TelaDeVenda10 As New FrmTelaDeVenda2021_SelriZo
                        TelaDeVenda10.ShowInTaskbar = False
                        TelaDeVenda10.rodapeCodigoTipoDocumento.Text = "VD"
                        TelaDeVenda10.rodapeUsername2.Text = EU2.USER_NAME
                        TelaDeVenda10.ShowDialog()

                    ElseIf Tipo_de_documento80 = "FR" Then
                        Dim TelaDeVenda10 As New FrmTelaDeVenda2021_SelriZo
                        TelaDeVenda10.ShowInTaskbar = False
                        TelaDeVenda10.rodapeCodigoTipoDocumento.Text = "FR"
                        TelaDeVenda10.rodapeUsername2.Text = EU2.USER_NAME
                        TelaDeVenda10.ShowDialog()
                    Else
                        MessageBox.Show("Nenhma opção válida foi seleccionada")
                    End If
                    LISTAR_TODAS_ENCOMENDAS("")
                End If
            Else
                Dim T1 As String = "Não foi pssível iniciar a venda.Tente novamente"
                MessageBox.Show(T1, "Controlo do caixa!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim T1 As String = "NOTAMOS QUE EXISTE UMA FACTURA ABERTA!"
            Dim T2 As String = "Por favor, cancelar ou concluí-la primeiro."
            Dim T3 As String = vbNewLine & vbNewLine & "Deseja abrir e concluí-la?"
            Dim TF As String = T1 & vbNewLine & T2 & T3

            Dim Pergunta As Boolean = MessageBox.Show(TF, "JALNEVAN/Notificação", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes

            If Pergunta = True Then
                CONCLUIR_UMA_VENDA_ABERTA()
            End If

        End If
    End Sub
    Private Sub INICIAR_FACTURA(ByVal Data50 As Date, ByVal Tipo_de_Documento50 As String)

    End Sub
    ''' <summary>
    ''' Applies the same cash box and clock checks as CONVERTER_PARA_FACTURA, then starts a new note
    ''' dated today. The test "Not last &gt; Now" is the same as last &lt;= Now.
    ''' </summary>
    Private Sub EMITIR_NOVA_FACTURA()
        If ModuloExposicao.VERIFICAR_E_VALIDAR_CAIXA() Then
            If Not MODULOSAFT.Data_do_Ultimo_documento > Now Then
                Me.INICIAR_NOVA_FACTURA_ENCOMENDA(Now.Date)
            Else
                Dim AGORA As Date = Now.Date
                Dim ULTIMADATA, AGORA1 As String
                AGORA1 = Strings.Left(AGORA.Date, 10)
                ULTIMADATA = Strings.Left(MODULOSAFT.Data_do_Ultimo_documento, 10)
                Dim T1 As String = "A data do sistema está anterior à data da emissão do último documento."
                Dim T2 As String = vbNewLine
                Dim T3 As String = vbNewLine & "Data actual do sistema: " & AGORA1 & vbNewLine
                Dim T4 As String = "Data do Último documento: " & ULTIMADATA & vbNewLine & vbNewLine
                Dim T5 As String = "Portanto, só poderá continuar a registar documentos após [: " & ULTIMADATA & "]"
                Dim TF As String = T1 & T2 & T3 & T4 & T5
                MessageBox.Show(TF, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    Private Sub botaoAnular_Click(sender As Object, e As EventArgs) Handles botaoAnular.Click
        ANULAR_VENDA()
    End Sub
    Private Sub itemAnularVenda_Click(sender As Object, e As EventArgs) Handles itemAnularVenda.Click
        ANULAR_VENDA()
    End Sub
    Private Sub ItemRelatorio_Click(sender As Object, e As EventArgs) Handles ItemRelatorio.Click
        Dim tela As New PelvoBex.F02RelatorioEncoCx44
        tela.ShowDialog()
    End Sub
    Private Sub botaoFacturaRecibo_Click(sender As Object, e As EventArgs)
        ModuloVendas.EMITIR_NOVA_FACTURA_RECIBO()
    End Sub
    Private Sub botaoSegundaVia_Click(sender As Object, e As EventArgs) Handles botaoSegundaVia.Click
        FACTURA_SEGUNDA_VIA()
    End Sub
    ''' <summary>
    ''' Ticked means columns size to their displayed cells; unticked means fixed widths.
    ''' </summary>
    Private Sub selectorAjustarTela_CheckedChanged(sender As Object, e As EventArgs) Handles selectorAjustarTela.CheckedChanged
        If selectorAjustarTela.Checked = True Then
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        End If
    End Sub
    ''' <summary>
    ''' FT conversion is reachable from botaoFactura3, opcaoEmitirFactura and
    ''' GerarFacturaToolStripMenuItem. FR conversion is reachable from botaoFacturaRecibo3 and
    ''' opcaoEmitirFacturaRecibo.
    ''' </summary>
    Private Sub botaoFactura3_Click(sender As Object, e As EventArgs) Handles botaoFactura3.Click
        Me.CONVERTER_PARA_FACTURA("FT")
    End Sub
    Private Sub botaoProforma_Click(sender As Object, e As EventArgs) Handles botaoProforma.Click
        Me.EMITIR_NOVA_FACTURA()
    End Sub
    Private Sub opcaoEmitirFactura_Click(sender As Object, e As EventArgs) Handles opcaoEmitirFactura.Click
        Me.CONVERTER_PARA_FACTURA("FT")
    End Sub
    Private Sub botaoFacturaRecibo3_Click(sender As Object, e As EventArgs) Handles botaoFacturaRecibo3.Click
        Me.CONVERTER_PARA_FACTURA("FR")
    End Sub
    Private Sub opcaoEmitirFacturaRecibo_Click(sender As Object, e As EventArgs) Handles opcaoEmitirFacturaRecibo.Click
        Me.CONVERTER_PARA_FACTURA("FR")
    End Sub
    ''' <summary>
    ''' Builds a name filter on every keystroke, doubling single quotes first. For example, D'Ana
    ''' becomes " and NomeCliente Like '%D''Ana%'", and the grid is reloaded with that clause.
    ''' </summary>
    Private Sub textoPesquisaPorCliente_TextChanged(sender As Object, e As EventArgs) Handles textoPesquisaPorCliente.TextChanged
        Dim n1 As String = textoPesquisaPorCliente.Text.Replace("'", "''")
        Dim Comando1 As String = " and NomeCliente Like '%" & n1 & "%'"
        LISTAR_TODAS_ENCOMENDAS(Comando1)
    End Sub
    Private Sub selectorEfectivado_CheckedChanged(sender As Object, e As EventArgs) Handles selectorEfectivado.CheckedChanged
        LISTAR_TODAS_ENCOMENDAS("")
    End Sub
    Private Sub GerarFacturaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GerarFacturaToolStripMenuItem.Click
        Me.CONVERTER_PARA_FACTURA("FT")
    End Sub
End Class
