' Windows Forms screen that lists order notes (type "NE") for a date range and lets the user
' create, convert, reprint and annul them. LISTAR_TODAS_ENCOMENDAS is the one refresh path: the
' filter controls and most actions that open a dialog call it afterwards. It rebuilds the grid
' from VerEncomendaGerenteRESUMO444.LISTAR_VENDAS, then PINTAR_TABELA_INSERCAO colours the rows.
' The painter, ANULAR_VENDA and CONVERTER_PARA_FACTURA read the selected row by fixed column
' index, so they all depend on the value order in Tabela.Rows.Add. Creating or converting a
' document first requires that no unfinished sale exists; otherwise the user is offered
' CONCLUIR_UMA_VENDA_ABERTA, which reopens the pending sale in the screen that matches its origin.
Imports Lanrobex
Imports Torvalor
Imports Torvalor.Converter
Imports Torvalor.Tempo

Public Class Fz03MenuEncomenda444
    ''' <summary>
    ''' Form-level data objects built on the shared connection string. Several methods declare a
    ''' local named rr that hides this field. rrSo is used only to reopen a closed cash box. vd
    ''' answers whether an unfinished sale exists and fetches it.
    ''' </summary>
    Private rr As New Caixa(dalbenia.String_de_Conexao)
    Private rrSo As New CaixaIndividual(dalbenia.String_de_Conexao)
    Private vd As New Encomenda444(dalbenia.String_de_Conexao)
    Private ff1 As New EncomendaDetalhes444(dalbenia.String_de_Conexao)

    ''' <summary>
    ''' Columns 1 and 7 to 12 and the status strip are shown only when the test flag is set; the
    ''' grid still fills those columns, because other methods read them by index.
    ''' </summary>
    Private Sub Fz03MenuEncomenda444_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LinkLabel1.Visible = MOstrarBotoesDeExportacao
        Tabela.Columns(1).Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Tabela.Columns(7).Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Tabela.Columns(8).Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Tabela.Columns(9).Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Tabela.Columns(10).Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Tabela.Columns(11).Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Tabela.Columns(12).Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        StatusStrip1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        CONTROLO_DE_PRIVILEGIOS()
        If NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda = True Then
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        End If
        ' Assigning the date pickers raises their ValueChanged handlers when the value actually
        ' changes, and each handler reloads the grid, so the list can be loaded more than once
        ' before the explicit call below.
        textoDataInicio.Value = Now.Date.Date
        textoDataFim.Value = Now.Date.Date
        ' An empty filter lists every order in today's range; the name filter is applied only from
        ' the search box.
        LISTAR_TODAS_ENCOMENDAS("")
    End Sub
    Private Sub CONTROLO_DE_PRIVILEGIOS()

    End Sub
    ''' <summary>
    ''' Colours each row from the values LISTAR_TODAS_ENCOMENDAS placed in it, so it must run after
    ''' the grid is filled. Text colour: blue when the instalment value (column 7) is zero or less,
    ''' or the efectivated flag (column 13) is set; green when the instalment value differs from the
    ''' net value (column 5); red when they are equal. Annulled rows (column 12 = "A") become yellow
    ''' on black and override these colours.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()
        Dim linha As Integer

        Dim CorLinha As New DataGridViewCellStyle
        Dim CorFundo As Color

        Dim CorLetra As Color
        Dim Linhas As Integer = Tabela.Rows.Count
        Dim Vindo_Da_Factura_fecho_indevido As Boolean

        Dim Valor_pago_parceialmente As String
        Dim Valor_Liq_Pagmt As String
        Dim Prestacoes_Restantes As String
        Dim Valor_Pagmt_Prest_Anteriores As String
        Dim FoiEliminada As Boolean

        For linha = 0 To Linhas - 1
            CorLetra = Color.Black
            ' The background starts from the first cell's current colour, so a row keeps its
            ' existing background unless it is annulled.
            CorFundo = Tabela.Rows(linha).Cells(0).Style.BackColor

            Vindo_Da_Factura_fecho_indevido = CBool(UCase(Tabela.Rows(linha).Cells(12).Value) = "A")
            ' Dots are removed before CDbl so an amount shown with dot group separators parses as
            ' one number. The results are stored in String variables, so the later comparisons
            ' work on their text.
            Valor_Pagmt_Prest_Anteriores = CDbl(Tabela.Rows(linha).Cells(5).Value.ToString.Replace(".", ""))
            Valor_Liq_Pagmt = CDbl(Tabela.Rows(linha).Cells(6).Value.ToString.Replace(".", "")) 'Pago
            Valor_pago_parceialmente = CDbl(Tabela.Rows(linha).Cells(7).Value.ToString.Replace(".", ""))
            ' Column 19 holds the day count computed against the due date when the row was built.
            Prestacoes_Restantes = CInt(Tabela.Rows(linha).Cells(19).Value)
            ' Despite the variable name, column 13 is where LISTAR_TODAS_ENCOMENDAS stores the
            ' efectivated flag (DocEfectivado).
            FoiEliminada = CBool(Tabela.Rows(linha).Cells(13).Value)

            If Valor_pago_parceialmente <= 0 Or FoiEliminada = True Then
                CorLetra = Color.Blue
            ElseIf Valor_pago_parceialmente <> Valor_Pagmt_Prest_Anteriores Then
                CorLetra = Color.Green ' Pago parcialmente
            Else
                CorLetra = Color.Red
            End If

            If Vindo_Da_Factura_fecho_indevido = True Then
                CorLetra = Color.Yellow
                CorFundo = Color.Black
            End If
            Tabela.Rows(linha).Cells(0).Style.ForeColor = CorLetra
            Tabela.Rows(linha).Cells(1).Style.ForeColor = CorLetra
            Tabela.Rows(linha).Cells(2).Style.ForeColor = CorLetra
            Tabela.Rows(linha).Cells(3).Style.ForeColor = CorLetra
            Tabela.Rows(linha).Cells(4).Style.ForeColor = CorLetra
            Tabela.Rows(linha).Cells(5).Style.ForeColor = CorLetra
            Tabela.Rows(linha).Cells(6).Style.ForeColor = CorLetra
            Tabela.Rows(linha).Cells(7).Style.ForeColor = CorLetra
            Tabela.Rows(linha).Cells(8).Style.ForeColor = CorLetra
            Tabela.Rows(linha).Cells(9).Style.ForeColor = CorLetra
            Tabela.Rows(linha).Cells(10).Style.ForeColor = CorLetra
            Tabela.Rows(linha).Cells(11).Style.ForeColor = CorLetra
            Tabela.Rows(linha).Cells(12).Style.ForeColor = CorLetra
            Tabela.Rows(linha).Cells(13).Style.ForeColor = CorLetra
            Tabela.Rows(linha).Cells(14).Style.ForeColor = CorLetra
            Tabela.Rows(linha).Cells(15).Style.ForeColor = CorLetra
            Tabela.Rows(linha).Cells(16).Style.ForeColor = CorLetra
            Tabela.Rows(linha).Cells(17).Style.ForeColor = CorLetra
            Tabela.Rows(linha).Cells(18).Style.ForeColor = CorLetra
            Tabela.Rows(linha).Cells(19).Style.ForeColor = CorLetra

            Tabela.Rows(linha).Cells(0).Style.BackColor = CorFundo
            Tabela.Rows(linha).Cells(1).Style.BackColor = CorFundo
            Tabela.Rows(linha).Cells(2).Style.BackColor = CorFundo
            Tabela.Rows(linha).Cells(3).Style.BackColor = CorFundo
            Tabela.Rows(linha).Cells(4).Style.BackColor = CorFundo
            Tabela.Rows(linha).Cells(5).Style.BackColor = CorFundo
            Tabela.Rows(linha).Cells(6).Style.BackColor = CorFundo
            Tabela.Rows(linha).Cells(7).Style.BackColor = CorFundo
            Tabela.Rows(linha).Cells(8).Style.BackColor = CorFundo
            Tabela.Rows(linha).Cells(9).Style.BackColor = CorFundo
            Tabela.Rows(linha).Cells(10).Style.BackColor = CorFundo
            Tabela.Rows(linha).Cells(11).Style.BackColor = CorFundo
            Tabela.Rows(linha).Cells(12).Style.BackColor = CorFundo
            Tabela.Rows(linha).Cells(13).Style.BackColor = CorFundo
            Tabela.Rows(linha).Cells(14).Style.BackColor = CorFundo
            Tabela.Rows(linha).Cells(15).Style.BackColor = CorFundo
            Tabela.Rows(linha).Cells(16).Style.BackColor = CorFundo
            Tabela.Rows(linha).Cells(17).Style.BackColor = CorFundo
            Tabela.Rows(linha).Cells(18).Style.BackColor = CorFundo
            Tabela.Rows(linha).Cells(19).Style.BackColor = CorFundo
            '....Coloração do valor Restante
            'Este valor resta impedir que o cliente feche a conta empurrando para o proximo mes
            ' Deve haver uma Especia de alerta .
            If Prestacoes_Restantes <= 2 And FoiEliminada = False And Vindo_Da_Factura_fecho_indevido = False Then
                If Prestacoes_Restantes >= 0 Then
                    CorLetra = Color.Black
                    CorFundo = Color.Orange
                Else
                    CorLetra = Color.White
                    CorFundo = Color.Red
                End If
                Tabela.Rows(linha).Cells(18).Style.ForeColor = CorLetra
                Tabela.Rows(linha).Cells(18).Style.BackColor = CorFundo
            End If
        Next
    End Sub
    ''' <summary>
    ''' Reloads the whole grid for the date range in the two pickers. Filtro50 goes to LISTAR_VENDAS
    ''' unchanged, and the efectivado checkbox decides whether efectivated documents are excluded.
    ''' The grid is cleared first, so each call fully replaces the previous rows.
    ''' </summary>
    Private Sub LISTAR_TODAS_ENCOMENDAS(ByVal Filtro50 As String)
        Dim Numeroprodutos_no_menu As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_NumeroProdutos_no_menu
        ' Row numbering starts at 1 and advances only when a row is really added, so hidden
        ' annulled rows leave no gaps. For example, the third visible row is numbered "003".
        Dim contadorLinhas As Integer = 1
        Dim Utilizador As String = EU2.USER_NAME
        Dim FALTA_REMOVER_OS_EFECTIVADOS As Boolean = True
        Dim RemoverEfectivados As String = CStr(selectorEfectivado.Checked)
        Dim ds As DateTime = textoDataInicio.Value.Date
        Dim dt As DateTime = textoDataFim.Value.Date

        Dim rr As New VerEncomendaGerenteRESUMO444(dalbenia.String_de_Conexao)
        Dim Lista As New List(Of VerEncomendaGerenteRESUMO444)
        Lista = rr.LISTAR_VENDAS(Filtro50, ds, dt, Numeroprodutos_no_menu, Utilizador, CBool(RemoverEfectivados))
        Tabela.Rows.Clear()
        For Each p In Lista
            Dim Numero_Conta As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contadorLinhas, 3)
            Dim IdVenda As String = p.Id_Venda
            Dim Nome_Cliente As String = p.None_do_Cliente
            Dim Id_Cliente As String = p.Id_do_Cliente
            Dim DataDoDocumento_String As String = p.Data_da_Venda
            Dim Hora As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(p.Hora, 2)
            Dim Minutos As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(p.Minuto, 2)
            Dim HoraMinutos As String = Hora + "H" + Minutos
            Dim Precosemiva As String
            ' Money columns are formatted for display in AOA with 4 decimals;
            ' PINTAR_TABELA_INSERCAO later parses these formatted strings back into numbers.
            Precosemiva = COLOCAR_NO_FORMATO_CLIENTE(p.Valor_Liquido, False, "AOA", 4)

            Dim TipoDeDocumento As String = p.Id_TipoDoc
            Dim Origem As String = p.OrigemDoDocumento
            Dim NomeTipoDocumento As String = p.Nome_TipoDoc
            Dim Tesouraria As String = CStr(p.LancTesouraria)
            Dim Contabilidade As String = p.LancContabilidade


            Dim Adiamento As String
            Adiamento = COLOCAR_NO_FORMATO_CLIENTE(p.Valor_PagoJa, False, "AOA", 4)

            Dim Em_Prestacoes As String
            Em_Prestacoes = COLOCAR_NO_FORMATO_CLIENTE(p.Valor_em_Kilapi, False, "AOA", 4)


            Dim EstadoDoDoc As String = p.Estado_do_Documento
            Dim EstadoDePagmto As String = p.Estado_de_pagamento
            Dim CodigoVendaAGT As String = p.Cod_Doc_Saft
            Dim DocEfectivado As Boolean = p.FoiEfectivada
            Dim Estado As String = "---"

            ' The display status depends on the document state: "N" or "NORMAL" gives "Concluído"
            ' or "Em curso" by the efectivated flag, "A" gives "Anulado", and any other state
            ' keeps "---". The UCase calls make these checks case-insensitive.
            If UCase(EstadoDoDoc) = "N" Or UCase(EstadoDoDoc) = "NORMAL" Then
                If DocEfectivado = True Then
                    Estado = "Concluído"
                Else
                    Estado = "Em curso"
                End If
            ElseIf UCase(EstadoDoDoc) = "A" Then
                Estado = "Anulado"
            End If

            Dim FacturaSIGE As String = ""
            Dim Efectivacao As String = "Em curso"
            Dim FacturaAGT As String = ""

            Dim DiaVencimento As String = Extrair_data_do_tempo(p.DataVencimento)

            ' Day count from today to the due date. PINTAR_TABELA_INSERCAO reads it back from
            ' column 19 to flag orders that are close to or past due.
            Dim Retrasado As Integer = Dias_Restantes_desta_data_para_aquela_data(Now.Date, p.DataVencimento)


            ' The real invoice codes are shown only once the order has been efectivated; otherwise
            ' both stay empty and the status stays "Em curso".
            If p.FoiEfectivada = True Then
                Efectivacao = "Efectivada"
                FacturaAGT = p.CodigoVendaRealAGT
                FacturaSIGE = p.CodigoVendaRealSIGE
            End If

            ' Annulled documents are skipped unless "show annulled" is ticked. This check compares
            ' against "A" exactly, without UCase.
            If EstadoDoDoc <> "A" Or selectorMostrarAnulados.Checked = True Then
                contadorLinhas = contadorLinhas + 1
                ' The order of these 22 values defines the column indexes that every other method
                ' uses: 1 sale id, 2 document code, 5 net, 6 already paid, 7 instalments, 8 date,
                ' 9 payment state, 12 document state, 13 efectivated, 18 due date, 19 days left,
                ' 20 treasury posting, 21 accounting posting.
                Tabela.Rows.Add(Numero_Conta, IdVenda, CodigoVendaAGT, NomeTipoDocumento, Nome_Cliente, Precosemiva, Adiamento, Em_Prestacoes, DataDoDocumento_String, EstadoDePagmto,
                                                         TipoDeDocumento, Id_Cliente, EstadoDoDoc, DocEfectivado, FacturaSIGE, FacturaAGT, Estado, Origem, DiaVencimento, Retrasado, Tesouraria, Contabilidade)
            Else

            End If
        Next
        ' Clearing the selection stops a stale first row from being treated as the user's choice
        ' by actions that require exactly one selected row.
        Tabela.ClearSelection()
        PINTAR_TABELA_INSERCAO()
    End Sub
    ''' <summary>
    ''' Opens a new order-note ("NE") pre-invoice once no unfinished sale exists, choosing the path
    ''' from the user's cash box state. If the box is open, the form opens directly. If the box
    ''' exists but is closed, the user may reopen it first. If no box exists, answering Yes does
    ''' nothing here, while answering No still opens the form when the shared box reports "ABERTO".
    ''' Every path that shows the form reloads the grid afterwards.
    ''' </summary>
    Private Sub INICIAR_NOVA_FACTURA_ENCOMENDA(ByVal Data50 As Date)
        If vd.EXISTE_UMA_VENDA_NAO_CONCLUIDA() = False Then
            Dim ResultadoInserirCaixa As Boolean = False
            Dim CaixaGeral As New Caixa(dalbenia.String_de_Conexao)
            Dim rr As New Caixa(dalbenia.String_de_Conexao)
            If CBool(UCase(NAVEGANDO.NÓS_A_MINHA_CAIXA.EstaAberto)) Then
                Dim _FzEncomenda As New FrmPreFactura()
                _FzEncomenda.rodapeCodigoTipoDocumento.Text = "NE"
                _FzEncomenda.rodapeReurente.Text = rodapeRequerente.Text
                _FzEncomenda.rodapeCodigoModulo.Text = rodapeCodigoModulo.Text
                _FzEncomenda.ShowDialog()
                LISTAR_TODAS_ENCOMENDAS("")
            ElseIf NAVEGANDO.NÓS_A_MINHA_CAIXA.Existe Then
                If MessageBox.Show("O caixa já foi fechado. Deseja reabrir?", "Controlo do caixa!", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    Dim hor As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Hour, 2)
                    Dim min As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Minute, 2)
                    Dim seg As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Second, 2)
                    Dim txt As String = hor + ": " + min + ": " + seg
                    'Me referi ao código da última caixa fechada
                    Dim UltimaCaixaFechada As String = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa
                    ' Reopens by passing the user's box code and the shared box code; the
                    ' pre-invoice form opens only after this call.
                    rrSo.REABRIR(NAVEGANDO.NÓS_A_MINHA_CAIXA.Codigo_Caixa, NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa)
                    Dim _Fz As New FrmPreFactura()
                    _Fz.rodapeCodigoTipoDocumento.Text = "NE"
                    _Fz.rodapeReurente.Text = rodapeRequerente.Text
                    _Fz.rodapeCodigoModulo.Text = rodapeCodigoModulo.Text
                    _Fz.ShowDialog()
                    LISTAR_TODAS_ENCOMENDAS("")
                End If
            Else
                If MessageBox.Show("O caixa ainda não foi aberto. Deseja abrir agora?", "Controlo do caixa!", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then

                ElseIf UCase(NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoEmPortugues) = "ABERTO" Then
                    Dim _FzEncomenda As New FrmPreFactura()
                    _FzEncomenda.rodapeCodigoTipoDocumento.Text = "NE"
                    _FzEncomenda.rodapeReurente.Text = rodapeRequerente.Text
                    _FzEncomenda.rodapeCodigoModulo.Text = rodapeCodigoModulo.Text
                    _FzEncomenda.ShowDialog()
                    LISTAR_TODAS_ENCOMENDAS("")
                End If
            End If
        Else
            Dim A01 As String = "NOTAMOS QUE EXISTE UM DOCUMENTO ABERTO!"
            Dim B02 As String = "Por favor, cancelar ou concluí-la primeiro."
            Dim C03 As String = vbCrLf & vbCrLf & "Deseja abrir e concluí-la?"
            Dim Resultado As String = A01 & vbCrLf & B02 & C03
            ' Answering No leaves the pending sale untouched and starts no new document.
            If MessageBox.Show(Resultado, "JALNEVAN/Notificação", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                CONCLUIR_UMA_VENDA_ABERTA()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fetches the single open sale and sends it to the screen that matches its origin. Origin "P"
    ''' opens the PS1 screen or the NE screen, depending on the requester code in the footer, and
    ''' passes the type, the sale code (also used as the invoice code) and the client. Origin "M"
    ''' does nothing here, "I" and any other origin only show a message.
    ''' </summary>
    Private Sub CONCLUIR_UMA_VENDA_ABERTA()
        Dim rr As New Encomenda444(dalbenia.String_de_Conexao)
        rr = vd.BUSCAR_VENDA_QUE_ESTA_ABERTA()
        If rr.OrigemDoDocumento = "P" Then
            If UCase(rodapeRequerente.Text) = "PS1" Then
                Dim Facetas As New FrmTelaDeVenda2021_SelriZo()
                Facetas.ShowInTaskbar = False
                Facetas.rodapeCodigoTipoDocumento.Text = rr.Tipo_de_documento
                Facetas.rodapeCodigoDaVendaAberta.Text = rr.Codigo_Venda
                Facetas.rodapeCodigoFactura.Text = rr.Codigo_Venda
                Facetas.rodapeCodigoCliente.Text = rr.Codigo_Cliente
                Facetas.ShowDialog()
                LISTAR_TODAS_ENCOMENDAS("")
            Else
                Dim Facetas As New FrmTelaDeVenda2021_NE()
                Facetas.ShowInTaskbar = False
                Facetas.rodapeCodigoTipoDocumento.Text = rr.Tipo_de_documento
                Facetas.rodapeCodigoDaVendaAberta.Text = rr.Codigo_Venda
                Facetas.rodapeCodigoFactura.Text = rr.Codigo_Venda
                Facetas.rodapeCodigoCliente.Text = rr.Codigo_Cliente
                Facetas.ShowDialog()
                LISTAR_TODAS_ENCOMENDAS("")
            End If

        ElseIf rr.OrigemDoDocumento = "M" Then
            'aqui vai cair automaticamente na opcao mesa
        ElseIf rr.OrigemDoDocumento = "I" Then
            MessageBox.Show("Esta versão não integra documentos ainda!")
        Else
            MessageBox.Show("Não foi definida a origem do documento!")
        End If
    End Sub
    ''' <summary>
    ''' Turns the selected order into an invoice of the given type ("FT" or "FR"). Each guard must
    ''' pass in turn: the cash check succeeds, the system clock is not before the last document's
    ''' date, exactly one row is selected, the row is neither annulled nor efectivated, and no
    ''' unfinished sale exists. Only then does FrmConverterParaVENDA open with the order's id
    ''' (column 1) and code (column 2).
    ''' </summary>
    Private Sub CONVERTER_PARA_FACTURA(ByVal CodigoTipoDocumento50 As String)
        If VERIFICAR_E_VALIDAR_CAIXA() = True Then
            If Data_do_Ultimo_documento <= Now Then
                If Tabela.SelectedRows.Count = 1 Then
                    Dim CodigoFactura As String = CStr(Tabela.SelectedRows(0).Cells(1).Value)
                    Dim CodigoFacturaJalnevan As String = CStr(Tabela.SelectedRows(0).Cells(2).Value)
                    Dim EstadoDePagamento As String = CStr(Tabela.SelectedRows(0).Cells(9).Value)
                    ' Only the first letter of column 12 is tested, so any state that starts with
                    ' "A" counts as annulled.
                    Dim Estado As Boolean = CBool(Strings.Left(UCase(Tabela.SelectedRows(0).Cells(12).Value), 1) = "A")
                    Dim FoiEfectivada As Boolean = CBool(Tabela.SelectedRows(0).Cells(13).Value)
                    If Estado = False Then
                        If FoiEfectivada = False Then
                            If ContraVenda.EXISTE_UMA_VENDA_NAO_CONCLUIDA() = False Then
                                Dim Facetas As New FrmConverterParaVENDA()
                                Facetas.ShowInTaskbar = False
                                Facetas.rodapeCodigoTipoDocumento.Text = CodigoTipoDocumento50
                                Facetas.rodapeCodigoEntidade.Text = CodigoFactura
                                Facetas.rodapeCodigoPreFactura.Text = CodigoFactura
                                Facetas.rodapeCodigoPreFacturaAGT.Text = CodigoFacturaJalnevan
                                Facetas.rodapeNomeEntidade.Text = "Encomenda"
                                ' Tells the conversion screen, as the text "True" or "False",
                                ' whether the current module code is "LAVA".
                                Facetas.rodapeEhParaServico.Text = CStr(UCase(rodapeCodigoModulo.Text) = "LAVA")
                                Facetas.ShowDialog()
                                LISTAR_TODAS_ENCOMENDAS("")
                            Else
                                Dim A01 As String = "NOTAMOS QUE EXISTE UMA FACTURA ABERTA!"
                                Dim B02 As String = "Por favor, cancelar ou concluí-la primeiro."
                                Dim C03 As String = vbCrLf & vbCrLf & "Deseja abrir e concluí-la?"
                                Dim Resultado As String = A01 & vbCrLf & B02 & C03
                                If MessageBox.Show(Resultado, "JALNEVAN/Notificação", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                                    CONCLUIR_UMA_VENDA_ABERTA()
                                End If
                            End If
                            ' This reload runs after both branches, so a successful conversion
                            ' refreshes the grid twice.
                            LISTAR_TODAS_ENCOMENDAS("")
                        ElseIf FoiEfectivada = True Then
                            Dim ProFacturaAnuladasAGT As String = "Esta factura já foi efectivada!" & vbCrLf & ""
                            MessageBox.Show(ProFacturaAnuladasAGT, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    ElseIf Estado = True Then
                        Dim ProFacturaAnuladas As String = "Este documento não pode gerar nota de crédito!" & vbCrLf & "Motivo: Já se encontra anulado"
                        MessageBox.Show(ProFacturaAnuladas, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    Dim ProfacturasNaoSeleccionadas As String = EU2.Adjectivo & "Por favor seleccione um documento!"
                    MessageBox.Show(ProfacturasNaoSeleccionadas, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                Dim DataActual1 As Date = Now
                Dim DataActualSo1 As Date = DataActual1.Date
                '....Mostrar a daata
                Dim DataActual As String = Strings.Left(DataActualSo1.Date, 10)
                Dim DataDaUltimaFactura As String = Strings.Left(Data_do_Ultimo_documento, 10)
                Dim DOCUMENTO As String = "A data do sistema está anterior à data da emissão do último documento." & vbCrLf
                Dim dataSis As String = vbCrLf & "Data actual do sistema: " & DataActual & vbCrLf
                Dim dataUltim As String = "Data do Último documento: " & DataDaUltimaFactura & vbCrLf & vbCrLf
                Dim bloqueio As String = "Portanto, só poderá continuar a registar documentos após [: " + DataDaUltimaFactura & "]"
                Dim MensagemFinal As String = DOCUMENTO + dataSis + dataUltim + bloqueio
                MessageBox.Show(MensagemFinal, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Shows the proforma view once per configured copy, numbering the copies from 1, and only when
    ''' the configured NE size is "GRANDE"; any other size does nothing. With a copy count of 0 the
    ''' loop never runs and no view appears.
    ''' </summary>
    Private Sub FACTURA_SEGUNDA_VIA_SEM_TEXTO()
        '...Pela Porta detrás...
        If Tabela.SelectedRows.Count = 1 Then
            ' the cell at the intersection of the selected row.
            Dim CodigoFactura As String = CStr(Tabela.SelectedRows(0).Cells(6).Value)
            Dim CodigoFacturaJalnevan As String = CStr(Tabela.SelectedRows(0).Cells(1).Value)
            Dim CodigoTipoDocumento As String = CStr(Tabela.SelectedRows(0).Cells(9).Value)
            'Other Propriedades phisica
            Dim ModeloPP As String = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_PP_MERCADORIA
            Dim NumeroDeCopias As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.FACTURA_NumeroDeCopias
            If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_DE_NE_MERCADORIA) = "GRANDE" Then
                Dim _Fz As New FrmProformaView2023()
                _Fz.rodapeCodigoFactura.Text = CodigoFactura
                _Fz.rodapeVia.Text = "1ª"
                _Fz.rodapeModelo.Text = ModeloPP
                _Fz.rodapeCodigoTipoDocumento.Text = CodigoTipoDocumento
                Dim contador As Integer = 0
                While contador < NumeroDeCopias
                    contador = contador + 1
                    _Fz.RodapeNumeroDaDuplicidade.Text = contador
                    ' ShowDialog is modal, so each copy opens only after the previous one is
                    ' closed, reusing the same form with the next copy number.
                    _Fz.ShowDialog()
                End While
            Else
            End If
        Else


            Dim ProfacturasNaoSeleccionadas As String = "Por favor seleccione um documento!"
            MessageBox.Show(ProfacturasNaoSeleccionadas, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Reprints the selected order through ModuloENCOMENDINHA.CARREGAR_FACTURA. Only the sale id
    ''' comes from the row (column 1); the type "VD", kind "NE", two copies and PDF flag 1 are
    ''' fixed, and size and model come from the NE configuration.
    ''' </summary>
    Private Sub FACTURA_SEGUNDA_VIA()
        '...Pela Porta detrás...
        If Tabela.SelectedRows.Count = 1 Then
            ' the cell at the intersection of the selected row.
            Dim CodigoFactura As String = CStr(Tabela.SelectedRows(0).Cells(1).Value)
            Dim CodigoFacturaJalnevan As String = CStr(Tabela.SelectedRows(0).Cells(8).Value)
            Dim CodigoTipoDocumento As String = "VD"
            Dim NumeroDeCopias As Integer = 2
            'Other Propriedades phisica
            Dim TamFact As String = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_DE_NE_MERCADORIA
            Dim ModeloPP As String = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_NE_MERCADORIA
            Dim Tipo As String = "NE"
            Dim PDF As Integer = 1

            ModuloENCOMENDINHA.CARREGAR_FACTURA(CodigoTipoDocumento, Tipo, CodigoFactura, NumeroDeCopias, TamFact, ModeloPP, PDF)
        Else
            Dim ProfacturasNaoSeleccionadas As String = EU2.Adjectivo & "Por favor seleccione um documento!"
            MessageBox.Show(ProfacturasNaoSeleccionadas, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub opcaoFactura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opcaoFactura.Click
        FACTURA_SEGUNDA_VIA()
    End Sub
    Private Sub opcaoRecarregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opcaoRecarregar.Click
        LISTAR_TODAS_ENCOMENDAS("")
    End Sub
    ''' <summary>
    ''' Both date pickers reload with an empty filter, so text typed in the client search box stops
    ''' filtering until it changes again.
    ''' </summary>
    Private Sub textoDataInicio_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoDataInicio.ValueChanged
        LISTAR_TODAS_ENCOMENDAS("")
    End Sub
    Private Sub textoDataFim_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoDataFim.ValueChanged
        LISTAR_TODAS_ENCOMENDAS("")
    End Sub
    Private Sub selectorMostrarAnulados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectorMostrarAnulados.CheckedChanged
        LISTAR_TODAS_ENCOMENDAS("")
    End Sub
    ''' <summary>
    ''' Annuls the selected order through FrmVendaAnulador after these checks: the cash check
    ''' passes, exactly one row is selected, its date (column 8) is not after today, its state
    ''' (column 12) is not "A", and column 20 (the treasury posting flag) is false. The user must
    ''' also confirm. The grid reloads only when the confirmation is accepted.
    ''' </summary>
    Private Sub ANULAR_VENDA()
        'VerificarSeCaixaGerenteEstaAberto
        If VERIFICAR_E_VALIDAR_CAIXA() = True Then
            If Tabela.SelectedRows.Count = 1 Then
                ' CDate parses the date text the grid shows, so it depends on the culture that
                ' formatted it in LISTAR_TODAS_ENCOMENDAS.
                Dim DataVenda As Date = CDate(Tabela.SelectedRows(0).Cells(8).Value)
                Dim DataActual As Date = Now.Date
                If DataVenda <= DataActual Then
                    Dim Vindo_Da_Factura_fecho_indevido As String
                    Vindo_Da_Factura_fecho_indevido = CStr(Tabela.SelectedRows(0).Cells(12).Value)
                    If Vindo_Da_Factura_fecho_indevido <> "A" Then
                        Dim FoiEliminada As Boolean
                        Dim FoiConvertidaEmNC As Boolean
                        ' Column 20 holds LancTesouraria from the listing, which is why a true
                        ' value is reported as already posted to the treasury.
                        FoiEliminada = CBool(Tabela.SelectedRows(0).Cells(20).Value)
                        FoiConvertidaEmNC = CBool(Tabela.SelectedRows(0).Cells(21).Value)
                        If FoiEliminada = False Then
                            Dim ConfirmacaoDeEliminacao As String = "Tem certeza de que deseja anular esta Nota de encomenda?"
                            If MessageBox.Show(ConfirmacaoDeEliminacao, "JALNEVAN/Notificação!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                                'the cell at the intersection of the selected row.
                                Dim CodigoFactura As String = CStr(Tabela.SelectedRows(0).Cells(1).Value)
                                Dim CodigoFacturaJALNEVAN As String = CStr(Tabela.SelectedRows(0).Cells(2).Value)
                                Dim Facetas As New FrmVendaAnulador()
                                Facetas.rodapeIdVenda.Text = CodigoFactura
                                Facetas.rodaeIdDocAGT.Text = CodigoFacturaJALNEVAN
                                Facetas.rodapeCodigoTipoDocumento.Text = "NE"
                                Facetas.rodapeActividade.Text = "Enco"
                                Facetas.ShowDialog()
                                LISTAR_TODAS_ENCOMENDAS("")
                            End If
                        Else
                            Dim ConfirmacaoDeEliminacao As String = "Esta Nota de encomenda não pode ser anulada agora," & vbCrLf & "Porque já foi lançada na tesouraria!"
                            MessageBox.Show(ConfirmacaoDeEliminacao, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    Else
                        Dim ConfirmacaoDeEliminacao As String = "Esta Nota de encomenda já foi anulada!"
                        MessageBox.Show(ConfirmacaoDeEliminacao, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    '....Mostrar a daata
                    Dim DataActual01 As String = Strings.Left(DataActual, 10)
                    Dim DataVenda01 As String = Strings.Left(DataVenda, 10)
                    Dim DOCUMENTO As String = "Um documento não pode ser anulado numa" & vbCrLf & "data anterior à data da sua emissão" & vbCrLf
                    Dim dataSis As String = vbCrLf & "Data actual do sistema: " & DataActual01 & vbCrLf
                    Dim dataUltim As String = "Data do documento: " & DataVenda01 & vbCrLf & vbCrLf
                    Dim MensagemFinal As String = DOCUMENTO + dataSis + dataUltim
                    MessageBox.Show(MensagemFinal, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                Dim ProDocumentosNaoSeleccionado As String = EU2.Adjectivo & "Por favor seleccione um documento!"
                MessageBox.Show(ProDocumentosNaoSeleccionado, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

    End Sub
    Private Sub botaoRelatorio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoRelatorio.Click
        Dim Facetas As New F02RelatorioEncoCx44()
        Facetas.ShowDialog()
    End Sub
    ''' <summary>
    ''' Opens a sale screen for "VD" or "FR" when no unfinished sale exists and the shared cash box
    ''' is "ABERTO". In "SIMPLES" screen mode it only reloads the grid. "FT" and unknown types get a
    ''' message instead of a screen. An existing open sale leads to the same offer to finish it as
    ''' elsewhere.
    ''' </summary>
    Private Sub ENTRAR_NA_TELA_DE_VENDA1(ByVal Tipo_de_documento80 As String)
        'se nao existir una venda em aberto
        'Consultando o estado do caixa
        'Verificando as config do utilizador
        'Se esta opcao, (a da tela de venda) estiver configurada para ser modo de ponto de venda, 
        'carrege a tela de venda selecionada
        'SENAO,
        'Carregue a taela de venda selecionada.
        If vd.EXISTE_UMA_VENDA_NAO_CONCLUIDA() = False Then
            If UCase(NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoEmPortugues) = "ABERTO" Then
                Dim MODO_DE_TELA_DE_VENDA As String = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TIPO_DE_TELA_DE_VENDA)

                If MODO_DE_TELA_DE_VENDA = "SIMPLES" Then
                    LISTAR_TODAS_ENCOMENDAS("")
                Else
                    If Tipo_de_documento80 = "FT" Then
                        MessageBox.Show("Esta opção é só para FR e VD")
                    ElseIf Tipo_de_documento80 = "VD" Then
                        Dim Facetas As New FrmTelaDeVenda2021_NE()
                        Facetas.ShowInTaskbar = False
                        Facetas.rodapeCodigoTipoDocumento.Text = "VD"
                        Facetas.rodapeUsername2.Text = EU2.USER_NAME
                        Facetas.ShowDialog()
                    ElseIf Tipo_de_documento80 = "FR" Then
                        Dim Facetas As New FrmTelaDeVenda2021_NE()
                        Facetas.ShowInTaskbar = False
                        Facetas.rodapeCodigoTipoDocumento.Text = "FR"
                        Facetas.rodapeUsername2.Text = EU2.USER_NAME
                        Facetas.ShowDialog()
                    Else
                        MessageBox.Show("Nenhma opção válida foi seleccionada")
                    End If
                    LISTAR_TODAS_ENCOMENDAS("")
                End If
            Else
                'o Caixa deve ser aberto
                Dim CaixaNaoAberto As String = "Não foi pssível iniciar a venda.Tente novamente"
                MessageBox.Show(CaixaNaoAberto, "Controlo do caixa!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim A01 As String = "NOTAMOS QUE EXISTE UMA FACTURA ABERTA!"
            Dim B02 As String = "Por favor, cancelar ou concluí-la primeiro."
            Dim C03 As String = vbCrLf & vbCrLf & "Deseja abrir e concluí-la?"
            Dim Resultado As String = A01 & vbCrLf & B02 & C03
            If MessageBox.Show(Resultado, "JALNEVAN/Notificação", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                CONCLUIR_UMA_VENDA_ABERTA()
            End If
        End If

    End Sub
    Private Sub INICIAR_FACTURA(ByVal Data50 As Date, ByVal Tipo_de_Documento50 As String)

    End Sub
    ''' <summary>
    ''' Applies the same clock guard as CONVERTER_PARA_FACTURA: a new order starts only when the
    ''' last document's date is not later than now. The day passed on is today's date without its
    ''' time.
    ''' </summary>
    Private Sub EMITIR_NOVA_FACTURA()
        If VERIFICAR_E_VALIDAR_CAIXA() = True Then
            If Data_do_Ultimo_documento <= Now Then
                INICIAR_NOVA_FACTURA_ENCOMENDA(Now.Date)
            Else
                '....Mostrar a daata
                Dim DataActual As String = Strings.Left(Now.Date.Date, 10)
                Dim DataDaUltimaFactura As String = Strings.Left(Data_do_Ultimo_documento, 10)
                Dim DOCUMENTO As String = "A data do sistema está anterior à data da emissão do último documento." & vbCrLf
                Dim dataSis As String = vbCrLf & "Data actual do sistema: " & DataActual & vbCrLf
                Dim dataUltim As String = "Data do Último documento: " & DataDaUltimaFactura & vbCrLf & vbCrLf
                Dim bloqueio As String = "Portanto, só poderá continuar a registar documentos após [: " + DataDaUltimaFactura & "]"
                Dim MensagemFinal As String = DOCUMENTO + dataSis + dataUltim + bloqueio
                MessageBox.Show(MensagemFinal, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    Private Sub botaoAnular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoAnular.Click
        ANULAR_VENDA()
    End Sub
    Private Sub itemAnularVenda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemAnularVenda.Click
        ANULAR_VENDA()
    End Sub
    Private Sub ItemRelatorio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemRelatorio.Click
        Dim Facetas As New F02RelatorioEncoCx44()
        Facetas.ShowDialog()
    End Sub
    Private Sub botaoFacturaRecibo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ModuloVendas.EMITIR_NOVA_FACTURA_RECIBO()
    End Sub
    Private Sub botaoSegundaVia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoSegundaVia.Click
        FACTURA_SEGUNDA_VIA()
    End Sub
    ''' <summary>
    ''' Switches between sizing columns to the visible cells and fixed widths. Load applies the same
    ''' DisplayedCells mode when the screen configuration asks for it.
    ''' </summary>
    Private Sub selectorAjustarTela_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectorAjustarTela.CheckedChanged
        If selectorAjustarTela.Checked = True Then
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        End If
    End Sub
    Private Sub botaoFactura3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoFactura3.Click
        CONVERTER_PARA_FACTURA("FT")
    End Sub
    Private Sub botaoProforma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoProforma.Click
        EMITIR_NOVA_FACTURA()
    End Sub
    Private Sub opcaoEmitirFactura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opcaoEmitirFactura.Click
        CONVERTER_PARA_FACTURA("FT")
    End Sub
    Private Sub botaoFacturaRecibo3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoFacturaRecibo3.Click
        CONVERTER_PARA_FACTURA("FR")
    End Sub
    Private Sub opcaoEmitirFacturaRecibo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opcaoEmitirFacturaRecibo.Click
        CONVERTER_PARA_FACTURA("FR")
    End Sub
    ''' <summary>
    ''' Builds a LIKE condition from the client name. Single quotes are doubled so the text stays
    ''' inside the quoted literal, for example a'b becomes a''b. The condition starts with " and "
    ''' and is passed as Filtro50 on every keystroke, so an empty box gives a pattern of '%%'.
    ''' </summary>
    Private Sub textoPesquisaPorCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoPesquisaPorCliente.TextChanged
        ' mostrar as total em que o nome do cliente for igual a...
        Dim PesquisarPor_nome = Replace(textoPesquisaPorCliente.Text, "'", "''")
        Dim Filtro As String
        Filtro = " and NomeCliente Like '%" & PesquisarPor_nome & "%'"
        Me.LISTAR_TODAS_ENCOMENDAS(Filtro)

    End Sub
    ''' <summary>
    ''' The checkbox value is converted to text and back to Boolean in LISTAR_TODAS_ENCOMENDAS
    ''' before it reaches LISTAR_VENDAS as the last argument.
    ''' </summary>
    Private Sub selectorEfectivado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectorEfectivado.CheckedChanged
        LISTAR_TODAS_ENCOMENDAS("")
    End Sub
    ''' <summary>
    ''' The link is visible only when export buttons are enabled. After the cash check it opens a
    ''' blank "FR" sale screen with client "0", a fixed placeholder for the imported pre-sale code
    ''' and "Vazio" as the open sale. It does not reload the grid afterwards.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        If VERIFICAR_E_VALIDAR_CAIXA() = True Then
            Dim Facetas As New FrmTelaDeVenda2021_FR()
            Facetas.ShowInTaskbar = False
            Facetas.rodapeCodigoTipoDocumento.Text = "FR"
            Facetas.rodapeCodigoCliente.Text = "0"
            Facetas.rodapeCodigoPreVendaImportada.Text = "xxxxxxxxxxxxxxxxxxxxxxxxx"
            Facetas.rodapeCodigoDaVendaAberta.Text = "Vazio"
            Facetas.ShowDialog()
        End If
    End Sub
    Private Sub GerarFacturaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GerarFacturaToolStripMenuItem.Click
        CONVERTER_PARA_FACTURA("FT")
    End Sub
End Class
