' Lists proforma documents for a date range in a grid, colours each row by status, and opens the
' dialogs that issue, convert, annul and reprint them. Carregar_Tabela and
' Carregar_Tabela_por_nomes fetch records through VerVendasGerenteRESUMO555 and add them in a
' fixed 18-column order. Both finish with PINTAR_TABELA_INSERCAO, and every method that reads
' Tabela cells by index depends on that column order. Actions that create or change documents
' first pass VERIFICAR_E_VALIDAR_CAIXA. Issuing and converting also require that the clock is not
' earlier than MODULOSAFT.Data_do_Ultimo_documento. Most actions then show a modal form and reload
' the grid once it closes.
Imports Lanrobex
Imports Torvalor
Public Class Fz03MenuProforma
    ''' <summary>
    ''' Connection-bound data objects are created once per form instance. vd is queried by
    ''' INICIAR_NOVA_FACTURA_PROFORMA and CONCLUIR_UMA_VENDA_ABERTA for an unfinished sale, and rrSo
    ''' performs the reopening of a closed caixa.
    ''' </summary>
    Dim rr As New Lanrobex.Caixa(dalbenia.String_de_Conexao)
    Dim rrSo As New Lanrobex.CaixaIndividual(dalbenia.String_de_Conexao)
    Dim vd As New Lanrobex.VendaProf555(dalbenia.String_de_Conexao)
    Dim ff1 As New Lanrobex.ProformaDetalhes555(dalbenia.String_de_Conexao)

    Private Sub Fz03MenuProforma_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The import button's visibility follows MOstrarBotoesDeExportacao, and Button1_Click is
        ' what it triggers when pressed.
        Button1.Visible = MOstrarBotoesDeExportacao '////////<IMPORTAR DOCUMENTO>//////////////

        ' The following columns are shown only while SIGE_Estamos_em_teste is True: 1 (sale id), 7
        ' (payment state), 8 (Id_TipoDoc), 9 (client id), 10 (raw Estado), 11 (effectivated flag),
        ' 12 (SIGE code) and 17 (origin). Hidden columns still hold their values, and the action
        ' methods below read them by index.
        Tabela.Columns(1).Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Tabela.Columns(7).Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Tabela.Columns(8).Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Tabela.Columns(9).Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Tabela.Columns(10).Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Tabela.Columns(11).Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Tabela.Columns(12).Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Tabela.Columns(17).Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        ' The status strip follows the same test flag as the hidden columns.
        StatusStrip1.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste


        Call CONTROLO_DE_PRIVILEGIOS()

        ' The initial auto-size mode comes from the saved preference, and the checkbox is set to
        ' match. If setting Checked changes it, selectorAjustarTela_CheckedChanged fires and
        ' applies the same mode again.
        If NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda Then
            selectorAjustarTela.Checked = True
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else
            selectorAjustarTela.Checked = False
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        End If

        ' Both pickers start at today's date. Assigning Value raises ValueChanged when it differs
        ' from the current value, and those handlers call Carregar_Tabela, so the grid gets its
        ' first load from these assignments.
        textoDataInicio.Value = Now.Date.Date
        textoDataFim.Value = Now.Date.Date

        ' The lower bound is the installation date read through LicencaControladorACC and the
        ' upper bound is today. Neither picker can therefore select a future day or a day before
        ' installation.
        textoDataInicio.MinDate = Torvalor.LicencaControladorACC.BUSCAR_DATA_DE_INSTALACAO(String_de_Conexao)
        textoDataInicio.MaxDate = Now.Date.Date


        textoDataFim.MinDate = Torvalor.LicencaControladorACC.BUSCAR_DATA_DE_INSTALACAO(String_de_Conexao)
        textoDataFim.MaxDate = Now.Date.Date
    End Sub

    Private Sub CONTROLO_DE_PRIVILEGIOS()
    End Sub

    ''' <summary>
    ''' Colours every row of Tabela from three values the loaders wrote: column 11 (effectivated),
    ''' column 10 (raw Estado) and column 15 (display status). The first matching rule wins:
    ''' effectivated gives blue on white, an Estado of A in any case gives yellow on black, a
    ''' display status of Vencido gives red on white, and anything else gives black on white.
    ''' Example: a row that is both annulled and effectivated is painted blue, because the
    ''' effectivated test comes first.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()
        Dim dgvcs As New DataGridViewCellStyle
        ' The row count is read once before the loop, so no rows may be added or removed while
        ' painting.
        Dim Limite50 As Integer = Tabela.Rows.Count
        Dim i As Integer
        For i = 0 To Limite50 - 1 Step 1
            Dim CorDeTextoDaTabela As Color = Color.Black
            Dim CorDeFundoDaTabela As Color = Tabela.Rows(i).Cells(0).Style.BackColor
            Dim ddgg As Boolean = UCase(Tabela.Rows(i).Cells(10).Value) = "A"
            Dim Efectivada As String = CBool(Tabela.Rows(i).Cells(11).Value)
            ' Column 15 holds Estadocerto, so the Vencido text set by the loaders becomes VENCIDO
            ' after UCase and matches the test below.
            Dim Divida50 As String = UCase(Tabela.Rows(i).Cells(15).Value)


            If Efectivada Then
                CorDeTextoDaTabela = Color.Blue
                CorDeFundoDaTabela = Color.White

            ElseIf ddgg Then
                'esta venda foi anulada 
                CorDeTextoDaTabela = Color.Yellow
                CorDeFundoDaTabela = Color.Black

            Else
                'se estiver normal ( divida50= "VENCIDO")
                If Divida50 = "VENCIDO" Then
                    'Se estiver vencida
                    CorDeTextoDaTabela = Color.Red
                    CorDeFundoDaTabela = Color.White

                Else
                    'Se ainda não estiver vencida
                    CorDeTextoDaTabela = Color.Black
                    CorDeFundoDaTabela = Color.White

                End If

            End If


            'ESTADO
            Tabela.Rows(i).Cells(0).Style.ForeColor = CorDeTextoDaTabela
            ' Together with the cell 0 line above, foreground and background are written cell by
            ' cell for columns 0 through 17. This matches the 18 values each loader adds per row,
            ' so a new column needs its own lines in both blocks.
            Tabela.Rows(i).Cells(1).Style.ForeColor = CorDeTextoDaTabela
            Tabela.Rows(i).Cells(2).Style.ForeColor = CorDeTextoDaTabela
            Tabela.Rows(i).Cells(3).Style.ForeColor = CorDeTextoDaTabela
            Tabela.Rows(i).Cells(4).Style.ForeColor = CorDeTextoDaTabela
            Tabela.Rows(i).Cells(5).Style.ForeColor = CorDeTextoDaTabela
            Tabela.Rows(i).Cells(6).Style.ForeColor = CorDeTextoDaTabela
            Tabela.Rows(i).Cells(7).Style.ForeColor = CorDeTextoDaTabela
            Tabela.Rows(i).Cells(8).Style.ForeColor = CorDeTextoDaTabela
            Tabela.Rows(i).Cells(9).Style.ForeColor = CorDeTextoDaTabela
            Tabela.Rows(i).Cells(10).Style.ForeColor = CorDeTextoDaTabela
            Tabela.Rows(i).Cells(11).Style.ForeColor = CorDeTextoDaTabela
            Tabela.Rows(i).Cells(12).Style.ForeColor = CorDeTextoDaTabela
            Tabela.Rows(i).Cells(13).Style.ForeColor = CorDeTextoDaTabela
            Tabela.Rows(i).Cells(14).Style.ForeColor = CorDeTextoDaTabela
            Tabela.Rows(i).Cells(15).Style.ForeColor = CorDeTextoDaTabela
            Tabela.Rows(i).Cells(16).Style.ForeColor = CorDeTextoDaTabela
            Tabela.Rows(i).Cells(17).Style.ForeColor = CorDeTextoDaTabela

            'PINTAR O FUNDO
            Tabela.Rows(i).Cells(0).Style.BackColor = CorDeFundoDaTabela
            Tabela.Rows(i).Cells(1).Style.BackColor = CorDeFundoDaTabela
            Tabela.Rows(i).Cells(2).Style.BackColor = CorDeFundoDaTabela
            Tabela.Rows(i).Cells(3).Style.BackColor = CorDeFundoDaTabela
            Tabela.Rows(i).Cells(4).Style.BackColor = CorDeFundoDaTabela
            Tabela.Rows(i).Cells(5).Style.BackColor = CorDeFundoDaTabela
            Tabela.Rows(i).Cells(6).Style.BackColor = CorDeFundoDaTabela
            Tabela.Rows(i).Cells(7).Style.BackColor = CorDeFundoDaTabela
            Tabela.Rows(i).Cells(8).Style.BackColor = CorDeFundoDaTabela
            Tabela.Rows(i).Cells(9).Style.BackColor = CorDeFundoDaTabela
            Tabela.Rows(i).Cells(10).Style.BackColor = CorDeFundoDaTabela
            Tabela.Rows(i).Cells(11).Style.BackColor = CorDeFundoDaTabela
            Tabela.Rows(i).Cells(12).Style.BackColor = CorDeFundoDaTabela
            Tabela.Rows(i).Cells(13).Style.BackColor = CorDeFundoDaTabela
            Tabela.Rows(i).Cells(14).Style.BackColor = CorDeFundoDaTabela
            Tabela.Rows(i).Cells(15).Style.BackColor = CorDeFundoDaTabela
            Tabela.Rows(i).Cells(16).Style.BackColor = CorDeFundoDaTabela
            Tabela.Rows(i).Cells(17).Style.BackColor = CorDeFundoDaTabela

        Next

    End Sub

    ''' <summary>
    ''' Reloads Tabela from LISTAR_VENDAS and then repaints it. The query uses the picked date
    ''' range, the effectivated checkbox, the configured product count, the current USER_NAME and
    ''' the configured due period. Rows.Clear rebuilds every row, so selection and cell styles are
    ''' lost on each reload, which is why PINTAR_TABELA_INSERCAO must run at the end.
    ''' </summary>
    Private Sub Carregar_Tabela()
        Dim DataInicio50 As Date = textoDataInicio.Value.Date
        Dim DataFim50 As Date = textoDataFim.Value.Date


        Dim Venda50 As New Lanrobex.VerVendasGerenteRESUMO555(dalbenia.String_de_Conexao)
        Dim ds As New List(Of Lanrobex.VerVendasGerenteRESUMO555)()

        Dim Login50 As String = USER_NAME

        ' No client-name text is passed here; only Carregar_Tabela_por_nomes sends
        ' textoPesquisaPorCliente.Text.
        ds = Venda50.LISTAR_VENDAS(DataInicio50, DataFim50, True, selectorEfectivados.Checked, NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_NumeroProdutos_no_menu, Login50, NÓS_GOSTAMOS.DE_EXPOSICAO.Tempo_de_Vencimendo_da_factura)


        ' i numbers the visible rows. It starts at 1, is read into FDfd before the row is tested,
        ' and grows only when a row is added. Example: for three records where the second is
        ' annulled and hidden, the shown rows are numbered 1 and 2, because the hidden record
        ' leaves i at 2 for the third.
        Dim i As Integer = 1
        Tabela.Rows.Clear()
        For Each a In ds
            Dim FDfd As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(i, 3)
            Dim Codigo As String = a.Id_Venda
            Dim Nome As String = a.None_do_Cliente
            Dim CodigoCli50 As String = a.Id_do_Cliente

            Dim Data As String = a.DataHoraVenda
            Dim Hora As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(a.Hora, 2)
            Dim Minuto As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(a.Minuto, 2)
            Dim Hora_minuto As String = Hora + "H" + Minuto

            ' Valor_Liquido is formatted with group separators and two decimals under the current
            ' culture, then the currency suffix is appended. The #,###.00 pattern has no required
            ' integer digit, so 0.5 prints as .50.
            Dim Total As String = (a.Valor_Liquido.ToString("#,###.00") + " AOA")
            ' CodigoCli takes Id_TipoDoc and goes to column 8, while the client id goes to column
            ' 9 through CodigoCli50.
            Dim CodigoCli As String = a.Id_TipoDoc
            Dim Origem As String = a.OrigemDoDocumento

            Dim TipoDoc As String = a.Nome_TipoDoc
            Dim Estado As String = a.Estado_do_Documento
            Dim EstadoPagamento As String = a.Estado_de_pagamento
            Dim CodigoDocSaft As String = a.Cod_Doc_Saft


            Dim Estadocerto As String = "---"
            ' The raw state maps to a display status case-insensitively: N or NORMAL gives Normal,
            ' A gives Anulado, and any other value keeps ---. Example: normal upper-cases to
            ' NORMAL and shows Normal.
            If UCase(Estado) = "N" Or UCase(Estado) = "NORMAL" Then Estadocerto = "Normal" Else If UCase(Estado) = "A" Then Estadocerto = "Anulado"

            Dim User As String = a.Username

            Dim DataVencimento As String = a.DataVencimento

            Dim Efectivada As Boolean = a.FoiEfectivada
            Dim nomeEFectivada As String = "kkk"
            Dim CODIGO_AGT As String = "kkk"
            Dim CODIGO_SIGE As String = "kkk"


            ' An effectivated proforma overrides the display status with Efectivada, blanks the
            ' due date and carries the AGT and SIGE codes of the real sale. Otherwise both codes
            ' are blank and the due date decides the status. The test is strictly greater than
            ' today, so a due date equal to today already yields Vencido, which replaces Normal or
            ' Anulado.
            If a.FoiEfectivada Then
                nomeEFectivada = "Efectivada"
                Estadocerto = "Efectivada"
                DataVencimento = ""
                CODIGO_AGT = a.IdVendaRealAGT
                CODIGO_SIGE = a.IdVendaRealSige
            Else
                If a.DataVencimento > Now.Date Then
                    nomeEFectivada = "Em curso"
                    CODIGO_AGT = ""
                    CODIGO_SIGE = ""
                Else
                    nomeEFectivada = "Em curso"
                    Estadocerto = "Vencido"
                    CODIGO_AGT = ""
                    CODIGO_SIGE = ""
                End If
            End If
            ' Records whose Estado is exactly A are skipped unless selectorMostrarAnulados is
            ' checked. The argument order of Rows.Add defines the column indexes read everywhere
            ' else in the form.
            If Estado <> "A" Or selectorMostrarAnulados.Checked Then
                i = i + 1
                Tabela.Rows.Add(FDfd, Codigo, CodigoDocSaft, TipoDoc, Nome, Total, Data, EstadoPagamento, CodigoCli, CodigoCli50, Estado, Efectivada, CODIGO_SIGE, CODIGO_AGT, DataVencimento, Estadocerto, User, Origem)
            Else
                'O Estado do Documento está anulado e o selectorMostrarAnulados.Checked=False
            End If
        Next
        ' Clearing the selection after each rebuild means every action that needs one selected row
        ' makes the user pick again.
        Tabela.ClearSelection()

        Call PINTAR_TABELA_INSERCAO()
    End Sub

    ''' <summary>
    ''' Builds rows the same way as Carregar_Tabela, but the records come from LISTAR_VENDAS_POR_N
    ''' with textoPesquisaPorCliente.Text as an extra argument. Any change to the row mapping must
    ''' be made in both methods to keep their columns identical.
    ''' </summary>
    Private Sub Carregar_Tabela_por_nomes()
        Dim DataInicio50 As Date = textoDataInicio.Value.Date
        Dim DataFim50 As Date = textoDataFim.Value.Date


        Dim Venda50 As New Lanrobex.VerVendasGerenteRESUMO555(dalbenia.String_de_Conexao)
        Dim ds As New List(Of Lanrobex.VerVendasGerenteRESUMO555)()

        Dim Login50 As String = USER_NAME

        ds = Venda50.LISTAR_VENDAS_POR_N(DataInicio50, DataFim50, True, selectorEfectivados.Checked, textoPesquisaPorCliente.Text, NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_NumeroProdutos_no_menu, Login50, NÓS_GOSTAMOS.DE_EXPOSICAO.Tempo_de_Vencimendo_da_factura)


        Dim i As Integer = 1
        Tabela.Rows.Clear()
        For Each a In ds
            Dim FDfd As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(i, 3)
            Dim Codigo As String = a.Id_Venda
            Dim Nome As String = a.None_do_Cliente
            Dim CodigoCli50 As String = a.Id_do_Cliente

            Dim Data As String = a.DataHoraVenda
            Dim Hora As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(a.Hora, 2)
            Dim Minuto As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(a.Minuto, 2)
            Dim Hora_minuto As String = Hora + "H" + Minuto

            Dim Total As String = (a.Valor_Liquido.ToString("#,###.00") + " AOA")
            Dim CodigoCli As String = a.Id_TipoDoc
            Dim Origem As String = a.OrigemDoDocumento

            Dim TipoDoc As String = a.Nome_TipoDoc
            Dim Estado As String = a.Estado_do_Documento
            Dim EstadoPagamento As String = a.Estado_de_pagamento
            Dim CodigoDocSaft As String = a.Cod_Doc_Saft


            Dim Estadocerto As String = "---"
            If UCase(Estado) = "N" Or UCase(Estado) = "NORMAL" Then Estadocerto = "Normal" Else If UCase(Estado) = "A" Then Estadocerto = "Anulado"

            Dim User As String = a.Username

            Dim DataVencimento As String = a.DataVencimento

            Dim Efectivada As Boolean = a.FoiEfectivada
            Dim nomeEFectivada As String = "kkk"
            Dim CODIGO_AGT As String = "kkk"
            Dim CODIGO_SIGE As String = "kkk"


            If a.FoiEfectivada Then
                nomeEFectivada = "Efectivada"
                Estadocerto = "Efectivada"
                DataVencimento = ""
                CODIGO_AGT = a.IdVendaRealAGT
                CODIGO_SIGE = a.IdVendaRealSige
            Else
                If a.DataVencimento > Now.Date Then
                    nomeEFectivada = "Em curso"
                    CODIGO_AGT = ""
                    CODIGO_SIGE = ""
                Else
                    nomeEFectivada = "Em curso"
                    Estadocerto = "Vencido"
                    CODIGO_AGT = ""
                    CODIGO_SIGE = ""
                End If
            End If
            If Estado <> "A" Or selectorMostrarAnulados.Checked Then
                i = i + 1
                Tabela.Rows.Add(FDfd, Codigo, CodigoDocSaft, TipoDoc, Nome, Total, Data, EstadoPagamento, CodigoCli, CodigoCli50, Estado, Efectivada, CODIGO_SIGE, CODIGO_AGT, DataVencimento, Estadocerto, User, Origem)
            Else
                'O Estado do Documento está anulado e o selectorMostrarAnulados.Checked=False
            End If
        Next
        Tabela.ClearSelection()

        Call PINTAR_TABELA_INSERCAO()
    End Sub

    ''' <summary>
    ''' Opens the proforma entry form only when vd reports no unfinished sale, choosing the path by
    ''' the state of NÓS_A_MINHA_CAIXA. An open caixa goes straight to the form, an existing but
    ''' closed one is offered for reopening, and a missing one prompts to open. Each path that shows
    ''' FrmPreFactura sets its type code to PP and its label to Proforma, then reloads the grid
    ''' after the modal dialog closes.
    ''' </summary>
    Private Sub INICIAR_NOVA_FACTURA_PROFORMA(ByVal Data50 As Date)
        If Not vd.EXISTE_UMA_VENDA_NAO_CONCLUIDA Then

            Dim Existe_Caixa_Aberta As Boolean = False
            Dim rr As New Lanrobex.Caixa(dalbenia.String_de_Conexao)
            Dim rr2 As New Lanrobex.Caixa(dalbenia.String_de_Conexao)
            Dim CaixaFechadaDeveSerReaberta As Boolean

            If UCase(NÓS_A_MINHA_CAIXA.EstaAberto) Then
                'O Caixa já está ABERTO
                Dim NovaVenda As New FrmPreFactura
                NovaVenda.rodapeCodigoTipoDocumento.Text = "PP"
                NovaVenda.rodapeReurente.Text = "Proforma"
                NovaVenda.ShowDialog()
                Carregar_Tabela()

            ElseIf NÓS_A_MINHA_CAIXA.Existe Then
                'O Caixa já está FECHADO

                CaixaFechadaDeveSerReaberta = MessageBox.Show("O caixa já foi fechado. Deseja reabrir?", "Controlo do caixa!", MessageBoxButtons.YesNo) = DialogResult.Yes
                If CaixaFechadaDeveSerReaberta Then
                    Dim Hora As String = ""
                    Hora = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Hour, 2)

                    Dim Minutros As String = ""
                    Minutros = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Minute, 2)

                    Dim Segundos As String = ""
                    Segundos = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Second, 2)

                    Dim Horas_minutos_e_segundos As String = Hora + ": " + Minutros + ": " + Segundos

                    Dim Codigo_da_caixa50 As String = NÓS_A_NOSA_CAIXA.Codigo_Caixa
                    ' REABRIR receives the code from NÓS_A_MINHA_CAIXA first and the one from
                    ' NÓS_A_NOSA_CAIXA second, then the proforma form opens.
                    rrSo.REABRIR(NÓS_A_MINHA_CAIXA.Codigo_Caixa, NÓS_A_NOSA_CAIXA.Codigo_Caixa)
                    Dim NovaVenda As New FrmPreFactura
                    NovaVenda.rodapeCodigoTipoDocumento.Text = "PP"
                    NovaVenda.rodapeReurente.Text = "Proforma"
                    NovaVenda.ShowDialog()
                    Carregar_Tabela()
                End If
            Else
                'O Caixa ainda não foi ABERTO 
                CaixaFechadaDeveSerReaberta = MessageBox.Show("O caixa ainda não foi aberto. Deseja abrir agora?", "Controlo do caixa!", MessageBoxButtons.YesNo) = DialogResult.Yes
                If CaixaFechadaDeveSerReaberta Then
                Else
                    ' Declining to open still lets the form appear when NÓS_A_NOSA_CAIXA reports
                    ' the state ABERTO after UCase; otherwise nothing happens.
                    If UCase(NÓS_A_NOSA_CAIXA.EstadoEmPortugues) = "ABERTO" Then
                        Dim NovaVenda As New FrmPreFactura
                        NovaVenda.rodapeCodigoTipoDocumento.Text = "PP"
                        NovaVenda.rodapeReurente.Text = "Proforma"
                        NovaVenda.ShowDialog()
                        Carregar_Tabela()
                    Else

                    End If
                End If
            End If
        Else


            ' With an unfinished sale pending, the user can only resume it. A Yes answer hands
            ' over to CONCLUIR_UMA_VENDA_ABERTA, and no new proforma is started.
            Dim rtt As String = "NOTAMOS QUE EXISTE UMA FACTURA ABERTA!"
            Dim rtt2 As String = "Por favor, cancelar ou concluí-la primeiro."
            Dim rtt3 As String = vbCrLf + vbCrLf + "Deseja abrir e concluí-la?"
            Dim reee As String = rtt + vbCrLf + rtt2 + rtt3
            Dim respostaFinal As Boolean = MessageBox.Show(reee, "JALNEVAN/Notificação", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes

            If respostaFinal Then
                CONCLUIR_UMA_VENDA_ABERTA()
            End If

        End If
    End Sub

    Private Sub CONCLUIR_UMA_VENDA_ABERTA()
        Dim vd As New Lanrobex.VendaProf555(dalbenia.String_de_Conexao)
        vd = Me.vd.BUSCAR_VENDA_QUE_ESTA_ABERTA
        If vd.OrigemDoDocumento = "P" Then
            Dim NovaVenda As New FrmTelaDeVenda2021_PP555
            NovaVenda.ShowInTaskbar = False
            ' The sale code fills both the open-sale and invoice fields. The document type and
            ' client come from the fetched sale, not from the grid.
            NovaVenda.rodapeCodigoTipoDocumento.Text = vd.Tipo_de_documento
            NovaVenda.rodapeCodigoDaVendaAberta.Text = vd.Codigo_Venda
            NovaVenda.rodapeCodigoFactura.Text = vd.Codigo_Venda
            NovaVenda.rodapeCodigoCliente.Text = vd.Codigo_Cliente
            NovaVenda.ShowDialog()
            Carregar_Tabela()
        ElseIf vd.OrigemDoDocumento = "M" Then

        ElseIf vd.OrigemDoDocumento = "I" Then

            MessageBox.Show("Esta versão não integra documentos ainda!")
        Else

            MessageBox.Show("Não foi definida a origem do documento!")
        End If
    End Sub

    ''' <summary>
    ''' Converts the single selected proforma into the type passed by the buttons (FT or FR) through
    ''' FrmConverterParaVENDA. Guards run in order: caixa validation, clock not behind the last
    ''' document date, exactly one selected row, not annulled, not yet effectivated, and no
    ''' unfinished sale in ContraVenda. Each failing guard shows a message, except a False from
    ''' VERIFICAR_E_VALIDAR_CAIXA, which ends the method with no message here.
    ''' </summary>
    Private Sub CONVERTER_PARA_FACTURA(ByVal CodigoTipoDocumento50 As String)
        If VERIFICAR_E_VALIDAR_CAIXA() Then

            ' A last document dated later than now means the clock is behind the records, and no
            ' document may be produced until it catches up; equal times are accepted.
            If MODULOSAFT.Data_do_Ultimo_documento <= Now Then

                If Tabela.SelectedRows.Count = 1 Then
                    Dim Codigo As String = Tabela.SelectedRows.Item(0).Cells(1).Value
                    Dim CodigoAGT As String = Tabela.SelectedRows.Item(0).Cells(2).Value
                    ' These reads rely on the loaders' column order: 1 is the sale id, 2 is the
                    ' Cod_Doc_Saft value passed on as the AGT code, 10 is the raw Estado and 11 is
                    ' the effectivated Boolean.
                    Dim Estado As String = Tabela.SelectedRows.Item(0).Cells(9).Value
                    ' Only the first character, upper-cased, decides annulment, so A and a both
                    ' count.
                    Dim Anulado50 As Boolean = Strings.Left(UCase(Tabela.SelectedRows.Item(0).Cells(10).Value), 1) = "A"
                    Dim Efectivada50 As Boolean = Tabela.SelectedRows.Item(0).Cells(11).Value


                    If Not Anulado50 Then
                        If Not Efectivada50 Then
                            If Not ContraVenda.EXISTE_UMA_VENDA_NAO_CONCLUIDA() Then
                                Dim Devolver As New FrmConverterParaVENDA
                                Devolver.ShowInTaskbar = False
                                ' The proforma id goes into both the entity and the pre-invoice
                                ' fields of the conversion form.
                                Devolver.rodapeCodigoTipoDocumento.Text = CodigoTipoDocumento50
                                Devolver.rodapeCodigoEntidade.Text = Codigo
                                Devolver.rodapeCodigoPreFactura.Text = Codigo
                                Devolver.rodapeCodigoPreFacturaAGT.Text = CodigoAGT
                                Devolver.rodapeNomeEntidade.Text = "Proforma"
                                Devolver.ShowDialog()
                                Carregar_Tabela()
                            Else

                                Dim rtt As String = "NOTAMOS QUE EXISTE UMA FACTURA ABERTA!"
                                Dim rtt2 As String = "Por favor, cancelar ou concluí-la primeiro."
                                Dim rtt3 As String = vbCrLf + vbCrLf + "Deseja abrir e concluí-la?"
                                Dim reee As String = rtt + vbCrLf + rtt2 + rtt3
                                Dim respostaFinal As Boolean = MessageBox.Show(reee, "JALNEVAN/Notificação", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes

                                If respostaFinal Then
                                    CONCLUIR_UMA_VENDA_ABERTA()
                                End If

                            End If
                            ' The grid reloads whichever branch ran above, so a resumed sale or a
                            ' conversion shows up at once.
                            Carregar_Tabela()
                        Else
                            Dim errr As String = "Esta Pró-forma já foi efectivada!" + vbCrLf + ""
                            MessageBox.Show(errr, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                        End If

                    Else
                        Dim errr As String = "Este documento não pode gerar nota de crédito!" + vbCrLf + "Motivo: Já se encontra anulado"
                        MessageBox.Show(errr, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End If

                Else
                    Dim eee As String = EU2.Adjectivo & "Por favor seleccione um documento!"
                    MessageBox.Show(eee, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If

            Else
                ' Both dates are cut to the first ten characters of their text form for the
                ' message. The message then quotes the last document date as the day from which
                ' issuing may resume.
                Dim Hoje_a3 As String = Strings.Left(Now.Date.Date, 10)
                Dim Hoje_a4 As String = Strings.Left(MODULOSAFT.Data_do_Ultimo_documento, 10)

                Dim A2 As String = "A data do sistema está anterior à data da emissão do último documento." + vbCrLf

                Dim a1 As String = vbCrLf + "Data actual do sistema: " + Hoje_a3 + vbCrLf

                Dim UltimoDocumentoData As String = "Data do Último documento: " + Hoje_a4 + vbCrLf + vbCrLf
                Dim a2a2 As String = "Portanto, só poderá continuar a registar documentos após [: " + Hoje_a4 + "]"

                MessageBox.Show(A2 + a1 + UltimoDocumentoData + a2a2, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the proforma viewer as a first copy (1ª) with the configured copy count, but only when
    ''' TAMANHO_PP_MERCADORIA upper-cases to GRANDE. Any other size leaves the method without
    ''' output.
    ''' </summary>
    Private Sub FACTURA_SEGUNDA_VIA_SEM_TEXTO()
        If Tabela.SelectedRows.Count = 1 Then
            Dim Codigo As String = Tabela.SelectedRows.Item(0).Cells(6).Value
            Dim Codigo1 As String = Tabela.SelectedRows.Item(0).Cells(1).Value
            Dim ModeloPP As String = Tabela.SelectedRows.Item(0).Cells(9).Value
            Dim ModeloFF As String

            ModeloFF = (ModeloFF = NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_PP_MERCADORIA)
            Dim numeroDeCopias50 As Integer = NÓS_GOSTAMOS.DE_FACTURAS.FACTURA_NumeroDeCopias

            If UCase(NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_PP_MERCADORIA) = "GRANDE" Then
                Dim Venda As New FrmProformaView2023
                Venda.rodapeActividade.Text = "VD"
                Venda.rodapeCodigoFactura.Text = Codigo
                Venda.rodapeVia.Text = "1ª"
                Venda.rodapeModelo.Text = ModeloFF
                Venda.rodapeCodigoTipoDocumento.Text = ModeloPP


                ' One viewer instance is reused. Each pass sets the copy number, from 1 up to
                ' FACTURA_NumeroDeCopias, and shows the form modally, so copy n+1 appears only
                ' after copy n is closed. A count of zero or less shows nothing.
                For ii = 0 To numeroDeCopias50 - 1 Step +1
                    'Controlando o numero de duplicidades
                    Venda.RodapeNumeroDaDuplicidade.Text = ii + 1
                    Venda.ShowDialog()
                Next

            Else

            End If

        Else
            Dim ee As String = "Por favor seleccione um documento!"

            MessageBox.Show(ee, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Reprints the selected proforma as a second copy (2ª) in FrmProformaView2023. It passes the
    ''' sale id from column 1, the configured model, and the Id_TipoDoc from column 8 as the
    ''' document type code. It runs only for size GRANDE or A4 after UCase; any other size returns
    ''' silently.
    ''' </summary>
    Private Sub FACTURA_SEGUNDA_VIA()
        If Tabela.SelectedRows.Count = 1 Then
            Dim Codigo As String = Tabela.SelectedRows.Item(0).Cells(1).Value
            Dim ModeloPP As String = Tabela.SelectedRows.Item(0).Cells(8).Value
            Dim ModeloFF As String = "Nenhum"
            ModeloFF = NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_PP_MERCADORIA
            Dim numeroDeCopias50 As Integer = NÓS_GOSTAMOS.DE_FACTURAS.FACTURA_NumeroDeCopias

            If UCase(NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_PP_MERCADORIA) = "GRANDE" Or UCase(NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_PP_MERCADORIA) = "A4" Then
                Dim Venda As New FrmProformaView2023
                Venda.rodapeActividade.Text = "VD"
                Venda.rodapeCodigoFactura.Text = Codigo
                Venda.rodapeVia.Text = "2ª"
                Venda.rodapeModelo.Text = ModeloFF
                Venda.rodapeCodigoTipoDocumento.Text = ModeloPP


                ' The same form is shown once per configured copy, numbered 1 to n. With 2 copies
                ' the user closes it twice, seeing copy number 1 and then 2.
                For ii = 0 To numeroDeCopias50 - 1 Step +1
                    'Controlando o numero de duplicidades
                    Venda.RodapeNumeroDaDuplicidade.Text = ii + 1
                    Venda.ShowDialog()
                Next
            Else

            End If


        Else
            Dim ee As String = EU2.Adjectivo & "Por favor seleccione um documento!"

            MessageBox.Show(ee, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub


    Private Sub opcaoFactura_Click(sender As Object, e As EventArgs) Handles opcaoFactura.Click
        Call FACTURA_SEGUNDA_VIA
    End Sub


    Private Sub opcaoRecarregar_Click(sender As Object, e As EventArgs) Handles opcaoRecarregar.Click
        Call Carregar_Tabela()
    End Sub

    ''' <summary>
    ''' Each picker change reloads through Carregar_Tabela, which shows unfiltered rows until the
    ''' search text is edited again.
    ''' </summary>
    Private Sub textoDataInicio_ValueChanged(sender As Object, e As EventArgs) Handles textoDataInicio.ValueChanged
        Call Carregar_Tabela()
    End Sub

    Private Sub textoDataFim_ValueChanged(sender As Object, e As EventArgs) Handles textoDataFim.ValueChanged
        Call Carregar_Tabela()
    End Sub

    Private Sub selectorMostrarAnulados_CheckedChanged(sender As Object, e As EventArgs) Handles selectorMostrarAnulados.CheckedChanged
        Call Carregar_Tabela()
    End Sub

    ''' <summary>
    ''' Annuls the selected proforma through FrmVendaAnulador. It requires caixa validation, one
    ''' selected row, a document date not later than today, a raw Estado other than A, and a
    ''' confirmation. The date is parsed from column 6 with CDate, the ids come from columns 1 and
    ''' 2, and the type code is fixed to PP.
    ''' </summary>
    Private Sub ANULAR_VENDA()
        If VERIFICAR_E_VALIDAR_CAIXA() Then


            If Tabela.SelectedRows.Count = 1 Then
                Dim DataDoDocumento As Date = CDate(Tabela.SelectedRows.Item(0).Cells(6).Value)
                Dim Hoje As Date = Now.Date

                If DataDoDocumento <= Hoje Then
                    ' o documento pertence ao dia, mas continua com possabilidade de
                    '...anulação

                    Dim Estado As String = Tabela.SelectedRows.Item(0).Cells(10).Value
                    ' The match on A here is exact and case-sensitive, unlike the first-letter
                    ' upper-case test in CONVERTER_PARA_FACTURA.
                    If Not Estado = "A" Then
                        ' a factura não foi anulada. Tempo de ANULA-LA
                        Dim adasdasd As String = "Tem certeza de que deseja anular esta Pró-forma?"
                        If MessageBox.Show(adasdasd, "JALNEVAN/Notificação!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                            Dim CODIGO As String = Tabela.SelectedRows.Item(0).Cells(1).Value
                            Dim COD_DOC_SAFT As String = Tabela.SelectedRows.Item(0).Cells(2).Value
                            Dim VendasAnulador As New FrmVendaAnulador
                            VendasAnulador.rodapeIdVenda.Text = CODIGO
                            VendasAnulador.rodaeIdDocAGT.Text = COD_DOC_SAFT
                            VendasAnulador.rodapeCodigoTipoDocumento.Text = "PP"
                            VendasAnulador.rodapeActividade.Text = "Venda"
                            VendasAnulador.ShowDialog()
                            Carregar_Tabela()
                        End If
                    Else
                        ' a factura já foi anulada 
                        Dim errr As String = "Esta Pró-forma já foi anulada!"
                        MessageBox.Show(errr, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                Else
                    '<documento com data posterior à de HOJE>
                    'Não será permitido anular documentos numa data anterior à da sua emissão

                    Dim Hoje_a3 As String = Strings.Left(Hoje, 10)
                    Dim Hoje_a4 As String = Strings.Left(DataDoDocumento, 10)


                    Dim A22 As String = "Um documento não pode ser anulado numa" + vbCrLf + "data anterior à data da sua emissão" + vbCrLf

                    Dim a44 As String = vbCrLf + "Data actual do sistema: " + Hoje_a3 + vbCrLf

                    Dim UltimoDocumentoData As String = "Data do documento: " + Hoje_a4 + vbCrLf + vbCrLf
                    Dim a2koko As String = A22 + a44 + UltimoDocumentoData
                    MessageBox.Show(a2koko, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    '</documento com data posterior à de HOJE>
                End If
            Else

                Dim a As String = EU2.Adjectivo + "Por favor seleccione um documento!"
                MessageBox.Show(a, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If

        End If
    End Sub

    Private Sub VER_RELATORIO()
        Dim relati As New F02RelatVendaProfCx555
        relati.rodapeInicio.Text = Now.Date
        relati.rodapeFim.Text = Now.Date
        relati.rodapeUsuarioMesmo.Text = "Todos"
        relati.rodapeDiasVencimento.Text = NÓS_GOSTAMOS.DE_EXPOSICAO.Tempo_de_Vencimendo_da_factura
        relati.ShowDialog()
    End Sub

    ''' <summary>
    ''' Issues a new proforma dated today when the caixa validates and the clock is not behind the
    ''' last document. The Not(...&gt;...) test equals the &lt;= used in CONVERTER_PARA_FACTURA, so
    ''' equal times pass.
    ''' </summary>
    Private Sub EMITIR_NOVA_FACTURA_PROFORMA()
        If VERIFICAR_E_VALIDAR_CAIXA() Then

            If Not (MODULOSAFT.Data_do_Ultimo_documento > Now) Then
                INICIAR_NOVA_FACTURA_PROFORMA(Now.Date)
            Else
                Dim Hoje_a3 As String = Strings.Left(Now.Date.Date, 10)
                Dim Hoje_a4 As String = Strings.Left(MODULOSAFT.Data_do_Ultimo_documento, 10)

                Dim A22 As String = "A data do sistema está anterior à data da emissão do último documento." + vbCrLf

                Dim a44 As String = vbCrLf + "Data actual do sistema: " + Hoje_a3 + vbCrLf

                Dim UltimoDocumentoData As String = "Data do Último documento: " + Hoje_a4 + vbCrLf + vbCrLf
                Dim a2koko As String = "Portanto, só poderá continuar a registar documentos após [: " + Hoje_a4 + "]"
                Dim a2kokoFinal As String = A22 + a44 + UltimoDocumentoData + a2koko
                MessageBox.Show(a2kokoFinal, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    Private Sub botaoAnular_Click(sender As Object, e As EventArgs) Handles botaoAnular.Click
        Call ANULAR_VENDA()
    End Sub

    Private Sub itemAnularVenda_Click(sender As Object, e As EventArgs) Handles itemAnularVenda.Click
        Call ANULAR_VENDA()
    End Sub

    Private Sub ItemRelatorio_Click(sender As Object, e As EventArgs) Handles ItemRelatorio.Click
        Dim relati As New F02RelatVendaProfCx555
        relati.ShowDialog()
    End Sub

    Private Sub botaoFacturaRecibo_Click(sender As Object, e As EventArgs)
        EMITIR_NOVA_FACTURA_RECIBO()
    End Sub

    Private Sub botaoSegundaVia_Click(sender As Object, e As EventArgs) Handles botaoSegundaVia.Click
        FACTURA_SEGUNDA_VIA()
    End Sub

    ''' <summary>
    ''' Switches between sizing columns to their displayed cells and fixed widths. This handler does
    ''' not write the choice back to M1_A_tabela_Cexto_Nas_telas_de_Venda.
    ''' </summary>
    Private Sub selectorAjustarTela_CheckedChanged(sender As Object, e As EventArgs) Handles selectorAjustarTela.CheckedChanged
        If selectorAjustarTela.Checked Then
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells

        Else
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        End If
    End Sub

    ''' <summary>
    ''' Both FT buttons and both FR buttons share CONVERTER_PARA_FACTURA and differ only in the type
    ''' code they pass.
    ''' </summary>
    Private Sub botaoFactura3_Click(sender As Object, e As EventArgs) Handles botaoFactura3.Click
        CONVERTER_PARA_FACTURA("FT")
    End Sub

    Private Sub botaoProforma_Click(sender As Object, e As EventArgs) Handles botaoProforma.Click
        EMITIR_NOVA_FACTURA_PROFORMA()
    End Sub

    Private Sub botaoFactura2_Click(sender As Object, e As EventArgs) Handles botaoFactura2.Click
        CONVERTER_PARA_FACTURA("FT")
    End Sub

    Private Sub botaoFacturaRecibo3_Click(sender As Object, e As EventArgs) Handles botaoFacturaRecibo3.Click
        CONVERTER_PARA_FACTURA("FR")
    End Sub

    Private Sub botaoFacturaRecibo2_Click(sender As Object, e As EventArgs) Handles botaoFacturaRecibo2.Click
        CONVERTER_PARA_FACTURA("FR")
    End Sub

    ''' <summary>
    ''' Every keystroke reruns the name-based query, while the other filters reload through
    ''' Carregar_Tabela and ignore this text.
    ''' </summary>
    Private Sub textoPesquisaPorCliente_TextChanged(sender As Object, e As EventArgs) Handles textoPesquisaPorCliente.TextChanged
        Call Carregar_Tabela_por_nomes()
    End Sub

    Private Sub selectorEfectivados_CheckedChanged(sender As Object, e As EventArgs) Handles selectorEfectivados.CheckedChanged
        Call Carregar_Tabela()
    End Sub

    ''' <summary>
    ''' After caixa validation, opens the FR sale screen with client 0 and fixed text in the
    ''' imported pre-sale and open-sale fields. Unlike the other actions, it does not reload the
    ''' grid afterwards.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If VERIFICAR_E_VALIDAR_CAIXA() Then
            Dim NovaVenda As New FrmTelaDeVenda2021_FR
            NovaVenda.ShowInTaskbar = False
            NovaVenda.rodapeCodigoTipoDocumento.Text = "FR"
            NovaVenda.rodapeCodigoCliente.Text = "0"

            NovaVenda.rodapeCodigoPreVendaImportada.Text = "xxxxxxxxxxxxx"
            NovaVenda.rodapeCodigoDaVendaAberta.Text = "Vazio"


            NovaVenda.ShowDialog()

        End If
    End Sub


    ''' <summary>
    ''' The toolbar button and the menu item below both open the preset report through
    ''' VER_RELATORIO.
    ''' </summary>
    Private Sub botaoRelatorio_Click(sender As Object, e As EventArgs) Handles botaoRelatorio.Click
        VER_RELATORIO()
    End Sub

    Private Sub RelatórioGeralToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RelatórioGeralToolStripMenuItem.Click
        VER_RELATORIO()
    End Sub
End Class
