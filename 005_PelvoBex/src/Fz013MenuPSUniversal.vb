' Lists service sales for a chosen date range in the grid Tabela and opens the dialogs that issue,
' reprint, cancel or settle them. CARREGAR_TODAS_VENDAS, CARREGAR_VENDAS_POR_APELIDO_DO_CLIENTE
' and CARREGAR_VENDAS_POR_NUMERO_DA_FACTURA each clear the grid and add one row per record in the
' same 21-column order. Each then calls PREPARAR_VISIBILIDADE_DOS_BOTOES and
' PINTAR_TABELA_INSERCAO. The action methods read the selected row by column index, so that order
' is a contract shared by the loaders, the painter and the actions. Issuing paths such as
' EMITIR_RECIBO and EMITIR_NOTA_DE_CREDITO first pass VERIFICAR_E_VALIDAR_CAIXA, a single-row
' selection check and a comparison of Data_do_Ultimo_documento with Now, and Button3, Button4 and
' Button5 also check the stored "AderiuNaFE" preference. After a modal dialog closes, many actions
' call CARREGAR_TODAS_VENDAS, which reloads by date range and so replaces any name or number
' search result.
Imports Lanrobex
Imports PelvoBex.MODULOSAFT
Imports Torvalor.UniversalForms
Public Class Fz013MenuPSUniversal
    ''' <summary>
    ''' Built with the shared connection string when the form is constructed;
    ''' INICIAR_NOVA_FACTURA_FT uses it to call REABRIR when the user agrees to reopen a closed
    ''' till.
    ''' </summary>
    Dim rrSo As New CaixaIndividual(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Form-level Caixa instance; INICIAR_VENDA and VER_DETALHES declare their own local rr, which
    ''' hides this field inside those methods.
    ''' </summary>
    Dim rr As New Caixa(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Colours each grid row from its status columns after a loader has filled the grid, so it
    ''' depends on the column order set by the Rows.Add calls: 7 is the "Sim"/"Não" flag, 12 the
    ''' payment state, 15 the document state, 16 the due date and 18 the remaining days.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()

        Dim defaultStyle As New DataGridViewCellStyle

        ' Walks every row currently in the grid; with an empty grid the loop body never runs and
        ' nothing is painted.
        For i As Integer = 0 To Tabela.Rows.Count - 1 Step 1
            Dim cor As Color = Color.Black
            Dim CodigoDoDocumentoAgt As String = Tabela.Rows(i).Cells(1).Value

            ' UCase makes the comparisons below case-insensitive, so the loaders' "Sim" is matched
            ' as "SIM" and a payment state stored as "pp" is still treated as "PP".
            Dim EhFactura As String = UCase(Tabela.Rows(i).Cells(7).Value)
            Dim EhFacturaReal As String = UCase(Tabela.Rows(i).Cells(15).Value)

            Dim EstadoDePagamento As String = UCase(Tabela.Rows(i).Cells(12).Value)

            ' Text colour comes from the payment state only for rows flagged "SIM": "NP" gives
            ' red, "TP" blue, "PP" green, and any other state gives black. Rows not flagged "SIM"
            ' stay black.
            If EhFactura = "SIM" Then

                If EstadoDePagamento = "NP" Then
                    cor = Color.Red
                Else
                    If EstadoDePagamento = "TP" Then
                        cor = Color.Blue
                    Else
                        If EstadoDePagamento = "PP" Then
                            cor = Color.Green
                        Else
                            cor = Color.Black
                        End If
                    End If

                End If

            Else
                cor = Color.Black
            End If
            ' A document state of "A" in column 15 overrides the payment colour, so an annulled
            ' row flagged "SIM" with state "NP" is shown in purple, not red.
            If EhFacturaReal = "A" Then
                cor = Color.Purple
            End If


            ' Only columns 0 to 12 take the row colour; columns 13 to 20 keep the grid's default
            ' text colour, and column 16 is styled separately below.
            Tabela.Rows(i).Cells(0).Style.ForeColor = cor
            Tabela.Rows(i).Cells(1).Style.ForeColor = cor
            Tabela.Rows(i).Cells(2).Style.ForeColor = cor
            Tabela.Rows(i).Cells(3).Style.ForeColor = cor
            Tabela.Rows(i).Cells(4).Style.ForeColor = cor
            Tabela.Rows(i).Cells(5).Style.ForeColor = cor
            Tabela.Rows(i).Cells(6).Style.ForeColor = cor
            Tabela.Rows(i).Cells(7).Style.ForeColor = cor
            Tabela.Rows(i).Cells(8).Style.ForeColor = cor
            Tabela.Rows(i).Cells(9).Style.ForeColor = cor
            Tabela.Rows(i).Cells(10).Style.ForeColor = cor
            Tabela.Rows(i).Cells(11).Style.ForeColor = cor
            Tabela.Rows(i).Cells(12).Style.ForeColor = cor
            ' Column 18 holds the remaining days (DiasRestantes from the loader). It is read into
            ' a String and compared with 0 through Visual Basic's implicit numeric conversion.
            Dim estaVencido As String = Tabela.Rows(i).Cells(18).Value
            ' The due-date cell is reset to white before the check, so a row that no longer meets
            ' the condition does not keep the red background when this method runs again.
            Tabela.Rows(i).Cells(16).Style.BackColor = Color.White
            ' Example: payment state "PP" with remaining days -3 meets both conditions, so cell 16
            ' becomes white text on red. State "TP" never does, whatever the day count. Rows whose
            ' type is not "FT" have an empty due date but are still highlighted when their days
            ' are zero or below.
            If EstadoDePagamento <> "TP" And estaVencido <= 0 Then
                cor = Color.Orange
                Tabela.Rows(i).Cells(16).Style.ForeColor = Color.White
                Tabela.Rows(i).Cells(16).Style.BackColor = Color.Red
            End If

        Next

    End Sub
    ''' <summary>
    ''' Loads every sale in the date range from textoDataInicio to textoDataFim through
    ''' VerVendasServicoRESUMO013REAL.LISTAR_VENDAS and rebuilds the grid. Most actions call this
    ''' method again after their dialog closes, so a date-range reload is the usual way the grid is
    ''' refreshed.
    ''' </summary>
    Private Sub CARREGAR_TODAS_VENDAS()

        ' rodapeEhProForma.Text is converted implicitly to Boolean, so it must hold text such as
        ' "True" or "False"; any other text makes the conversion throw before the query runs.
        Dim Actividade As Boolean = rodapeEhProForma.Text
        Dim DataInicio As Date = textoDataInicio.Value.Date
        Dim DataFim As Date = textoDataFim.Value.Date
        Dim MostrarDeTodosUsuarios As Boolean = False
        Dim ListaTemp As New List(Of VerVendasServicoRESUMO013REAL)
        ' Both the show-all checkbox and the local MostrarDeTodosUsuarios (always False here) are
        ' passed. The due-term preference from NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO is passed as
        ' well, and the returned records supply the overdue and remaining-day values.
        ListaTemp = VerVendasServicoRESUMO013REAL.LISTAR_VENDAS(Actividade, DataInicio, DataFim, selectorMostraDeTodos.Checked, MostrarDeTodosUsuarios, NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.Tempo_de_Vencimendo_da_factura)
        Dim linhaActual As Integer = 0
        ' The grid is cleared before the new rows are added, so a reload replaces the previous
        ' result and never appends to it, and row numbers restart at 1.
        Tabela.Rows.Clear()
        For Each item In ListaTemp
            linhaActual += 1
            Dim CodigoDoDocumentoAgt As String = item.Id_Venda
            Dim CodigoAGT As String = item.FacturaAGT
            Dim NomeCliente As String = item.None_do_Cliente
            Dim NomeDoFuncionarioEmissor As String = item.NomeFuncionarioEmissor
            ' Hour and minute go through the same length-2 helper and are later joined into the
            ' "H" time text of column 5.
            Dim Hora As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(item.Hora, 2)
            Dim Minuto As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(item.Minuto, 2)
            Dim Descricao As String = item.Descricao_Atributo1
            Dim ModeloViatura As String = item.Modelo_da_Viatura
            Dim MatriculaViatura As String = item.Matricula_da_Viatura
            Dim idCliente As String = item.Id_do_Cliente
            Dim EhFactura As String = "Não"


            ' The "Sim"/"Não" text stored in column 7 is what PINTAR_TABELA_INSERCAO and
            ' PREPARAR_VISIBILIDADE_DOS_BOTOES compare, after UCase, against "SIM".
            If item.Confirmada1 = True Then EhFactura = "Sim"
            Dim EhAnulado As Boolean = False

            ' EhAnulado is stored as a Boolean in column 9. ANULAR_VENDA, EMITIR_RECIBO and
            ' EMITIR_NOTA_DE_CREDITO test the raw state in column 15 instead.
            If item.EstadoDoDocumento = "A" Then EhAnulado = True
            Dim dt As String = ConversaoPARAELIMINAR.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(item.Data_da_Venda)
            Dim Lacado_na_Tesouraria As Boolean = item.Lancada_na_Teso
            ' The shown date/time is the formatted date, a space, the hour, "H" and the minute.
            ' ANULAR_VENDA reads the first 10 characters of this column back as a Date, so the
            ' date formatter's output has to fill exactly those 10 characters.
            Dim HoraDaVenda As String = dt & " " & Hora & "H" & Minuto
            ' The net value is stored already formatted as text with "AOA" and 4 passed to the
            ' formatter, so column 4 is for display and is not read back as a number.
            Dim ValorLiquido As String = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(item.Valor_Liquido, False, "AOA", 4)


            Dim DataVencimento As String = item.DataVencimento
            Dim EstaVencido As Boolean = item.EstaVencida
            Dim DiasRestantes As Integer = item.DiasRestantes
            Dim divida As Double = item.Divida
            Dim CodigoTipoDoc As String = item.CodigoTipoDocumento

            Dim EstPagamento As String = item.EstadoDePagamento
            Dim EstadoRectificacaoPorNC As String = item.EstadoDeRectificacaoPorNC
            Dim EstadoDoDocumento As String = item.EstadoDoDocumento
            Dim UsernameEmissor As String = item.UsernameEmissor
            Dim DataHoraEmissaoDoDocumento As String = item.DataHoraVenda

            ' Only documents of type "FT" keep a due date in column 16; any other type shows an
            ' empty cell.
            If CodigoTipoDoc <> "FT" Then
                DataVencimento = ""
            End If


            ' A record whose FacturaAGT is "VAZIO" (in any case) is shown with placeholder text in
            ' the code, client and value columns, so those cells hold no real data for that row.
            If UCase(item.FacturaAGT) = "VAZIO" Then
                CodigoAGT = "Pendente"
                NomeCliente = "Venda Pendente"
                ValorLiquido = "Pendente"
            End If


            ' This argument order fixes the column indices used elsewhere: 0 row number, 1
            ' Id_Venda, 2 FacturaAGT, 3 description, 4 value, 5 date/time, 6 client name, 7
            ' "Sim"/"Não", 8 client id, 9 annulled flag, 10 treasury flag, 11 debt, 12 payment
            ' state, 13 type code, 14 credit-note rectification state, 15 document state, 16 due
            ' date, 17 overdue, 18 remaining days, 19 issuer username, 20 issue date/time.
            Tabela.Rows().Add(linhaActual, CodigoDoDocumentoAgt, CodigoAGT, Descricao, ValorLiquido _
           , HoraDaVenda, NomeCliente, EhFactura, idCliente, EhAnulado,
           Lacado_na_Tesouraria, divida, EstPagamento, CodigoTipoDoc, EstadoRectificacaoPorNC,
           EstadoDoDocumento, DataVencimento, EstaVencido, DiasRestantes, UsernameEmissor,
           DataHoraEmissaoDoDocumento)

        Next

        ' Clearing the selection leaves no row selected after a reload, so any action that needs
        ' exactly one selected row asks the user to pick one again.
        Tabela.ClearSelection()
        PREPARAR_VISIBILIDADE_DOS_BOTOES()
        ' Painting runs after all rows are added because it walks the grid rows, not the record
        ' list.
        PINTAR_TABELA_INSERCAO()

    End Sub
    ''' <summary>
    ''' Same rebuild as CARREGAR_TODAS_VENDAS but filtered by the text in textoPesquisaNome. It is
    ''' called on every text change, so each keystroke runs a new query over the same date range.
    ''' </summary>
    Private Sub CARREGAR_VENDAS_POR_APELIDO_DO_CLIENTE()

        Dim Actividade As Boolean = rodapeEhProForma.Text
        Dim DataInicio As Date = textoDataInicio.Value.Date
        Dim DataFim As Date = textoDataFim.Value.Date
        Dim MostrarDeTodosUsuarios As Boolean = False
        Dim ListaTemp As New List(Of VerVendasServicoRESUMO013REAL)
        ' The search text is passed as typed, and the date range and show-all checkbox still
        ' apply, so a match outside the chosen dates is not listed.
        ListaTemp = VerVendasServicoRESUMO013REAL.LISTAR_VENDAS_Por_Apelido_do_Cliente(Actividade, DataInicio, DataFim, textoPesquisaNome.Text, selectorMostraDeTodos.Checked, MostrarDeTodosUsuarios, NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.Tempo_de_Vencimendo_da_factura)

        Dim linhaActual As Integer = 0
        Tabela.Rows.Clear()

        For Each item In ListaTemp

            linhaActual += 1
            Dim CodigoDoDocumentoAgt As String = item.Id_Venda
            Dim CodigoAGT As String = item.FacturaAGT
            Dim NomeCliente As String = item.None_do_Cliente
            Dim NomeDoFuncionarioEmissor As String = item.NomeFuncionarioEmissor
            Dim Hora As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(item.Hora, 2)
            Dim Minuto As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(item.Minuto, 2)
            Dim Descricao As String = item.Descricao_Atributo1
            Dim ModeloViatura As String = item.Modelo_da_Viatura
            Dim MatriculaViatura As String = item.Matricula_da_Viatura
            Dim idCliente As String = item.Id_do_Cliente
            Dim ValorLiquido As String
            ' Here a "VAZIO" code only blanks column 2; unlike CARREGAR_TODAS_VENDAS, the client
            ' name and value keep their record values.
            If UCase(item.FacturaAGT) = "VAZIO" Then CodigoAGT = ""

            Dim EhFactura As String = "Não"


            If item.Confirmada1 = True Then EhFactura = "Sim"
            Dim EhAnulado As Boolean = False

            If item.EstadoDoDocumento = "A" Then EhAnulado = True


            Dim dt As String = ConversaoPARAELIMINAR.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(item.Data_da_Venda)
            Dim Lacado_na_Tesouraria As Boolean = item.Lancada_na_Teso
            Dim HoraDaVenda As String = dt & " " & Hora & "H" & Minuto
            ValorLiquido = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(item.Valor_Liquido, False, "AOA", 4)
            Dim DataVencimento As String = item.DataVencimento
            Dim EstaVencido As Boolean = item.EstaVencida
            Dim DiasRestantes As Integer = item.DiasRestantes
            Dim divida As Double = item.Divida
            Dim CodigoTipoDoc As String = item.CodigoTipoDocumento
            Dim EstPagamento As String = item.EstadoDePagamento
            Dim EstadoRectificacaoPorNC As String = item.EstadoDeRectificacaoPorNC
            Dim EstadoDoDocumento As String = item.EstadoDoDocumento
            Dim UsernameEmissor As String = item.UsernameEmissor
            Dim DataHoraEmissaoDoDocumento As String = item.DataHoraVenda

            If CodigoTipoDoc <> "FT" Then
                DataVencimento = ""
            End If

            ' Same column order as the other loaders, which the action methods and the painter
            ' depend on.
            Tabela.Rows().Add(linhaActual, CodigoDoDocumentoAgt, CodigoAGT, Descricao, ValorLiquido _
           , HoraDaVenda, NomeCliente, EhFactura, idCliente, EhAnulado,
           Lacado_na_Tesouraria, divida, EstPagamento, CodigoTipoDoc, EstadoRectificacaoPorNC,
           EstadoDoDocumento, DataVencimento, EstaVencido, DiasRestantes, UsernameEmissor,
           DataHoraEmissaoDoDocumento)


        Next

        Tabela.ClearSelection()
        PREPARAR_VISIBILIDADE_DOS_BOTOES()
        PINTAR_TABELA_INSERCAO()

    End Sub
    ''' <summary>
    ''' Loads the sales matching the number typed in textoPesquisaNumeroFactura through
    ''' LISTAR_VENDA_POR_CODIGO_VENDA. No date range is passed, so this search can find documents
    ''' outside the dates shown in the pickers.
    ''' </summary>
    Private Sub CARREGAR_VENDAS_POR_NUMERO_DA_FACTURA()

        Dim Actividade As Boolean = rodapeEhProForma.Text
        Dim NumeroFactura As String = textoPesquisaNumeroFactura.Text
        Dim ListaTemp As New List(Of VerVendasServicoRESUMO013REAL)
        ' Only the proforma flag and the typed number reach the query; the show-all checkbox is
        ' not consulted here.
        ListaTemp = VerVendasServicoRESUMO013REAL.LISTAR_VENDA_POR_CODIGO_VENDA(Actividade, NumeroFactura)

        Dim linhaActual As Integer = 0
        ' The grid is cleared even when the query returns no records, so a search with no match
        ' leaves an empty grid until the next reload.
        Tabela.Rows.Clear()

        For Each item In ListaTemp

            linhaActual += 1
            Dim CodigoDoDocumentoAgt As String = item.Id_Venda
            Dim CodigoAGT As String = item.FacturaAGT
            Dim NomeCliente As String = item.None_do_Cliente
            Dim NomeDoFuncionarioEmissor As String = item.NomeFuncionarioEmissor
            Dim Hora As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(item.Hora, 2)
            Dim Minuto As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(item.Minuto, 2)
            Dim Descricao As String = item.Descricao_Atributo1
            Dim ModeloViatura As String = item.Modelo_da_Viatura
            Dim MatriculaViatura As String = item.Matricula_da_Viatura
            Dim idCliente As String = item.Id_do_Cliente
            Dim ValorLiquido As String
            If UCase(item.FacturaAGT) = "VAZIO" Then CodigoAGT = ""

            Dim EhFactura As String = "Não"


            If item.Confirmada1 = True Then EhFactura = "Sim"
            Dim EhAnulado As Boolean = False

            If item.EstadoDoDocumento = "A" Then EhAnulado = True
            Dim dt As String = ConversaoPARAELIMINAR.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(item.Data_da_Venda)
            Dim Lacado_na_Tesouraria As Boolean = item.Lancada_na_Teso
            Dim HoraDaVenda As String = dt & " " & Hora & "H" & Minuto
            ValorLiquido = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(item.Valor_Liquido, False, "AOA", 4)
            Dim DataVencimento As String = item.DataVencimento
            Dim EstaVencido As Boolean = item.EstaVencida
            Dim DiasRestantes As Integer = item.DiasRestantes
            Dim divida As Double = item.Divida
            Dim CodigoTipoDoc As String = item.CodigoTipoDocumento

            Dim EstPagamento As String = item.EstadoDePagamento
            Dim EstadoRectificacaoPorNC As String = item.EstadoDeRectificacaoPorNC
            Dim EstadoDoDocumento As String = item.EstadoDoDocumento
            Dim UsernameEmissor As String = item.UsernameEmissor
            Dim DataHoraEmissaoDoDocumento As String = item.DataHoraVenda


            If CodigoTipoDoc <> "FT" Then
                DataVencimento = ""
            End If
            Tabela.Rows().Add(linhaActual, CodigoDoDocumentoAgt, CodigoAGT, Descricao, ValorLiquido _
           , HoraDaVenda, NomeCliente, EhFactura, idCliente, EhAnulado,
           Lacado_na_Tesouraria, divida, EstPagamento, CodigoTipoDoc, EstadoRectificacaoPorNC,
           EstadoDoDocumento, DataVencimento, EstaVencido, DiasRestantes, UsernameEmissor,
           DataHoraEmissaoDoDocumento)

        Next

        Tabela.ClearSelection()
        PREPARAR_VISIBILIDADE_DOS_BOTOES()
        PINTAR_TABELA_INSERCAO()

    End Sub
    ''' <summary>
    ''' Opens frm013AddPecas for the selected sale when the shared till state is "Aberto", then
    ''' reloads by date range; otherwise it only shows an error message.
    ''' </summary>
    Private Sub ADICIONAR_PECAS()
        ' This compares the exact text "Aberto", so a state stored in another letter case falls to
        ' the error branch. Other methods here use UCase and compare with "ABERTO".
        If NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoEmPortugues = "Aberto" Then
            Dim tela As New frm013AddPecas
            ' SelectedRows(0) is read without a count check, so a row must be selected before this
            ' method runs.
            Dim CodigoVendaServico As String = Tabela.SelectedRows(0).Cells(1).Value
            Dim EstadoDaVendaSelecionada As String = Tabela.SelectedRows(0).Cells(8).Value
            'EstadoRectificacaoPorNC
            Dim EstadoDeRectificacaoDaVenda As String = Tabela.SelectedRows(0).Cells(10).Value

            ' The proforma flag and sale code reach the dialog through its footer labels, which is
            ' how this form passes values to the dialogs it opens.
            tela.rodapeEhProforma.Text = rodapeEhProForma.Text
            tela.rodapeCodigoVendaServico.Text = CodigoVendaServico
            tela.ShowDialog()
            ' Reloads by date range after the modal dialog closes, so changes made there appear in
            ' the grid.
            CARREGAR_TODAS_VENDAS()

        Else
            Dim Mensagem2 As String
            Mensagem2 = "Não foi pssível iniciar a venda.Tente novamente"
            MessageBox.Show(Mensagem2, "Controlo do caixa!", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub
    ''' <summary>
    ''' Routes the start of a sale through the till state: an open till goes straight to
    ''' ADICIONAR_PECAS, otherwise the user is asked to reopen or open the till first.
    ''' </summary>
    Private Sub INICIAR_VENDA(ByVal Data50 As Date)

        Dim Podemos_iniciar_a_Venda As Boolean = False
        ' This local rr hides the form-level field of the same name for the rest of the method.
        Dim rr As New Caixa(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        rr = rr.BUSCAR_CAIXA_POR_DATA(Data50)
        If NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoEmPortugues = "Aberto" Then
            ADICIONAR_PECAS()
        Else


            ' This branch compares the till code, not its state, with "Fechado"; answering Yes in
            ' it leads to no further call.
            If NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa = "Fechado" Then
                Dim ESCOLHA_DO_USER As Boolean = MessageBox.Show("O caixa já foi fechado. Deseja reabrir?", "Controlo do caixa!", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes
                If ESCOLHA_DO_USER = True Then

                End If
            Else
                Dim ESCOLHA_DO_USER As Boolean = MessageBox.Show("O caixa ainda não foi aberto. Deseja abrir agora?", "Controlo do caixa!", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes
                If ESCOLHA_DO_USER = True Then
                    Dim frm1 As New FrmResumoDaCaixaTesourica
                    frm1.ShowDialog()
                End If
                ' ADICIONAR_PECAS runs whatever the user answered; it checks the till state again
                ' and shows its own error if the till is still not "Aberto".
                ADICIONAR_PECAS()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sets up the screen on first show: enables the show-all checkbox from user rights, applies
    ''' the column sizing preference, shows the footer only in test mode, sets both date pickers to
    ''' today and loads the grid.
    ''' </summary>
    Private Sub Fz013MenuPSUniversal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' "VD00" and "GR01" are the right codes checked for the current user EU2.USER_NAME through
        ' DireitosDoUsuario.
        Dim podeVer_vendas_de_todos_usuario As Boolean = DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "VD00")
        Dim poderModificarDadosDaMercadoria As Boolean = DireitosDoUsuario.BUSCAR_UMA_AUTORIZACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME, "GR01")
        Dim Actividade As Boolean = rodapeEhProForma.Text

        ' Either right is enough to enable the show-all checkbox; without both it stays disabled
        ' and keeps its designer value.
        selectorMostraDeTodos.Enabled = podeVer_vendas_de_todos_usuario Or poderModificarDadosDaMercadoria

        ' The grid's auto-size mode follows the stored screen preference at load;
        ' selectorAjustarTabela can change it later.
        If NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda = True Then
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        End If

        ' The footer labels that carry values such as the proforma flag are visible only when the
        ' test flag is set; they still hold their values when hidden.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        rodapeCodigoCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa

        ' Assigning a picker value that differs from the current one raises its ValueChanged
        ' event, which also calls CARREGAR_TODAS_VENDAS, so the grid can be filled more than once
        ' during load.
        textoDataInicio.Value = Now.Date.Date
        textoDataFim.Value = Now.Date.Date


        ' Explicit load so the grid is filled even when neither picker value changed.
        CARREGAR_TODAS_VENDAS()

    End Sub

    ''' <summary>
    ''' Reloads when the show-all checkbox changes, since its state is passed to LISTAR_VENDAS.
    ''' </summary>
    Private Sub selectorMostraDeTodos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectorMostraDeTodos.CheckedChanged
        CARREGAR_TODAS_VENDAS()
    End Sub
    ''' <summary>
    ''' Reads the selected row's "Sim"/"Não" text (column 7) and annulled flag (column 9), only when
    ''' exactly one row is selected.
    ''' </summary>
    Private Sub PREPARAR_VISIBILIDADE_DOS_BOTOES()
        Dim EhFactura As String
        Dim EhAnulado2 As String

        ' After a reload the loaders clear the selection first, so a call from a loader finds no
        ' selected row and reads nothing.
        If Tabela.SelectedRows().Count = 1 Then
            EhFactura = Tabela.SelectedRows(0).Cells(7).Value
            EhAnulado2 = Tabela.SelectedRows(0).Cells(9).Value

            ' The annulled cell holds a Boolean; assigned to a String it becomes "True" or
            ' "False", which this comparison converts back to Boolean.
            If EhAnulado2 = False Then

                If UCase(EhFactura) = "SIM" Then

                Else
                    'Não é factura
                End If
            Else
                'Documento foi anulado

            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs on each cell click, so the selection state is read again whenever the user picks a row.
    ''' </summary>
    Private Sub Tabela_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabela.CellClick
        PREPARAR_VISIBILIDADE_DOS_BOTOES()
    End Sub

    ''' <summary>
    ''' Manual refresh by date range; it also discards any name or number search result.
    ''' </summary>
    Private Sub opcaoRecarregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opcaoRecarregar.Click
        CARREGAR_TODAS_VENDAS()
    End Sub

    ''' <summary>
    ''' Each change of the start date runs a new date-range query.
    ''' </summary>
    Private Sub textoDataInicio_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoDataInicio.ValueChanged
        CARREGAR_TODAS_VENDAS()
    End Sub

    ''' <summary>
    ''' Each change of the end date runs a new date-range query.
    ''' </summary>
    Private Sub textoDataFim_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoDataFim.ValueChanged
        CARREGAR_TODAS_VENDAS()
    End Sub

    ''' <summary>
    ''' Lets the user switch auto-sizing on or off after load, overriding the preference applied in
    ''' the Load handler.
    ''' </summary>
    Private Sub selectorAjustarTabela_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectorAjustarTabela.CheckedChanged
        If selectorAjustarTabela.Checked = True Then
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None

        End If
    End Sub
    ''' <summary>
    ''' Opens FrmVendaAnulador for the selected document after a chain of checks: a valid till,
    ''' exactly one selected row, rectification state "N", a document date not after today, a state
    ''' other than "A" and no treasury posting. Each failed check shows its own message, and the
    ''' confirmation prompt must be answered Yes.
    ''' </summary>
    Private Sub ANULAR_VENDA()
        ' When VERIFICAR_E_VALIDAR_CAIXA returns False the method ends here without showing any
        ' message of its own.
        Dim CaixaAberto As Boolean = ModuloExposicao.VERIFICAR_E_VALIDAR_CAIXA()
        If CaixaAberto = True Then


            If Tabela.SelectedRows().Count = 1 Then

                ' The first 10 characters of column 5 are converted implicitly to a Date; this
                ' works only when that prefix is a date text the current culture can parse.
                Dim DataDaFacturaCriada As Date = Microsoft.VisualBasic.Left(Tabela.SelectedRows(0).Cells(5).Value, 10)
                ' Column 14 is the credit-note rectification state. Only "N" (in any case) allows
                ' annulment, so an empty or other value leads to the credit-note message below.
                Dim EstadoDeRectificacaoPorNC As String = Tabela.SelectedRows(0).Cells(14).Value
                Dim dataAtual = Now
                Dim DataAtual_Do_Sistema As Date = dataAtual.Date



                ' 1. Primeiro, Verificar se este documento não foi rectificado por uma NC
                If UCase(EstadoDeRectificacaoPorNC) = "N" Then
                    'Não foi rectificado
                    ' 2. Validar a data
                    ' ESTAMOs EM 2014-07-30
                    ' estamos tentando fazer a nota em 2014-07-29 
                    If DataDaFacturaCriada <= DataAtual_Do_Sistema Then
                        '  3. Verificar se já foi anulado
                        Dim EstadoDoDocumento As String = Tabela.SelectedRows(0).Cells(15).Value
                        ' Column 15 holds the document state; "A" marks it as already annulled.
                        ' This check is case-sensitive, unlike the UCase checks elsewhere.
                        If EstadoDoDocumento <> "A" Then
                            'Ainda não foi anulada

                            '4 - Verificar se foi lancada na tesouraria
                            Dim LancadaNaTesouraria As Boolean = Tabela.SelectedRows(0).Cells(10).Value
                            ' Column 10 is the treasury flag stored as a Boolean by the loaders; a
                            ' document already posted there cannot be annulled.
                            If LancadaNaTesouraria = False Then
                                Dim Certeza1 As String = "Tem certeza de que deseja anular este documento?"
                                If MessageBox.Show(Certeza1, "JALNEVAN/Notificação!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                                    ' The proforma footer text is converted to Boolean and back to
                                    ' text with ToString, so the dialog receives "True" or
                                    ' "False".
                                    Dim Actividade As Boolean = rodapeEhProForma.Text
                                    Dim CodigoDaFacturaSelecionada As String = Tabela.SelectedRows(0).Cells(1).Value
                                    Dim CodigoFacturaAGT As String = Tabela.SelectedRows(0).Cells(2).Value
                                    Dim CodigoTipoDoc As String = Tabela.SelectedRows(0).Cells(13).Value

                                    ' The annulment dialog receives the internal id from column 1,
                                    ' the code from column 2, the type from column 13 and the
                                    ' fixed activity "PS".
                                    Dim AnuladorObjecto As FrmVendaAnulador = New FrmVendaAnulador

                                    AnuladorObjecto.rodapeIdVenda.Text = CodigoDaFacturaSelecionada
                                    AnuladorObjecto.rodapeEhProForma.Text = Actividade.ToString
                                    AnuladorObjecto.rodapeActividade.Text = "PS"

                                    AnuladorObjecto.rodaeIdDocAGT.Text = CodigoFacturaAGT
                                    AnuladorObjecto.rodapeCodigoTipoDocumento.Text = CodigoTipoDoc

                                    AnuladorObjecto.ShowDialog()
                                    ' Reloads after the dialog closes so the annulled state and
                                    ' colour appear; the reload runs whether or not the dialog
                                    ' annulled anything.
                                    CARREGAR_TODAS_VENDAS()
                                End If
                            Else
                                Dim Msg4 As String
                                Msg4 = "Este documento já não pode ser anulado!" & Chr(13) & Chr(10) _
                                    & "Porque já foi lançado na tesouraria."
                                MessageBox.Show(Msg4, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                        Else
                            'Já foi anulada
                            Dim Msg2 As String
                            Msg2 = "Este documento já foi anulada!"
                            MessageBox.Show(Msg2, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                        End If
                    Else
                        'Data invalida
                        Dim data2 As String = Microsoft.VisualBasic.Left(DataAtual_Do_Sistema, 10)
                        ' Both dates are cut to their first 10 characters only for the message
                        ' text shown to the user.
                        Dim data1 As String = Microsoft.VisualBasic.Left(DataDaFacturaCriada, 10)

                        Dim Msg3 As String
                        Msg3 = "Um documento não pode ser anulado numa" & Chr(13) & Chr(10) &
                            "data anterior à data da sua emissão" & Chr(13) & Chr(10)
                        Dim Msg31 As String
                        Msg31 = Chr(13) & Chr(10) & "Data actual do sistema: " & data2 & Chr(13) & Chr(10)
                        Dim Msg32 As String
                        Msg32 = "Data do documento: " & data1 & Chr(13) & Chr(10) &
                            Chr(13) & Chr(10)
                        Dim Msg_SujaDeNota As String = Msg3 & Msg31 & Msg32
                        MessageBox.Show(Msg_SujaDeNota, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End If
                Else
                    'Foi rectificada por uma nota de credito
                    Dim Msg1 As String
                    ' This message covers every rectification state other than "N", including an
                    ' empty cell.
                    Msg1 = "Este documento não pode ser anulado!" & Chr(13) & Chr(10) _
                        & "Motivo: Está vinculado à uma nota de crédito."
                    MessageBox.Show(Msg1, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If
            Else

                'Não selcionou 
                Dim Msg As String
                ' EU2.Adjectivo is put in front of the message text; this pattern repeats in the
                ' other selection checks.
                Msg = EU2.Adjectivo & "Por favor seleccione um documento!"
                MessageBox.Show(Msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If
        End If


    End Sub
    ''' <summary>
    ''' Opens a receipt dialog for the selected row when exactly one row is selected and
    ''' Data_do_Ultimo_documento is not later than Now; this variant does not call
    ''' VERIFICAR_E_VALIDAR_CAIXA.
    ''' </summary>
    Private Sub EMITIR_RECIBO1()
        Dim frm As FrmReciboPagamento23 = Nothing


        If Tabela.SelectedRows().Count = 1 Then
            ' The check passes when Data_do_Ultimo_documento is not later than Now; otherwise the
            ' message below shows both dates cut to 10 characters.
            If Data_do_Ultimo_documento <= Now Then
                Dim EhFactura As Boolean
                Dim EstadoPagamento As String
                ' Here column 6 is taken as the sale code, and columns 11, 8, 10 and 1 are read
                ' below; under the loaders' order these are the client name, debt, client id,
                ' treasury flag and Id_Venda.
                Dim CodigoVendaServico As String = Tabela.SelectedRows(0).Cells(6).Value

                ' The flag is True when the first character of column 11, uppercased, is "A", and
                ' in that case the receipt is refused.
                EhFactura = Microsoft.VisualBasic.Left(UCase(Tabela.SelectedRows(0).Cells(11).Value()), 1) = "A"

                If EhFactura = False Then

                    If Tabela.SelectedRows().Count = 1 Then

                        If Tabela.SelectedRows().Count = 1 Then
                            EstadoPagamento = UCase(Tabela.SelectedRows(0).Cells(8).Value())

                            ' Only the payment states "PP" and "NP" open the receipt dialog; any
                            ' other value, including empty, shows the fully-paid message.
                            If EstadoPagamento = "PP" Or EstadoPagamento = "NP" Then

                                frm = New FrmReciboPagamento23
                                frm.ShowInTaskbar = False

                                frm.rodapeCodigoVenda.Text = CodigoVendaServico
                                frm.rodapeCodigoCliente.Text = Tabela.SelectedRows(0).Cells(10).Value()
                                frm.rodapeCodigoVendaAGT.Text = Tabela.SelectedRows(0).Cells(1).Value()
                                frm.rodapeTipoActividade.Text = "PS"
                                frm.rodapeCodigoRecibo.Text = "Novo"
                                frm.ShowDialog()


                                CARREGAR_TODAS_VENDAS()

                            Else
                                Dim Msg As String() = New String() {"Esta factura já foi totalmente paga!"}
                                Dim Msg3 As String
                                Msg3 = Msg(0)
                                MessageBox.Show(Msg3, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                            End If

                        End If

                    Else
                        Dim Msg As String() = New String() {"Por favor seleccione um documento!"}
                        Dim Msg3 As String
                        Msg3 = Msg(0)
                        MessageBox.Show(Msg3, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End If
                Else
                    Dim Msg2 As String
                    Msg2 = "Esta factura não pode gerar recibo!" & Chr(13) & Chr(10) &
                    "Porque já foi anulada."
                    MessageBox.Show(Msg2, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If
            Else
                Dim data2 As String = Microsoft.VisualBasic.Left(Now.Date.Date, 10)
                Dim data1 As String = Microsoft.VisualBasic.Left(Data_do_Ultimo_documento, 10)

                Dim Msg3 As String
                Msg3 = "A data do sistema está anterior à data da emissão do último documento." & Chr(13) & Chr(10)
                Dim Msg31 As String
                Msg31 = Chr(13) & Chr(10) & "Data actual do sistema: " & data2 & Chr(13) & Chr(10)
                Dim Msg32 As String
                Msg32 = "Data do Último documento: " & data1 & Chr(13) & Chr(10) &
      Chr(13) & Chr(10)
                Dim Msg33 As String
                Msg33 = "Portanto, só poderá continuar a registar documentos após [: " & data1 & "]"
                Dim Msg34 As String
                Msg34 = Msg3 & Msg31 & Msg32 & Msg33
                MessageBox.Show(Msg34, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If
        Else
            Dim Msg22 As String
            Msg22 = EU2.Adjectivo & "Por favor seleccione um documento!"
            MessageBox.Show(Msg22, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
    End Sub

    ''' <summary>
    ''' Looks up the code linked to the given sale through
    ''' KilapiDado.BUSCAR_CODIGO_DO_ILAPI_DESTA_VENDA23 and shows it in FrDetalheDeUmKilapiDado.
    ''' </summary>
    Private Sub VER_DETALHES(ByVal CodigoFactura50 As String)
        Dim Actividade As String = "PS"
        Dim KilapiAssociado As String
        Dim rr As New KilapiDado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The looked-up value goes to the dialog's footer as returned; no check is made for an
        ' empty result.
        KilapiAssociado = rr.BUSCAR_CODIGO_DO_ILAPI_DESTA_VENDA23(CodigoFactura50)

        Dim Frm = New FrDetalheDeUmKilapiDado
        Frm.rodapeCodigoKilapi.Text = KilapiAssociado
        Frm.ShowDialog()

    End Sub
    ''' <summary>
    ''' Shows payment details only for a single selected row whose type in column 13 is "FT"; any
    ''' other type gets an explanatory message.
    ''' </summary>
    Private Sub VER_DETALHES_DE_PAGAMENTO()


        Dim TipoDoDocumento As String
        If Tabela.SelectedRows().Count = 1 Then

            ' UCase makes the type check case-insensitive, so "ft" is accepted too.
            TipoDoDocumento = UCase(Tabela.SelectedRows(0).Cells(13).Value())

            If TipoDoDocumento = "FT" Then
                ' Column 1 holds Id_Venda, which VER_DETALHES uses as the sale code for its
                ' lookup.
                Dim codigo As String = Tabela.SelectedRows(0).Cells(1).Value
                VER_DETALHES(codigo)
            Else
                Dim Msg4 As String
                Msg4 = "Seleccionou uma FACTURA RECIBO!" & Chr(13) & Chr(10) &
                    "No entanto, esta opção é exclusiva para FACTURA"
                Dim Msg43 As String
                Msg43 = Chr(13) & Chr(10) & " Pois, apresenta detalhes de pagamento!" & Chr(13) & Chr(10)
                Dim Msg44 As String
                Msg44 = Msg4 & Msg43
                MessageBox.Show(Msg44, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If
        Else
            Dim Msg As String() = New String() {"Por favor, seleccione uma Factura!"}
            Dim Msg3 As String
            Msg3 = Msg(0)
            MessageBox.Show(Msg3, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If


    End Sub
    ''' <summary>
    ''' Opens FrmNotasView2023 for the selected document with model "SNE06", type "SNE", activity
    ''' "PS" and copy "1", after the till check and single-row check.
    ''' </summary>
    Private Sub EMITIR_NOTA_DE_ENTREGA()
        ' Despite its name, the flag holds the result of VERIFICAR_E_VALIDAR_CAIXA, and the dialog
        ' opens only when it is True.
        Dim BLOQUEADO_A_QUALQUER_MOVIMENTACAO_SE_CAIXA_ESTIVER_FECHADO As Boolean = ModuloExposicao.VERIFICAR_E_VALIDAR_CAIXA()
        If BLOQUEADO_A_QUALQUER_MOVIMENTACAO_SE_CAIXA_ESTIVER_FECHADO = True Then

            If Tabela.SelectedRows().Count = 1 Then

                ' Column 1 holds Id_Venda; that value is passed as the document code.
                Dim CodigoFactura As String = Tabela.SelectedRows(0).Cells(1).Value

                Dim proxy As New FrmNotasView2023
                proxy.rodapeActividade.Text = "PS"
                proxy.rodapeVia.Text = "1"
                proxy.rodapeCodigoFactura.Text = CodigoFactura
                proxy.rodapeModelo.Text = "SNE06"
                proxy.rodapeCodigoTipoDocumento.Text = "SNE"
                proxy.ShowDialog()
            Else
                Dim Msg As String = EU2.Adjectivo & "Por favor seleccione um documento!"
                MessageBox.Show(Msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same flow as EMITIR_NOTA_DE_ENTREGA, with model "SNG01" and type "SNG" sent to
    ''' FrmNotasView2023.
    ''' </summary>
    Private Sub EMITIR_carta_de_garantia()
        ' As in EMITIR_NOTA_DE_ENTREGA, True here means the till check passed and the dialog may
        ' open.
        Dim BLOQUEADO_A_QUALQUER_MOVIMENTACAO_SE_CAIXA_ESTIVER_FECHADO As Boolean = ModuloExposicao.VERIFICAR_E_VALIDAR_CAIXA()
        If BLOQUEADO_A_QUALQUER_MOVIMENTACAO_SE_CAIXA_ESTIVER_FECHADO = True Then

            If Tabela.SelectedRows().Count = 1 Then

                Dim CodigoFactura As String = Tabela.SelectedRows(0).Cells(1).Value

                Dim proxy As New FrmNotasView2023
                proxy.rodapeActividade.Text = "PS"
                proxy.rodapeVia.Text = "1"
                proxy.rodapeCodigoFactura.Text = CodigoFactura
                proxy.rodapeModelo.Text = "SNG01"
                proxy.rodapeCodigoTipoDocumento.Text = "SNG"
                proxy.ShowDialog()
            Else
                Dim Msg As String = EU2.Adjectivo & "Por favor seleccione um documento!"
                MessageBox.Show(Msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reprints the selected document. The stored model and paper size for its type decide between
    ''' the A4 form, shown once per configured copy, and the ModuloFacturadorPS report call.
    ''' </summary>
    Private Sub FACTURA_SEGUNDA_VIA()


        Dim CodigoFacturaAGT As String
        Dim CodigoFactura As String
        Dim TipodeFactura As String
        ' Both values start as "Nenhum", so a type other than "FT" or "FR" keeps them and takes
        ' the non-A4 branch.
        Dim TAMANHO_TIPO_FACTURA As String = "Nenhum"
        Dim MODELO_FACTURA As String = "Nenhum"
        Dim Numerodecopias As Integer
        If Tabela.SelectedRows().Count = 1 Then

            ' CodigoFacturaAGT receives column 1 (Id_Venda) and CodigoFactura column 2 (the code),
            ' and it is CodigoFacturaAGT that is passed on to both print paths.
            CodigoFacturaAGT = Tabela.SelectedRows(0).Cells(1).Value
            CodigoFactura = Tabela.SelectedRows(0).Cells(2).Value
            TipodeFactura = Tabela.SelectedRows(0).Cells(13).Value

            ' Model and size come from separate preferences for "FT" and "FR"; the type check
            ' ignores case.
            If UCase(TipodeFactura) = "FT" Then
                MODELO_FACTURA = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FT_SERVICO
                TAMANHO_TIPO_FACTURA = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FT_SERVICO
            ElseIf UCase(TipodeFactura) = "FR" Then
                MODELO_FACTURA = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FR_SERVICO
                TAMANHO_TIPO_FACTURA = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FR_SERVICO

            End If

            Numerodecopias = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.FACTURA_NumeroDeCopias

            ' Only a stored size of "A4" (any case) uses FrmFacturaBig2023; any other value,
            ' including "Nenhum", goes to the report call.
            If UCase(TAMANHO_TIPO_FACTURA) = "A4" Then
                Dim objectoPrincipal As New FrmFacturaBig2023

                objectoPrincipal.rodapeActividade.Text = "PS"
                objectoPrincipal.rodapeCodigoFactura.Text = CodigoFacturaAGT
                objectoPrincipal.rodapeVia.Text = "2ª"
                objectoPrincipal.rodapeModelo.Text = MODELO_FACTURA
                objectoPrincipal.rodapeEhProforma.Text = rodapeEhProForma.Text
                objectoPrincipal.rodapeCodigoTipoDocumento.Text = TipodeFactura

                ' The same form instance is shown modally once per copy, with its copy number
                ' going from 1 to Numerodecopias. Example: 2 copies shows it with 1, then with 2.
                ' A count of 0 or less shows nothing. A form closed after ShowDialog is hidden,
                ' not disposed, which lets it be shown again.
                Dim decremento As Integer = 0
                While decremento < Numerodecopias

                    decremento += 1
                    objectoPrincipal.RodapeNumeroDaDuplicidade.Text = decremento
                    objectoPrincipal.ShowDialog()

                End While

            Else
                'Facturas 80 mm
                ModuloFacturadorPS.AbreRelatorio_de_PS(CodigoFacturaAGT, 2, 1, False, TipodeFactura)
            End If

        Else
            Dim Msg As String
            Msg = EU2.Adjectivo & "Por favor seleccione um documento!"
            MessageBox.Show(Msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
    End Sub
    ''' <summary>
    ''' The new-invoice option goes through Button4_Click, so it runs the same "AderiuNaFE"
    ''' preference check and opens the "FR" sale flow.
    ''' </summary>
    Private Sub opcaoNovaFactura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opcaoNovaFactura.Click
        Button4_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Opens FrmReciboPagamento23 for the selected document after the till check, single-row check
    ''' and date check, provided it is not annulled and its payment state is "PP" or "NP"; then
    ''' reloads.
    ''' </summary>
    Private Sub EMITIR_RECIBO()
        Dim CaixaAberto As Boolean = ModuloExposicao.VERIFICAR_E_VALIDAR_CAIXA()

        If CaixaAberto = True Then

            If Tabela.SelectedRows().Count = 1 Then
                If Data_do_Ultimo_documento <= Now Then
                    Dim EhFactura As Boolean
                    Dim EstadoPagamento As String
                    Dim frm As FrmReciboPagamento23 = Nothing

                    Dim CodigoFactura As String = Tabela.SelectedRows(0).Cells(1).Value()
                    ' Despite its name, the flag is True when column 15, the document state,
                    ' starts with "A" (any case), and that case refuses the receipt as annulled.
                    EhFactura = Microsoft.VisualBasic.Left(UCase(Tabela.SelectedRows(0).Cells(15).Value()), 1) = "A"
                    If EhFactura = False Then

                        If Tabela.SelectedRows().Count = 1 Then

                            If Tabela.SelectedRows().Count = 1 Then
                                ' Column 12 is the payment state. "PP" or "NP" opens the dialog;
                                ' "TP", empty or any other value shows the fully-paid message.
                                EstadoPagamento = UCase(Tabela.SelectedRows(0).Cells(12).Value())

                                If EstadoPagamento = "PP" Or EstadoPagamento = "NP" Then
                                    frm = New FrmReciboPagamento23
                                    frm.ShowInTaskbar = False

                                    ' Column 20 holds the issue date/time text; uppercasing leaves
                                    ' digits and separators as they are, and the implicit Date
                                    ' conversion throws if the text is not a parsable date.
                                    Dim DataEmissaoDaFTeuProvidencio As Date = UCase(Tabela.SelectedRows(0).Cells(20).Value())
                                    frm.legendaDataEmissaoFactura.Text = DataEmissaoDaFTeuProvidencio.ToString

                                    frm.rodapeCodigoVenda.Text = CodigoFactura
                                    ' Column 8 supplies the client id and column 2 the code,
                                    ' matching the loaders' column order.
                                    frm.rodapeCodigoCliente.Text = Tabela.SelectedRows(0).Cells(8).Value()
                                    frm.rodapeCodigoVendaAGT.Text = Tabela.SelectedRows(0).Cells(2).Value()
                                    frm.rodapeTipoActividade.Text = "PS"
                                    frm.rodapeCodigoRecibo.Text = "Novo"
                                    frm.ShowDialog()

                                    ' Reloads after the receipt dialog closes so the new payment
                                    ' state and colour appear.
                                    CARREGAR_TODAS_VENDAS()

                                Else
                                    Dim Msg As String() = New String() {"Esta factura já foi totalmente paga!"}
                                    Dim Msg3 As String
                                    Msg3 = Msg(0)
                                    MessageBox.Show(Msg3, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                                End If

                            End If

                        Else
                            Dim Msg As String() = New String() {"Por favor seleccione um documento!"}
                            Dim Msg3 As String
                            Msg3 = Msg(0)
                            MessageBox.Show(Msg3, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)


                        End If

                    Else
                        Dim Msg2 As String
                        Msg2 = "Esta factura não pode gerar recibo!" & Chr(13) & Chr(10) &
                        "Porque já foi anulada."
                        MessageBox.Show(Msg2, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End If
                Else
                    Dim data2 As String = Microsoft.VisualBasic.Left(Now.Date.Date, 10)
                    Dim data1 As String = Microsoft.VisualBasic.Left(Data_do_Ultimo_documento, 10)

                    Dim Msg3 As String
                    Msg3 = "A data do sistema está anterior à data da emissão do último documento." & Chr(13) & Chr(10)
                    Dim Msg31 As String
                    Msg31 = Chr(13) & Chr(10) & "Data actual do sistema: " & data2 & Chr(13) & Chr(10)
                    Dim Msg32 As String
                    Msg32 = "Data do Último documento: " & data1 & Chr(13) & Chr(10) &
          Chr(13) & Chr(10)
                    Dim Msg33 As String
                    Msg33 = "Portanto, só poderá continuar a registar documentos após [: " & data1 & "]"
                    Dim Msg34 As String
                    Msg34 = Msg3 & Msg31 & Msg32 & Msg33
                    MessageBox.Show(Msg34, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If
            Else
                Dim Msg22 As String
                Msg22 = EU2.Adjectivo & "Por favor seleccione um documento!"
                MessageBox.Show(Msg22, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If
        End If

    End Sub


    ''' <summary>
    ''' Goes to EMITIR_RECIBO because its flag is set locally to False; unlike Button3, Button4 and
    ''' Button5, it does not read the stored "AderiuNaFE" preference.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim aderiuNaFacturacaoElectronica As Boolean = False

        If Not aderiuNaFacturacaoElectronica Then
            EMITIR_RECIBO()

        Else

            Dim Msg53 As String = "NOTAMOS QUE JÁ ADERIU À FACTURAÇÃO ELECTRÓNICA!" & Chr(13) & Chr(10) & Chr(13) & Chr(10)
            Dim Msg45 As String()
            Msg45 = New String() {"Esta operação só deve ser feita no Aplicativo de Facturação Electrónica!"}
            Dim Msg4 As String = Msg45(0)
            Dim Mensagem3 As String = Msg53 & Msg4
            MessageBox.Show(Mensagem3, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)


        End If

    End Sub

    ''' <summary>
    ''' Button and menu item share FACTURA_SEGUNDA_VIA, so both reprint paths behave the same.
    ''' </summary>
    Private Sub botaoSegundaVia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoSegundaVia.Click
        FACTURA_SEGUNDA_VIA()
    End Sub

    Private Sub Ver2ªViaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ver2ªViaToolStripMenuItem.Click
        FACTURA_SEGUNDA_VIA()
    End Sub
    ''' <summary>
    ''' Opens a new "FR" sale in FrmTelaDeVendaPS23 when there is no unfinished sale and the shared
    ''' till state is "ABERTO" in any case. If a sale is unfinished, it offers to resume it through
    ''' CONCLUIR_UMA_VENDA_ABERTA.
    ''' </summary>
    Private Sub ENTRAR_NA_TELA_dE_FACTURA_RECIBO()
        ' The proforma footer decides which sales VendaServicoMecanico013REAL23 checks for an
        ' unfinished one, even though the new sale below is opened with proforma "False".
        Dim Actividade As Boolean = rodapeEhProForma.Text
        Dim rr3 As New VendaServicoMecanico013REAL23(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Actividade)
        If rr3.EXISTE_UMA_VENDA_NAO_CONCLUIDA() = False Then
            If UCase(NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoEmPortugues) = "ABERTO" Then
                Dim TemaDinamico As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda

                Dim frm As New FrmTelaDeVendaPS23

                frm.ShowInTaskbar = False

                ' "Novo" as the document code and "0" as the client code are passed to the sale
                ' screen; the type is set in both the footer and the combo box.
                frm.rodapeCodigoFactura.Text = "Novo"
                frm.rodapeEhProforma.Text = "False"
                frm.rodapeCodigoCliente.Text = "0"
                frm.rodapeCodigoTipoDocumento.Text = "FR"
                frm.comboTipoDocumento.Text = "FR"
                frm.ShowDialog()

                CARREGAR_TODAS_VENDAS()

            Else ' Fechado
                Dim Mensagem2 As String
                Mensagem2 = "Não foi pssível iniciar a venda.Tente novamente"
                MessageBox.Show(Mensagem2, "Controlo do caixa!", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If

        Else

            ' This prompt appears instead of opening a new sale; answering No leaves the
            ' unfinished sale as it is and opens nothing.
            Dim Msg1 As String = "NOTAMOS QUE EXISTE UMA FACTURA ABERTA!"
            Dim Msg2 As String = "Por favor, cancelar ou concluí-la primeiro."
            Dim Msg3 As String = Chr(13) & Chr(10) & Chr(13) & Chr(10) & "Deseja abrir e concluí-la?"
            Dim Msg4 As String = Msg1 & Chr(13) & Chr(10) & Msg2 & Msg3
            Dim Resposta3 As Boolean = MessageBox.Show(Msg4, "JALNEVAN/Notificação", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes

            If Resposta3 = True Then
                CONCLUIR_UMA_VENDA_ABERTA()
            End If

        End If

    End Sub
    ''' <summary>
    ''' Runs the till check and the date check, then hands over to ENTRAR_NA_TELA_dE_FACTURA_RECIBO,
    ''' which carries out its own unfinished-sale and till-state checks.
    ''' </summary>
    Private Sub EMITIR_NOVA_FACTURA_RECIBO()
        'Bloqueando para caixa fechado
        Dim CaixaAberto As Boolean = ModuloExposicao.VERIFICAR_E_VALIDAR_CAIXA()
        If CaixaAberto = True Then


            ' The check passes when Data_do_Ultimo_documento is not later than Now; otherwise the
            ' message shows both dates and no sale screen opens.
            If Data_do_Ultimo_documento <= Now Then

                ENTRAR_NA_TELA_dE_FACTURA_RECIBO()

            Else
                Dim data2 As String = Microsoft.VisualBasic.Left(Now.Date.Date, 10)
                Dim data1 As String = Microsoft.VisualBasic.Left(Data_do_Ultimo_documento, 10)

                Dim Msg3 As String
                Msg3 = "A data do sistema está anterior à data da emissão do último documento." & Chr(13) & Chr(10)
                Dim Msg31 As String
                Msg31 = Chr(13) & Chr(10) & "Data actual do sistema: " & data2 & Chr(13) & Chr(10)
                Dim Msg32 As String
                Msg32 = "Data do Último documento: " & data1 & Chr(13) & Chr(10) &
      Chr(13) & Chr(10)
                Dim Msg33 As String
                Msg33 = "Portanto, só poderá continuar a registar documentos após [: " & data1 & "]"
                Dim Msg34 As String
                Msg34 = Msg3 & Msg31 & Msg32 & Msg33
                MessageBox.Show(Msg34, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If
        End If

    End Sub

    ''' <summary>
    ''' Reads the "AderiuNaFE" preference from storage on each click; when it is True, the
    ''' invoice-receipt flow is blocked with a warning.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim aderiuAfacturacaoElectronica As Boolean = New Lanrobex.ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("AderiuNaFE")

        If Not aderiuAfacturacaoElectronica Then
            EMITIR_NOVA_FACTURA_RECIBO()

        Else
            Dim Msg1 As String = "NOTAMOS QUE JÁ ADERIU À FACTURAÇÃO ELECTRÓNICA!" & Chr(13) & Chr(10) & Chr(13) & Chr(10)
            Dim Msg2 As String() = New String() {"Esta operação só deve ser feita no Aplicativo de Facturação Electrónica!"}
            Dim Msg3 As String = Msg2(0)
            Dim Msg4 As String = Msg1 & Msg3
            MessageBox.Show(Msg4, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End If
    End Sub
    ''' <summary>
    ''' Loads the sale that is still open and resumes it in FrmTelaDeVendaPS23 when its origin is
    ''' "P" and its type is "FT" or "FR". The other origins and types only get a message or no
    ''' action.
    ''' </summary>
    Private Sub CONCLUIR_UMA_VENDA_ABERTA()
        Dim Actividade As Boolean = rodapeEhProForma.Text
        Dim rr3 As New VendaServicoMecanico013REAL23(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Actividade)
        Dim rr4 As New VendaServicoMecanico013REAL23(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Actividade)


        ' The rr4 instance created above is replaced by the object BUSCAR_VENDA_QUE_ESTA_ABERTA
        ' returns, and every check below reads that returned object.
        rr4 = rr3.BUSCAR_VENDA_QUE_ESTA_ABERTA()
        ' OrigemDocumento selects the path: "P" can resume in the sale screen, "M" does nothing,
        ' "I" and any other value only show a message.
        If rr4.OrigemDocumento = "P" Then


            ' The "FT" and "FR" branches pass the same fields; the type reaches the screen through
            ' both the footer and the combo box, and the sale code goes into both code fields.
            If UCase(rr4.Tipo_de_documento) = "FT" Then
                Dim Frm As New FrmTelaDeVendaPS23

                Frm.ShowInTaskbar = False

                Frm.rodapeCodigoTipoDocumento.Text = rr4.Tipo_de_documento
                Frm.comboTipoDocumento.Text = rr4.Tipo_de_documento
                Frm.rodapeCodigoDaVendaAberta.Text = rr4.Codigo_Venda
                Frm.rodapeCodigoFactura.Text = rr4.Codigo_Venda
                Frm.rodapeCodigoCliente.Text = rr4.Codigo_Cliente
                Frm.ShowDialog()
                CARREGAR_TODAS_VENDAS()
            ElseIf UCase(rr4.Tipo_de_documento) = "FR" Then
                Dim Frm As New FrmTelaDeVendaPS23

                Frm.ShowInTaskbar = False

                Frm.rodapeCodigoTipoDocumento.Text = rr4.Tipo_de_documento
                Frm.comboTipoDocumento.Text = rr4.Tipo_de_documento
                Frm.rodapeCodigoDaVendaAberta.Text = rr4.Codigo_Venda
                Frm.rodapeCodigoFactura.Text = rr4.Codigo_Venda
                Frm.rodapeCodigoCliente.Text = rr4.Codigo_Cliente
                Frm.ShowDialog()
                CARREGAR_TODAS_VENDAS()
            Else
                MessageBox.Show("Não foi encontrado venda aberta!")
            End If
        ElseIf rr4.OrigemDocumento = "M" Then

        ElseIf rr4.OrigemDocumento = "I" Then
            ' Origin "I" is refused with a message, and the open sale is left untouched.
            MessageBox.Show("Esta versão não integra documentos ainda!")
        Else
            MessageBox.Show("Não foi definida a origem do documento!")
        End If

    End Sub
    ''' <summary>
    ''' Starts a new "FT" document in FrmPreFactura according to the user's till. If the till is
    ''' open, the form opens at once. If it exists but is closed, it can be reopened with REABRIR
    ''' first. If it does not exist yet, FrmResumoDaCaixaTesourica can open it for Data50. An
    ''' unfinished sale blocks all of this and offers to resume it instead.
    ''' </summary>
    Private Sub INICIAR_NOVA_FACTURA_FT(ByVal Data50 As Date)
        Dim Actividade As Boolean = rodapeEhProForma.Text
        Dim rr3 As New VendaServicoMecanico013REAL23(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Actividade)
        ' An unfinished sale takes precedence over the till checks; no new document is started
        ' while one is pending.
        If rr3.EXISTE_UMA_VENDA_NAO_CONCLUIDA() = False Then
            Dim EstaAberto As Boolean = False
            Dim NovoCod As String
            Dim HoraDeReabertura As String
            Dim Novo As String
            Dim NovoTempo3 As String
            Dim NovoTempo4 As String

            Dim rr2 As New Caixa(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim rr31 As New Caixa(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            ' The till checks read NAVEGANDO.NÓS_A_MINHA_CAIXA: EstaAberto first, then Existe. The
            ' final branch also reads the shared NÓS_A_NOSA_CAIXA state.
            If UCase(NAVEGANDO.NÓS_A_MINHA_CAIXA.EstaAberto) = True Then
                Dim tela As New FrmPreFactura
                tela.rodapeCodigoTipoDocumento.Text = "FT"
                tela.rodapeReurente.Text = "PS"
                ' The module code passed to the pre-invoice form is copied from this form's
                ' footer.
                tela.rodapeCodigoModulo.Text = rodapeCodigoModulo.Text
                tela.ShowDialog()
                CARREGAR_TODAS_VENDAS()

            ElseIf NAVEGANDO.NÓS_A_MINHA_CAIXA.Existe Then
                ' Reached when the user's till exists but is not open; answering No opens nothing.
                Dim ESCOLHA_DO_USER As Boolean = MessageBox.Show("O caixa já foi fechado. Deseja reabrir?", "Controlo do caixa!", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes


                If ESCOLHA_DO_USER = True Then
                    Dim NovaData As Date = Now
                    NovoTempo3 = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NovaData.Hour, 2)
                    NovaData = Now
                    NovoTempo4 = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NovaData.Minute, 2)

                    NovaData = Now
                    Novo = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NovaData.Second, 2)

                    HoraDeReabertura = NovoTempo3 & ": " & NovoTempo4 & ": " & Novo
                    NovoCod = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa
                    ' Reopens using both the user's till code and the shared till code, then opens
                    ' the pre-invoice form without checking the till state again.
                    rrSo.REABRIR(NAVEGANDO.NÓS_A_MINHA_CAIXA.Codigo_Caixa, NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa)
                    Dim tela As New FrmPreFactura
                    tela.rodapeCodigoTipoDocumento.Text = "FT"
                    tela.rodapeReurente.Text = "PS"
                    tela.rodapeCodigoModulo.Text = "PS"
                    ' This second assignment replaces the "PS" set just before, so the module code
                    ' again comes from this form's footer.
                    tela.rodapeCodigoModulo.Text = rodapeCodigoModulo.Text
                    tela.ShowDialog()
                    CARREGAR_TODAS_VENDAS()
                End If

            Else
                ' Reached when the user's till neither is open nor exists; answering Yes opens the
                ' till form, and the pre-invoice form is not opened afterwards, so the user must
                ' start the invoice again.
                Dim ESCOLHA_DO_USER As Boolean = MessageBox.Show("O caixa ainda não foi aberto. Deseja abrir agora?", "Controlo do caixa!", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes
                If ESCOLHA_DO_USER = True Then
                    Dim frm1 As New FrmResumoDaCaixaTesourica
                    ' Data50 is used only here, as its short date text, for the till form's date.
                    frm1.rodapeData.Text = Data50.ToShortDateString()
                    ' "Novo" tells the till form to create a new record.
                    frm1.rodapeId.Text = "Novo"
                    frm1.ShowDialog()


                Else
                    ' When the user declines to open the till, the pre-invoice form still opens if
                    ' the shared till state is "ABERTO" in any case; otherwise nothing happens.
                    If UCase(NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoEmPortugues) = "ABERTO" Then
                        Dim tela As New FrmPreFactura
                        tela.rodapeCodigoTipoDocumento.Text = "FT"
                        tela.rodapeReurente.Text = "PS"
                        tela.rodapeCodigoModulo.Text = "PS"
                        tela.rodapeCodigoModulo.Text = rodapeCodigoModulo.Text
                        tela.ShowDialog()
                        CARREGAR_TODAS_VENDAS()

                    End If
                End If


            End If
        Else
            Dim Msg1 As String = "NOTAMOS QUE EXISTE UMA FACTURA ABERTA!"
            Dim Msg2 As String = "Por favor, cancelar ou concluí-la primeiro."
            Dim Msg3 As String = Chr(13) & Chr(10) & Chr(13) & Chr(10) & "Deseja abrir e concluí-la?"
            Dim Msg4 As String = Msg1 & Chr(13) & Chr(10) & Msg2 & Msg3
            Dim Resposta3 As Boolean = MessageBox.Show(Msg4, "JALNEVAN/Notificação", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes

            If Resposta3 = True Then
                ' CONCLUIR_UMA_VENDA_ABERTA reloads only in its "P" paths; this extra reload
                ' refreshes the grid whatever path it took.
                CONCLUIR_UMA_VENDA_ABERTA()
                CARREGAR_TODAS_VENDAS()
            End If

        End If

    End Sub
    ''' <summary>
    ''' Runs the till check and the date check, then starts an "FT" document dated with today's
    ''' date.
    ''' </summary>
    Private Sub EMITIR_NOVA_FACTURA()
        Dim CaixaAberto As Boolean = ModuloExposicao.VERIFICAR_E_VALIDAR_CAIXA()
        If CaixaAberto = True Then

            If Data_do_Ultimo_documento <= Now Then
                ' Now.Date drops the time part, so INICIAR_NOVA_FACTURA_FT receives today's date
                ' at midnight.
                INICIAR_NOVA_FACTURA_FT(Now.Date)

            Else
                Dim data2 As String = Microsoft.VisualBasic.Left(Now.Date.Date, 10)
                Dim data1 As String = Microsoft.VisualBasic.Left(Data_do_Ultimo_documento, 10)

                Dim Msg3 As String
                Msg3 = "A data do sistema está anterior à data da emissão do último documento." & Chr(13) & Chr(10)
                Dim Msg31 As String
                Msg31 = Chr(13) & Chr(10) & "Data actual do sistema: " & data2 & Chr(13) & Chr(10)
                Dim Msg32 As String
                Msg32 = "Data do Último documento: " & data1 & Chr(13) & Chr(10) &
      Chr(13) & Chr(10)
                Dim Msg33 As String
                Msg33 = "Portanto, só poderá continuar a registar documentos após [: " & data1 & "]"
                Dim Msg34 As String
                Msg34 = Msg3 & Msg31 & Msg32 & Msg33
                MessageBox.Show(Msg34, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If
        End If

    End Sub
    ''' <summary>
    ''' Same "AderiuNaFE" gate as Button4_Click, leading to the "FT" flow in EMITIR_NOVA_FACTURA.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim aderiuAfacturacaoElectronica As Boolean = New Lanrobex.ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("AderiuNaFE")

        If Not aderiuAfacturacaoElectronica Then
            EMITIR_NOVA_FACTURA()

        Else

            Dim Msg1 As String = "NOTAMOS QUE JÁ ADERIU À FACTURAÇÃO ELECTRÓNICA!" & Chr(13) & Chr(10) & Chr(13) & Chr(10)
            Dim Msg2 As String() = New String() {"Esta operação só deve ser feita no Aplicativo de Facturação Electrónica!"}
            Dim Msg3 As String = Msg2(0)
            Dim Msg4 As String = Msg1 & Msg3
            MessageBox.Show(Msg4, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)


        End If
    End Sub

    ''' <summary>
    ''' Menu entry for the delivery-note dialog.
    ''' </summary>
    Private Sub EmitirNotaDeEntregaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmitirNotaDeEntregaToolStripMenuItem.Click
        EMITIR_NOTA_DE_ENTREGA()
    End Sub

    ''' <summary>
    ''' Menu entry for the guarantee-letter dialog.
    ''' </summary>
    Private Sub EmitirCartaDeGarantiaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmitirCartaDeGarantiaToolStripMenuItem.Click
        EMITIR_carta_de_garantia()
    End Sub
    ''' <summary>
    ''' Opens FrmNotaCredito10 for the selected document after the till, date and selection checks,
    ''' provided it is not annulled, still has items EXISTEM_ITENS_PARA_A_NOTA reports, and no other
    ''' sale is unfinished.
    ''' </summary>
    Private Sub EMITIR_NOTA_DE_CREDITO()

        Dim CaixaAberto As Boolean = ModuloExposicao.VERIFICAR_E_VALIDAR_CAIXA()

        If CaixaAberto = True Then

            If Data_do_Ultimo_documento <= Now Then


                If Tabela.SelectedRows().Count = 1 Then
                    Dim TipoDoDocumento As String
                    Dim EstaAberto As Boolean = False
                    Dim tipo As String


                    ' Column 1 (Id_Venda) is the code passed both to the item check and to the
                    ' credit-note dialog as the original sale.
                    Dim CodigoFactura As String = Tabela.SelectedRows(0).Cells(1).Value
                    tipo = Tabela.SelectedRows(0).Cells(13).Value

                    ' Despite its name, EstaAberto is True when the document state in column 15
                    ' starts with "A" (any case), which this method treats as annulled.
                    TipoDoDocumento = Microsoft.VisualBasic.Left(UCase(Tabela.SelectedRows(0).Cells(15).Value()), 1)
                    EstaAberto = TipoDoDocumento = "A"

                    Dim rr3 As New VendasDetalhesCompartilhada(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "PS")
                    ' The item check runs before the annulled check, so it queries even for an
                    ' annulled document.
                    Dim ExisteItensVinculadosAOsAnteriores As Boolean = rr3.EXISTEM_ITENS_PARA_A_NOTA(CodigoFactura)

                    If EstaAberto = False Then
                        ' When no items are left the document is treated as fully rectified, and a
                        ' message is shown instead of the dialog.
                        If ExisteItensVinculadosAOsAnteriores = True Then

                            ' Uses ContraVenda's own unfinished-sale check, which is separate from
                            ' the VendaServicoMecanico013REAL23 check used by the invoice flows.
                            Dim PodeGerarNC As Boolean = Not ContraVenda.EXISTE_UMA_VENDA_NAO_CONCLUIDA()
                            If PodeGerarNC = True Then

                                Dim frm As New FrmNotaCredito10

                                ' "Novo" asks the dialog for a new credit note, linked to the
                                ' selected sale through rodapeVendaOrigem.
                                frm.rodapeCodigoContraVenda.Text = "Novo"
                                frm.rodapeActividade.Text = "PS"
                                frm.rodapeVendaOrigem.Text = CodigoFactura
                                frm.ShowDialog()
                            Else
                                Dim Msg1 As String = "NOTAMOS QUE EXISTE UMA FACTURA ABERTA!"
                                Dim Msg2 As String = "Por favor, cancelar ou concluí-la primeiro."
                                Dim Msg3 As String = Chr(13) & Chr(10) & Chr(13) & Chr(10) & "Deseja abrir e concluí-la?"
                                Dim Msg4 As String = Msg1 & Chr(13) & Chr(10) & Msg2 & Msg3
                                Dim Resposta3 As Boolean = MessageBox.Show(Msg4, "JALNEVAN/Notificação", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes

                                If Resposta3 = True Then
                                    CONCLUIR_UMA_VENDA_ABERTA()
                                End If

                            End If

                            ' Reloads after either path, whether the dialog was shown or the user
                            ' was offered the unfinished sale.
                            CARREGAR_TODAS_VENDAS()
                        Else
                            'Já não podemos
                            Dim Msg1 As String
                            Msg1 = "Esta factura não pode gerar nova nota de crédito!" & Chr(13) & Chr(10) _
                & "Porque já foi totalmente rectificada."
                            MessageBox.Show(Msg1, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                        End If
                    Else
                        'Quer DIzer que já está anulada
                        Dim Msg1 As String
                        Msg1 = "Este documento não pode gerar nota de crédito!" & Chr(13) & Chr(10) _
            & "Motivo: Já se encontra anulado"
                        MessageBox.Show(Msg1, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End If
                Else

                    Dim Msg As String = EU2.Adjectivo & "Por favor seleccione um documento!"
                    MessageBox.Show(Msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If
            Else
                Dim data2 As String = Microsoft.VisualBasic.Left(Now.Date.Date, 10)
                Dim data1 As String = Microsoft.VisualBasic.Left(Data_do_Ultimo_documento, 10)

                Dim Msg3 As String
                Msg3 = "A data do sistema está anterior à data da emissão do último documento." & Chr(13) & Chr(10)
                Dim Msg31 As String
                Msg31 = Chr(13) & Chr(10) & "Data actual do sistema: " & data2 & Chr(13) & Chr(10)
                Dim Msg32 As String
                Msg32 = "Data do Último documento: " & data1 & Chr(13) & Chr(10) & Chr(13) & Chr(10)
                Dim Msg33 As String
                Msg33 = "Portanto, só poderá continuar a registar documentos após [: " & data1 & "]"
                Dim Msg34 As String
                Msg34 = Msg3 & Msg31 & Msg32 & Msg33
                MessageBox.Show(Msg34, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If

        End If



    End Sub


    ''' <summary>
    ''' Same "AderiuNaFE" gate as the other issuing buttons, leading to EMITIR_NOTA_DE_CREDITO.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        Dim aderiuAfacturacaoElectronica As Boolean = New Lanrobex.ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("AderiuNaFE")

        If Not aderiuAfacturacaoElectronica Then
            EMITIR_NOTA_DE_CREDITO()

        Else

            Dim Msg1 As String = "NOTAMOS QUE JÁ ADERIU À FACTURAÇÃO ELECTRÓNICA!" & Chr(13) & Chr(10) & Chr(13) & Chr(10)
            Dim Msg2 As String() = New String() {"Esta operação só deve ser feita no Aplicativo de Facturação Electrónica!"}
            Dim Msg3 As String = Msg2(0)
            Dim Msg4 As String = Msg1 & Msg3
            MessageBox.Show(Msg4, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)


        End If

    End Sub


    ''' <summary>
    ''' Runs the name search on every text change, including when the box is cleared, so an empty
    ''' text still runs a query with an empty filter.
    ''' </summary>
    Private Sub textoPesquisaNome_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles textoPesquisaNome.TextChanged
        CARREGAR_VENDAS_POR_APELIDO_DO_CLIENTE()
    End Sub

    ''' <summary>
    ''' The number search runs only when Enter is pressed, so typing alone does not query.
    ''' </summary>
    Private Sub textoPesquisaNumeroFactura_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles textoPesquisaNumeroFactura.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            CARREGAR_VENDAS_POR_NUMERO_DA_FACTURA()
        End If

    End Sub

    ''' <summary>
    ''' Menu entry that reuses Button3_Click and its "AderiuNaFE" check.
    ''' </summary>
    Private Sub NofaFacturaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NofaFacturaToolStripMenuItem.Click
        Button3_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Menu entry that reuses Button5_Click and its "AderiuNaFE" check.
    ''' </summary>
    Private Sub NovaNotaDeCréditoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NovaNotaDeCréditoToolStripMenuItem.Click
        Button5_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Calls EMITIR_RECIBO directly, with no "AderiuNaFE" check on this path.
    ''' </summary>
    Private Sub EmitirReciboToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmitirReciboToolStripMenuItem.Click
        EMITIR_RECIBO()
    End Sub

    ''' <summary>
    ''' Button and menu item share VER_DETALHES_DE_PAGAMENTO.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        VER_DETALHES_DE_PAGAMENTO()
    End Sub

    Private Sub VERDETALHESDEPAGAMENTOToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VERDETALHESDEPAGAMENTOToolStripMenuItem.Click
        VER_DETALHES_DE_PAGAMENTO()
    End Sub

    ''' <summary>
    ''' Menu entry for ANULAR_VENDA and its chain of checks.
    ''' </summary>
    Private Sub AnularEsteDocumentoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnularEsteDocumentoToolStripMenuItem.Click
        ANULAR_VENDA()
    End Sub

    ''' <summary>
    ''' Opens FrmNotaDeCobranca for a single selected document whose type is not "FR", after the
    ''' till check, then reloads the grid.
    ''' </summary>
    Private Sub EmitirAvisoDeCobrançaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmitirAvisoDeCobrançaToolStripMenuItem.Click

        Dim CaixaAberto As Boolean = ModuloExposicao.VERIFICAR_E_VALIDAR_CAIXA()

        If CaixaAberto = True Then
            If Tabela.SelectedRows().Count = 1 Then
                Dim Tipo4 As String = UCase(Tabela.SelectedRows(0).Cells(13).Value())
                ' Any type other than "FR" passes, including an empty type cell; only "FR" (any
                ' case) is refused.
                If Tipo4 <> "FR" Then
                    Dim frm As New FrmNotaDeCobranca
                    frm.ShowInTaskbar = False

                    ' Column 1 gives the sale id and column 8 the client id; the activity comes
                    ' from this form's module footer.
                    frm.rodapeCodigoVenda.Text = Tabela.SelectedRows(0).Cells(1).Value()
                    frm.rodapeCodigoCliente.Text = Tabela.SelectedRows(0).Cells(8).Value()
                    frm.rodapeCodigoActividade.Text = rodapeCodigoModulo.Text
                    frm.ShowDialog()
                    CARREGAR_TODAS_VENDAS()
                Else
                    Dim Msg14 As String
                    Msg14 = "A Factura Recibo não pode gerar Aviso de cobrança!" & Chr(13) & Chr(10) _
                        & "Apenas Facturas (FT) geram esses tipo de documento."
                    MessageBox.Show(Msg14, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                Dim Msg As String = EU2.Adjectivo & "Por favor seleccione um documento!"
                MessageBox.Show(Msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Opens the till report with the fixed activity "PSMecanica" and this form's proforma footer
    ''' text; the grid is not reloaded afterwards.
    ''' </summary>
    Private Sub botaoRelatorio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoRelatorio.Click

        Dim Relatorio As New frm013RelatorioDoCaixa
        Relatorio.rodapeActividade.Text = "PSMecanica"
        Relatorio.rodapeEhProforma.Text = Me.rodapeEhProForma.Text
        Relatorio.ShowDialog()

    End Sub
End Class
