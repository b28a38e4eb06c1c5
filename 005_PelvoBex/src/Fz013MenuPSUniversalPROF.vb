' Lists service sales for a chosen date range in the grid Tabela, either normal or pro-forma
' according to the Boolean text held in rodapeEhProForma, and launches the dialogs that create,
' convert, cancel and reprint those documents. Loading the form, changing either date picker or
' toggling selectorEfecticados calls Carregar_Tabela, while typing in RichTextBox1 calls the
' client-filtered variant. Both refill the grid row by row, then refresh the cancel button and the
' row colours. The other methods read the selected row by fixed column index, so they depend on
' the column order set when rows are added. Most actions check the "AderiuNaFE" preference, the
' shared cash-register state or ModuloExposicao.VERIFICAR_E_VALIDAR_CAIXA first, and after a modal
' dialog closes many of them reload the grid to show what changed.
Imports Torvalor.RegistoDeactividadeDoUtilizador
Imports Torvalor
Imports PelvoBex.VARIAVEIS_DE_CONEXAO
Public Class Fz013MenuPSUniversalPROF
    ''' <summary>
    ''' Cash-register helper built on the shared connection string. In the shown code it is used
    ''' only to reopen a closed register before a pro-forma is created.
    ''' </summary>
    Private rrSo As Lanrobex.CaixaIndividual = New Lanrobex.CaixaIndividual(dalbenia.String_de_Conexao)
    Dim rr As Lanrobex.Caixa = New Lanrobex.Caixa(dalbenia.String_de_Conexao)


#Region "PINTORAR TABELA DE INSERÇÃO COM DIFERENTES CORES AO EFECTIVAR"
    ''' <summary>
    ''' Recolours every row's text by status. A row whose column 7 reads "Sim" gets blue for
    ''' "EFECTIVADO", red for "DOC. VENCIDO", green for "EM CURSO" and black otherwise, all taken
    ''' from column 16. A document status of "A" in column 15 overrides this with purple. Cells 0 to
    ''' 18 are recoloured, and the due-date value in column 19 keeps its default colour.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()
        Dim CelulaDaTabela As DataGridViewCellStyle = New DataGridViewCellStyle() ' Objeto para modificar 
        For Recua = 0 To Tabela.Rows.Count - 1 Step 1
            Dim corDaFonte As Color = Color.Black
            Dim clienteConfirmado As String = Tabela.Rows(Recua).Cells(1).Value
            ' UCase makes the comparisons case-insensitive, so the "Sim" written by the loaders
            ' matches "SIM". For example, confirmed "Sim" with a general status of "em curso"
            ' becomes green.
            Dim IdAGT As String = UCase(Tabela.Rows(Recua).Cells(7).Value)
            Dim LetraPRoforma As String = UCase(Tabela.Rows(Recua).Cells(15).Value)
            Dim AGTStatus As String = UCase(Tabela.Rows(Recua).Cells(16).Value)

            ' Rows that are not confirmed stay black whatever their general status says.
            If IdAGT = "SIM" Then
                If AGTStatus = "EFECTIVADO" Then
                    corDaFonte = Color.Blue
                ElseIf AGTStatus = "DOC. VENCIDO" Then
                    corDaFonte = Color.Red
                ElseIf AGTStatus = "EM CURSO" Then
                    corDaFonte = Color.Green
                Else
                    corDaFonte = Color.Black
                End If

            Else
                corDaFonte = Color.Black
            End If

            ' Checked after the status colours so that it wins. A confirmed "EFECTIVADO" row whose
            ' column 15 is "A" shows purple, not blue.
            If LetraPRoforma = "A" Then
                corDaFonte = Color.Purple
            End If

            Tabela.Rows(Recua).Cells(0).Style.ForeColor = corDaFonte
            Tabela.Rows(Recua).Cells(1).Style.ForeColor = corDaFonte
            Tabela.Rows(Recua).Cells(2).Style.ForeColor = corDaFonte
            Tabela.Rows(Recua).Cells(3).Style.ForeColor = corDaFonte
            Tabela.Rows(Recua).Cells(4).Style.ForeColor = corDaFonte
            Tabela.Rows(Recua).Cells(5).Style.ForeColor = corDaFonte
            Tabela.Rows(Recua).Cells(6).Style.ForeColor = corDaFonte
            Tabela.Rows(Recua).Cells(7).Style.ForeColor = corDaFonte
            Tabela.Rows(Recua).Cells(8).Style.ForeColor = corDaFonte
            Tabela.Rows(Recua).Cells(9).Style.ForeColor = corDaFonte
            Tabela.Rows(Recua).Cells(10).Style.ForeColor = corDaFonte
            Tabela.Rows(Recua).Cells(11).Style.ForeColor = corDaFonte
            Tabela.Rows(Recua).Cells(12).Style.ForeColor = corDaFonte
            Tabela.Rows(Recua).Cells(13).Style.ForeColor = corDaFonte
            Tabela.Rows(Recua).Cells(14).Style.ForeColor = corDaFonte
            Tabela.Rows(Recua).Cells(15).Style.ForeColor = corDaFonte
            Tabela.Rows(Recua).Cells(16).Style.ForeColor = corDaFonte
            Tabela.Rows(Recua).Cells(17).Style.ForeColor = corDaFonte
            Tabela.Rows(Recua).Cells(18).Style.ForeColor = corDaFonte

        Next
    End Sub
#End Region
#Region "CARREGAR TABELA"
    ''' <summary>
    ''' Rebuilds the grid from VerVendasServicoRESUMO013REAL.LISTAR_VENDAS, filtered by the
    ''' pro-forma flag, the date range, admin rights, the show-effected checkbox and the configured
    ''' overdue days. The RichTextBox1 client filter is not applied here, so any date or checkbox
    ''' change shows the unfiltered list again.
    ''' </summary>
    Private Sub Carregar_Tabela()
        Dim DiasVencidos As Integer = NÓS_GOSTAMOS.DE_EXPOSICAO.Tempo_de_Vencimendo_da_factura
        Dim isProforma As Boolean
        Dim Lista As List(Of VerVendasServicoRESUMO013REAL)
        ' Either permission is enough to count as an administrator for the listing query.
        Dim TesteAdmin As Boolean = EUPOSSO.ADMINISTRAR_VENDAS Or EUPOSSO.ADMINISTAR_O_SISTEMA
        Dim MostrarEfectivadas As Boolean = selectorEfecticados.Checked
        ' The footer text is converted implicitly from String to Boolean. It must hold "True" or
        ' "False", or the conversion throws InvalidCastException.
        isProforma = rodapeEhProForma.Text
        ' Only the date part is passed, so the time of day on the pickers never narrows the range.
        Dim DataInicio As Date = textoDataInicio.Value.Date
        Dim DataFim As Date = textoDataFim.Value.Date
        Lista = New List(Of VerVendasServicoRESUMO013REAL)
        Lista = VerVendasServicoRESUMO013REAL.LISTAR_VENDAS(isProforma, DataInicio, DataFim, TesteAdmin, MostrarEfectivadas, DiasVencidos)
        Dim k As Integer = 0
        ' Cleared before the refill so that a reload replaces rows instead of appending to them.
        Tabela.Rows.Clear()





        For Each eRE As VerVendasServicoRESUMO013REAL In Lista
            ' Gives a running 1-based row number that goes into column 0.
            k += 1
            Dim IdVenda As String = eRE.Id_Venda
            Dim NºVenda As String = eRE.FacturaAGT
            Dim NomeCliente As String = eRE.None_do_Cliente

            Dim None_Usuario As String = eRE.NomeFuncionarioEmissor
            Dim Hora As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(eRE.Hora, 2)
            Dim Minuto As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(eRE.Minuto, 2)

            Dim servico As String = eRE.Descricao_Atributo1

            Dim Modelo_da_Viatura As String = eRE.Modelo_da_Viatura
            Dim Matricula_da_Viatura As String = eRE.Matricula_da_Viatura

            Dim Id_Cliente As String = eRE.Id_do_Cliente
            Dim EstadoGeral As String = eRE.EstadoGeral
            Dim EstadoDoDocumento As String = eRE.EstadoGeral
            Dim Codigo_factura As String = eRE.FacturaAGT
            Dim confirmada As String = "Não"
            If eRE.Confirmada1 = True Then confirmada = "Sim"
            Dim NaoAnulada As Boolean = False
            ' Column 9 becomes True exactly when the document status is "A", the status that
            ' ANULAR_VENDA reports as already cancelled. PREPARAR_VISIBILIDADE_DOS_BOTOES enables
            ' the cancel button only when this value is False.
            If eRE.EstadoDoDocumento = "A" Then NaoAnulada = True
            Dim DataDaVenda As String = FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(eRE.Data_da_Venda)
            Dim Certidao As Boolean = eRE.Lancada_na_Teso
            ' Combines the formatted sale date with the hour and minute texts. If the helper
            ' returns "09" and "05", the text ends in " 09H05", and ANULAR_VENDA later cuts the
            ' first ten characters back off as the date.
            Dim Hora_e_data As String = DataDaVenda & " " & Hora & "H" & Minuto
            ' The "#,###.00" pattern adds group separators and exactly two decimals using the
            ' current culture, and any plain space is then replaced by a dot. Because "#" forces
            ' no digit, a value of 0.5 shows with no integer digit, just the decimal separator and
            ' "50".
            Dim ToxtValorComCambio1 As String = eRE.Valor_Liquido.ToString("#,###.00").Replace(" ", ".")
            Dim Divida As Double = eRE.Divida
            Dim CodigoTipoDocumento As String = eRE.CodigoTipoDocumento
            Dim EstPagamento As String = eRE.EstadoDePagamento
            Dim EstRect As String = eRE.EstadoDeRectificacaoPorNC
            Dim ESTADO As String = eRE.EstadoDoDocumento
            Dim Vencimento As String = eRE.DataVencimento

            ' This order fixes the column indexes used everywhere else. 0 is the number, 1 the
            ' sale id, 2 the document number, 5 the date and time, 7 "Sim"/"Não", 8 the client id,
            ' 9 the status-"A" flag, 13 the document type code, 14 the credit-note rectification
            ' state, 15 the document status, 16 the general status and 19 the due date. Reordering
            ' it breaks painting, cancelling, conversion and reprinting.
            Tabela.Rows.Add(k, IdVenda, NºVenda, servico, ToxtValorComCambio1, Hora_e_data, NomeCliente, confirmada, Id_Cliente, NaoAnulada, Certidao, Divida, EstPagamento, CodigoTipoDocumento, EstRect, ESTADO, EstadoGeral, EstadoDoDocumento, Codigo_factura, Vencimento)

        Next
        ' After this no row is selected, so the following button refresh finds no single selection
        ' and leaves botaoAnular as it was.
        Tabela.ClearSelection()
        PREPARAR_VISIBILIDADE_DOS_BOTOES()
        ' Must run after the rows exist, because colours are set on each existing row's cell
        ' styles.
        PINTAR_TABELA_INSERCAO()
    End Sub

    ''' <summary>
    ''' Same rebuild as Carregar_Tabela, but the query also receives RichTextBox1's text as the
    ''' client filter. Because it is triggered on every text change, each keystroke runs a new
    ''' query.
    ''' </summary>
    Private Sub Carregar_Tabela_por_Apelido_do_cliente()
        Dim DiasVencidos As Integer = NÓS_GOSTAMOS.DE_EXPOSICAO.Tempo_de_Vencimendo_da_factura
        Dim isProforma As Boolean
        Dim Lista As List(Of VerVendasServicoRESUMO013REAL)
        Dim MostrarEfectivadas As Boolean = selectorEfecticados.Checked
        Dim TesteAdmin As Boolean = EUPOSSO.ADMINISTRAR_VENDAS Or EUPOSSO.ADMINISTAR_O_SISTEMA
        isProforma = rodapeEhProForma.Text
        Dim DataInicio As Date = textoDataInicio.Value.Date
        Dim DataFim As Date = textoDataFim.Value.Date
        Lista = New List(Of VerVendasServicoRESUMO013REAL)
        Lista = VerVendasServicoRESUMO013REAL.LISTAR_VENDAS_Por_Apelido_do_Cliente(isProforma, DataInicio, DataFim, RichTextBox1.Text, TesteAdmin, MostrarEfectivadas, DiasVencidos)
        Dim k As Integer = 0
        Tabela.Rows.Clear()


        For Each eRE As VerVendasServicoRESUMO013REAL In Lista
            k += 1
            Dim IdVenda As String = eRE.Id_Venda
            Dim NºVenda As String = eRE.FacturaAGT

            Dim NomeCliente As String = eRE.None_do_Cliente

            Dim None_Usuario As String = eRE.NomeFuncionarioEmissor
            Dim Hora As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(eRE.Hora, 2)
            Dim Minuto As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(eRE.Minuto, 2)

            Dim servico As String = eRE.Descricao_Atributo1

            Dim Modelo_da_Viatura As String = eRE.Modelo_da_Viatura
            Dim Matricula_da_Viatura As String = eRE.Matricula_da_Viatura

            Dim Id_Cliente As String = eRE.Id_do_Cliente
            Dim EstadoGeral As String = eRE.EstadoGeral
            Dim EstadoDoDocumento As String = eRE.EstadoGeral
            Dim Codigo_factura As String = eRE.FacturaAGT
            Dim confirmada As String = "Não"
            If eRE.Confirmada1 = True Then confirmada = "Sim"
            Dim NaoAnulada As Boolean = False
            If eRE.EstadoDoDocumento = "A" Then NaoAnulada = True
            Dim DataDaVenda As String = FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(eRE.Data_da_Venda)
            Dim Certidao As Boolean = eRE.Lancada_na_Teso
            Dim Hora_e_data As String = DataDaVenda & " " & Hora & "H" & Minuto
            Dim ToxtValorComCambio1 As String = eRE.Valor_Liquido.ToString("#,###.00").Replace(" ", ".")
            Dim Divida As Double = eRE.Divida
            Dim CodigoTipoDocumento As String = eRE.CodigoTipoDocumento
            Dim EstPagamento As String = eRE.EstadoDePagamento
            Dim EstRect As String = eRE.EstadoDeRectificacaoPorNC
            Dim ESTADO As String = eRE.EstadoDoDocumento
            Dim Vencimento As String = eRE.DataVencimento

            Tabela.Rows.Add(k, IdVenda, NºVenda, servico, ToxtValorComCambio1, Hora_e_data, NomeCliente, confirmada, Id_Cliente, NaoAnulada, Certidao, Divida, EstPagamento, CodigoTipoDocumento, EstRect, ESTADO, EstadoGeral, EstadoDoDocumento, Codigo_factura, Vencimento)

        Next
        Tabela.ClearSelection()
        PREPARAR_VISIBILIDADE_DOS_BOTOES()
        PINTAR_TABELA_INSERCAO()
    End Sub
#End Region
#Region "ADICIONAR PEÇAS"
    ''' <summary>
    ''' Opens the parts dialog for the selected sale, but only while the shared register's state
    ''' text is exactly "Aberto". This comparison is case-sensitive, unlike the UCase checks
    ''' elsewhere. The selected sale id from column 1 and the pro-forma flag are passed to the
    ''' dialog, and the grid reloads after it closes so any added parts show.
    ''' </summary>
    Private Sub ADICIONAR_PECAS()
        If NÓS_A_NOSA_CAIXA.EstadoEmPortugues = "Aberto" Then
            Dim VendaDePecas13 As frm013AddPecas = New frm013AddPecas
            Dim CodigoVama As String = Tabela.SelectedRows(0).Cells(1).Value
            Dim DescricaoServico As String = Tabela.SelectedRows(0).Cells(8).Value
            Dim IDCliente As String = Tabela.SelectedRows(0).Cells(10).Value
            VendaDePecas13.rodapeEhProforma.Text = rodapeEhProForma.Text
            VendaDePecas13.rodapeCodigoVendaServico.Text = CodigoVama
            VendaDePecas13.ShowDialog()
            Carregar_Tabela()
        Else
            Dim Mensagem As String = "Não foi pssível iniciar a venda.Tente novamente"
            MessageBox.Show(Mensagem, "Controlo do caixa!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub
#End Region
    ''' <summary>
    ''' Routes by the shared register's state. When the register is open, parts are added directly.
    ''' </summary>
    Private Sub INICIAR_VENDA(Data50 As Date)
        Dim estadoBoolean As Boolean = False
        Dim eStatico As Lanrobex.Caixa = New Lanrobex.Caixa(dalbenia.String_de_Conexao)
        eStatico = eStatico.BUSCAR_CAIXA_POR_DATA(Data50)
        If NÓS_A_NOSA_CAIXA.EstadoEmPortugues = "Aberto" Then
            ADICIONAR_PECAS()

        ElseIf NÓS_A_NOSA_CAIXA.Codigo_Caixa = "Fechado" Then
            Dim Resposta As Boolean = MessageBox.Show("O caixa já foi fechado. Deseja reabrir?", "Controlo do caixa!", MessageBoxButtons.YesNo) = DialogResult.Yes

        Else
            ' Whatever the answer, ADICIONAR_PECAS runs afterwards. Because it rechecks the
            ' register, it shows the error message if the register is still not open.
            Dim Resposta As Boolean = MessageBox.Show("O caixa ainda não foi aberto. Deseja abrir agora?", "Controlo do caixa!", MessageBoxButtons.YesNo) = DialogResult.Yes
            If Resposta = True Then
                Dim form707 As FrmResumoDaCaixaTesourica = New FrmResumoDaCaixaTesourica
                form707.ShowDialog()
            End If
            ADICIONAR_PECAS()

        End If

    End Sub
    ''' <summary>
    ''' Sets the form up from configuration and then loads today's sales.
    ''' </summary>
    Private Sub Fz013MenuPSUniversalPROF_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Button4.Visible = ModuloExposicao.MOstrarBotoesDeExportacao
        ' Concatenating with "" turns a Nothing caption into an empty string.
        Button3.Text = NÓS_GOSTAMOS.DE_FACTURAS_de_PS.NomeDaProforma & ""
        Dim EhProforma As Boolean = rodapeEhProForma.Text
        If NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda = True Then
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        End If
        If EhProforma = False Then
            legendaProformidade.Text = "Normal"
            legendaProformidade.ForeColor = Color.Blue
        Else
            legendaProformidade.Text = "Pró-forma"
            legendaProformidade.ForeColor = Color.Red
        End If
        ' The footer with the hidden helper fields is shown only in test mode.
        rodape.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodapeCodigoCaixa.Text = NÓS_A_NOSA_CAIXA.Codigo_Caixa

        ' Setting a picker to a different date raises ValueChanged, which already reloads the
        ' grid. The explicit call that follows covers the case where both pickers already held
        ' today's date.
        textoDataInicio.Value = Now.Date.Date
        textoDataFim.Value = Now.Date.Date
        Carregar_Tabela()
    End Sub
    ''' <summary>
    ''' Acts only when exactly one row is selected, and with zero or several selected it leaves the
    ''' button unchanged. Column 9 arrives as Boolean text and is compared as a Boolean, so the
    ''' cancel button is enabled only for rows whose status is not "A".
    ''' </summary>
    Private Sub PREPARAR_VISIBILIDADE_DOS_BOTOES()
        If Tabela.SelectedRows.Count = 1 Then
            Dim VaiCobrar As String = Tabela.SelectedRows(0).Cells(7).Value
            Dim NaoAnulada As String = Tabela.SelectedRows(0).Cells(9).Value
            If NaoAnulada = False Then
                botaoAnular.Enabled = True
            Else
                botaoAnular.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reevaluates the cancel button each time the selection can change through a click.
    ''' </summary>
    Private Sub Tabela_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Tabela.CellClick
        PREPARAR_VISIBILIDADE_DOS_BOTOES()
    End Sub

    Private Sub opcaoRecarregar_Click(sender As Object, e As EventArgs) Handles opcaoRecarregar.Click
        Carregar_Tabela()
    End Sub

    Private Sub textoDataInicio_ValueChanged(sender As Object, e As EventArgs) Handles textoDataInicio.ValueChanged
        Carregar_Tabela()
    End Sub

    Private Sub textoDataFim_ValueChanged(sender As Object, e As EventArgs) Handles textoDataFim.ValueChanged
        Carregar_Tabela()
    End Sub

    ''' <summary>
    ''' Each change to the text runs the client-filtered query.
    ''' </summary>
    Private Sub RichTextBox1_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox1.TextChanged
        Carregar_Tabela_por_Apelido_do_cliente()
    End Sub

    ''' <summary>
    ''' DisplayedCells sizes columns to the visible rows only, and None keeps widths fixed. The
    ''' form's Load sets the starting mode from configuration instead of from this checkbox.
    ''' </summary>
    Private Sub selectorAjustarTabela_CheckedChanged(sender As Object, e As EventArgs) Handles selectorAjustarTabela.CheckedChanged
        If selectorAjustarTabela.Checked = True Then
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        End If
    End Sub

    ''' <summary>
    ''' Cancels the selected sale after checks made in order. The register must validate and exactly
    ''' one row must be selected. Column 14 must be "N", otherwise the document is tied to a credit
    ''' note. The document date must not be after today, and the status in column 15 must not be
    ''' "A". After the user confirms, FrmVendaAnulador receives the sale id, document number, type
    ''' code and pro-forma flag, and the grid reloads when it closes.
    ''' </summary>
    Private Sub ANULAR_VENDA()

        Dim VerificarSeOCaixaEstaAberto As Boolean
        VerificarSeOCaixaEstaAberto = ModuloExposicao.VERIFICAR_E_VALIDAR_CAIXA()
        If VerificarSeOCaixaEstaAberto = True Then

            If Tabela.SelectedRows.Count = 1 Then

                ' Takes the date portion in front of the " HHhMM" suffix. The implicit
                ' String-to-Date conversion follows the current culture and throws
                ' InvalidCastException on text it cannot parse.
                Dim DataFactura As String = Strings.Left(Tabela.SelectedRows(0).Cells(5).Value, 10)
                Dim DateFatcura As Date = DataFactura
                Dim Actividade As String = Tabela.SelectedRows(0).Cells(14).Value
                Dim DateAGORA As Date = Now.Date
                If UCase(Actividade) = "N" Then

                    ' A document dated later than today means the system clock is behind, so
                    ' cancelling is refused. A document dated today is still allowed.
                    If DateFatcura <= DateAGORA Then

                        Dim Estado As String = Tabela.SelectedRows(0).Cells(15).Value
                        ' Comparison binds tighter than Not in Visual Basic, so this reads as Not
                        ' (Estado = "A").
                        If Not Estado = "A" Then
                            Dim message As String = "Tem certeza de que deseja anular esta venda?"
                            If MessageBox.Show(message, "JALNEVAN/Notificação!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

                                Dim isProforma As Boolean = rodapeEhProForma.Text
                                Dim idVenda As String = Tabela.SelectedRows(0).Cells(1).Value
                                Dim idDocumentoAGT77 As String = Tabela.SelectedRows(0).Cells(2).Value
                                Dim eRoCodigoTipoDocumento As String = Tabela.SelectedRows(0).Cells(13).Value
                                Dim AnularDoc77 As FrmVendaAnulador = New FrmVendaAnulador
                                AnularDoc77.rodapeIdVenda.Text = idVenda
                                AnularDoc77.rodapeEhProForma.Text = isProforma.ToString()
                                AnularDoc77.rodapeActividade.Text = "PS"
                                AnularDoc77.rodaeIdDocAGT.Text = idDocumentoAGT77
                                AnularDoc77.rodapeCodigoTipoDocumento.Text = eRoCodigoTipoDocumento
                                AnularDoc77.ShowDialog()
                                Carregar_Tabela()

                            End If
                        Else
                            Dim Mensagem1 As String = "Esta venda já foi anulada!"
                            MessageBox.Show(Mensagem1, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If

                    Else
                        Dim Aviso As String = "Um documento não pode ser anulado numa" & vbNewLine &
                            "data anterior à data da sua emissão" & vbNewLine
                        ' Converting the Date to String uses the current culture's short format
                        ' before the first ten characters are taken.
                        Dim DataDosistema As String = vbNewLine & "Data actual do sistema: " & Strings.Left(DateAGORA, 10) & vbNewLine
                        Dim DataDoLucto As String = "Data do documento: " & Strings.Left(DateFatcura, 10) & vbNewLine & vbNewLine
                        Dim TodaMensagem As String = Aviso & DataDosistema & DataDoLucto
                        MessageBox.Show(TodaMensagem, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    Dim Mensagem1 As String = "Este documento não pode ser anulado!" & vbNewLine &
                        "Motivo: Está vinculado à uma nota de crédito."
                    MessageBox.Show(Mensagem1, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                Dim Mensagem1 As String = EU2.Adjectivo & "Por favor seleccione um documento!"
                MessageBox.Show(Mensagem1, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

    End Sub
    Private Sub botaoAnular_Click(sender As Object, e As EventArgs) Handles botaoAnular.Click
        ANULAR_VENDA()

    End Sub

    ''' <summary>
    ''' Opens the sales report for today only. Unlike the grid, which uses the configured overdue
    ''' days, it passes a fixed overdue-days value of "10", along with the current user and the
    ''' pro-forma flag.
    ''' </summary>
    Private Sub botaoRelatorio_Click(sender As Object, e As EventArgs) Handles botaoRelatorio.Click
        Dim FzRelatorioVendasPS As FrtVendaServicosProforma32 = New FrtVendaServicosProforma32
        FzRelatorioVendasPS.rodapeInicio.Text = Now.Date
        FzRelatorioVendasPS.rodapeFim.Text = Now.Date
        FzRelatorioVendasPS.rodapeActividade.Text = "PSMecanica"
        FzRelatorioVendasPS.rodapeUsuarioMesmo.Text = EU2.USER_NAME
        FzRelatorioVendasPS.rodapeDiasVencimento.Text = "10"
        FzRelatorioVendasPS.rodapeEhProforma.Text = rodapeEhProForma.Text
        FzRelatorioVendasPS.ShowDialog()
    End Sub
    ''' <summary>
    ''' Reprints the selected document as a second copy. The type code in column 13 picks the print
    ''' model: "FT" and "FR" each have a configured model, and any other code keeps "Nenhum".
    ''' Printing happens only when the configured service invoice size is "GRANDE" or "A4".
    ''' </summary>
    Private Sub FACTURA_SEGUNDA_VIA()
        If Tabela.SelectedRows.Count = 1 Then
            Dim Codigo_factura As String = Tabela.SelectedRows(0).Cells(1).Value
            Dim NºFactura As String = Tabela.SelectedRows(0).Cells(2).Value
            Dim Eroresidocodigo As String = Tabela.SelectedRows(0).Cells(13).Value
            Dim ModeloDeTicket As String = "Nenhum"
            If UCase(Eroresidocodigo) = "FT" Then
                ModeloDeTicket = NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FT_SERVICO
            ElseIf UCase(Eroresidocodigo) = "FR" Then
                ModeloDeTicket = NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FR_SERVICO
            End If
            ' With a copy count of 2, the same dialog opens twice, numbered 1 and 2. A count of
            ' zero or less shows nothing.
            Dim Copias As Integer = NÓS_GOSTAMOS.DE_FACTURAS.FACTURA_NumeroDeCopias
            If UCase(NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FT_SERVICO) = "GRANDE" Or UCase(NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FT_SERVICO) = "A4" Then

                Dim mPrintDialog As FrmProformaView2023

                ' Criar Objetivo 
                mPrintDialog = New FrmProformaView2023
                'sequência de criação de factura
                mPrintDialog.rodapeActividade.Text = "PS"
                mPrintDialog.rodapeCodigoFactura.Text = Codigo_factura
                mPrintDialog.rodapeVia.Text = "2ª"
                mPrintDialog.rodapeModelo.Text = ModeloDeTicket
                mPrintDialog.rodapeCodigoTipoDocumento.Text = Eroresidocodigo

                'inicio do processo de impressão com multiplicidade de duplicidades
                For cont As Integer = 0 To Copias - 1 Step 1
                    mPrintDialog.RodapeNumeroDaDuplicidade.Text = cont + 1
                    ' A form shown with ShowDialog is hidden, not disposed, when it closes, so the
                    ' same instance can be shown again for each copy.
                    mPrintDialog.ShowDialog()
                Next


            Else
                MessageBox.Show("Para prestação de serviços, não temos modelo de factura pequena!")
            End If
        Else
            Dim Mensagem1 As String = EU2.Adjectivo & "Por favor seleccione um documento!"
            MessageBox.Show(Mensagem1, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' The menu entry and Button3 share the same "AderiuNaFE" gate and issuing path.
    ''' </summary>
    Private Sub opcaoNovaFactura_Click(sender As Object, e As EventArgs) Handles opcaoNovaFactura.Click
        Button3_Click(sender, e)
    End Sub

    Private Sub botaoSegundaVia_Click(sender As Object, e As EventArgs) Handles botaoSegundaVia.Click
        FACTURA_SEGUNDA_VIA()

    End Sub

    Private Sub Ver2ªViaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Ver2ªViaToolStripMenuItem.Click
        FACTURA_SEGUNDA_VIA()

    End Sub

    ''' <summary>
    ''' Opens a blank "FR" sale screen as a non-pro-forma document for client "0". It does this only
    ''' when no unfinished sale exists for the current pro-forma flag and the register state reads
    ''' "ABERTO" in any case. If an unfinished sale exists, the user may resume it instead.
    ''' </summary>
    Private Sub ENTRAR_NA_TELA_dE_FACTURA_RECIBO()
        Dim ActividadeReal As Boolean = rodapeEhProForma.Text
        Dim servicosel As Lanrobex.VendaServicoMecanico013REAL23 = New Lanrobex.VendaServicoMecanico013REAL23(dalbenia.String_de_Conexao, ActividadeReal)
        If Not servicosel.EXISTE_UMA_VENDA_NAO_CONCLUIDA() Then

            If UCase(NÓS_A_NOSA_CAIXA.EstadoEmPortugues) = "ABERTO" Then
                Dim TipoDeTelasDeVenda As String = UCase(NÓS_GOSTAMOS.DE_FACTURAS.TIPO_DE_TELA_DE_VENDA)
                Dim FzRectificarFactura13 As FrmTelaDeVendaPS23
                FzRectificarFactura13 = New FrmTelaDeVendaPS23

                FzRectificarFactura13.ShowInTaskbar = False
                FzRectificarFactura13.rodapeCodigoFactura.Text = "Novo"
                FzRectificarFactura13.rodapeEhProforma.Text = "False"
                FzRectificarFactura13.rodapeCodigoCliente.Text = "0"
                FzRectificarFactura13.rodapeCodigoTipoDocumento.Text = "FR"
                FzRectificarFactura13.comboTipoDocumento.Text = "FR"
                FzRectificarFactura13.ShowDialog()
                Carregar_Tabela()


            Else
                Dim Mensagem As String = "Não foi pssível iniciar a venda.Tente novamente"
                MessageBox.Show(Mensagem, "Controlo do caixa!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim aviso As String = "NOTAMOS QUE EXISTE UMA FACTURA ABERTA!"
            Dim aviso2 As String = "Por favor, cancelar ou concluí-la primeiro."
            Dim aviso3 As String = vbNewLine & vbNewLine & "Deseja abrir e concluí-la?"
            Dim aviso4 As String = aviso & vbNewLine & aviso2 & aviso3
            Dim Resposta As Boolean = MessageBox.Show(aviso4, "JALNEVAN/Notificação", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If Resposta = True Then
                CONCLUIR_UMA_VENDA_ABERTA()
            End If
        End If
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs)
        EMITIR_NOVA_FACTURA_RECIBO()
    End Sub
    ''' <summary>
    ''' Fetches the unfinished sale and routes it by where the document came from. Only origin "P"
    ''' with type "PP" or "OR" can be resumed: it reopens in the sale screen with its own code, type
    ''' and client, flagged as pro-forma, and the grid reloads after it closes. Origins "M" and "I",
    ''' and any other value, only show a message.
    ''' </summary>
    Private Sub CONCLUIR_UMA_VENDA_ABERTA()
        Dim ActividadeReal As Boolean = rodapeEhProForma.Text
        Dim servicosel As Lanrobex.VendaServicoMecanico013REAL23 = New Lanrobex.VendaServicoMecanico013REAL23(dalbenia.String_de_Conexao, ActividadeReal)
        Dim servicosel2 As Lanrobex.VendaServicoMecanico013REAL23 = New Lanrobex.VendaServicoMecanico013REAL23(dalbenia.String_de_Conexao, ActividadeReal)
        servicosel2 = servicosel.BUSCAR_VENDA_QUE_ESTA_ABERTA()
        If servicosel2.OrigemDocumento = "P" Then
            If UCase(servicosel2.Tipo_de_documento) = "PP" Or UCase(servicosel2.Tipo_de_documento) = "OR" Then

                Dim FzRectificarFactura13 As FrmTelaDeVendaPS23
                FzRectificarFactura13 = New FrmTelaDeVendaPS23
                FzRectificarFactura13.ShowInTaskbar = False
                FzRectificarFactura13.rodapeCodigoTipoDocumento.Text = servicosel2.Tipo_de_documento
                FzRectificarFactura13.comboTipoDocumento.Text = servicosel2.Tipo_de_documento
                FzRectificarFactura13.rodapeCodigoDaVendaAberta.Text = servicosel2.Codigo_Venda
                FzRectificarFactura13.rodapeCodigoFactura.Text = servicosel2.Codigo_Venda
                FzRectificarFactura13.rodapeEhProforma.Text = "True"
                FzRectificarFactura13.rodapeCodigoCliente.Text = servicosel2.Codigo_Cliente
                FzRectificarFactura13.ShowDialog()
                Carregar_Tabela()

            Else
                MessageBox.Show("Não foi encontrado venda aberta!")
            End If
        ElseIf servicosel2.OrigemDocumento = "M" Then
            MessageBox.Show("Esta versão não gere documentos manuais ainda!")
        ElseIf servicosel2.OrigemDocumento = "I" Then
            MessageBox.Show("Esta versão não integra documentos ainda!")
        Else
            MessageBox.Show("Não foi definida a origem do documento!")
        End If

    End Sub
    ''' <summary>
    ''' Starts a new pro-forma, refusing while an unfinished sale exists. While the user's register
    ''' is open the document type is "OR". A closed register can be reopened through REABRIR, after
    ''' which a "PP" is started. With no register, the user may open one (no pro-forma is created in
    ''' that call). Declining still allows a "PP" when the shared register reads open. Data50 only
    ''' supplies the date text for the opening form.
    ''' </summary>
    Private Sub INICIAR_NOVA_FACTURA_PROFORMA(Data50 As Date)
        Dim ActividadeReal As Boolean = rodapeEhProForma.Text
        Dim servicosel As Lanrobex.VendaServicoMecanico013REAL23 = New Lanrobex.VendaServicoMecanico013REAL23(dalbenia.String_de_Conexao, ActividadeReal)
        If Not servicosel.EXISTE_UMA_VENDA_NAO_CONCLUIDA() Then
            Dim estadoBoolean As Boolean = False
            Dim eStatico As Lanrobex.Caixa = New Lanrobex.Caixa(dalbenia.String_de_Conexao)
            Dim eRectificada As Lanrobex.Caixa = New Lanrobex.Caixa(dalbenia.String_de_Conexao)
            If UCase(NÓS_A_MINHA_CAIXA.EstaAberto) Then
                'criação da proforma

                Dim Tela As FrmPreFactura = New FrmPreFactura
                Tela.rodapeCodigoTipoDocumento.Text = "OR"
                Tela.rodapeReurente.Text = "PS"
                Tela.rodapeEhProforma.Text = "True"
                Tela.rodapeCodigoModulo.Text = rodapeCodigoModulo.Text
                Tela.ShowDialog()
                Carregar_Tabela()

            ElseIf NÓS_A_MINHA_CAIXA.Existe Then
                Dim Resposta As Boolean = MessageBox.Show("O caixa já foi fechado. Deseja reabrir?", "Controlo do caixa!", MessageBoxButtons.YesNo) = DialogResult.Yes
                If Resposta = True Then
                    Dim HoraLocal = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Hour, 2) & ": " & Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Minute, 2) & ": " & Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Second, 2)
                    Dim DataOpercaoFechoCaixa As String = NÓS_A_NOSA_CAIXA.Codigo_Caixa

                    ' Reopens using both the user's and the shared register codes. This must
                    ' happen before the pre-invoice form opens.
                    rrSo.REABRIR(NÓS_A_MINHA_CAIXA.Codigo_Caixa, NÓS_A_NOSA_CAIXA.Codigo_Caixa)

                    Dim Tela As FrmPreFactura = New FrmPreFactura
                    Tela.rodapeCodigoTipoDocumento.Text = "PP"
                    Tela.rodapeReurente.Text = "PS"
                    Tela.rodapeEhProforma.Text = "True"
                    Tela.rodapeCodigoModulo.Text = rodapeCodigoModulo.Text
                    Tela.ShowDialog()
                    Carregar_Tabela()
                End If

            Else
                Dim Resposta As Boolean = MessageBox.Show("O caixa ainda não foi aberto. Deseja abrir agora?", "Controlo do caixa!", MessageBoxButtons.YesNo) = DialogResult.Yes
                If Resposta = True Then
                    Dim form707 As FrmResumoDaCaixaTesourica = New FrmResumoDaCaixaTesourica
                    ' Passes the first ten characters of the date's culture-formatted text as the
                    ' date of the register to open.
                    form707.rodapeData.Text = Strings.Left(Data50, 10)
                    form707.rodapeId.Text = "Novo"
                    form707.ShowDialog()

                Else
                    If UCase(NÓS_A_NOSA_CAIXA.EstadoEmPortugues) = "ABERTO" Then
                        'Criar proforma

                        Dim Tela As FrmPreFactura = New FrmPreFactura
                        Tela.rodapeCodigoTipoDocumento.Text = "PP"
                        Tela.rodapeReurente.Text = "PS"
                        Tela.rodapeEhProforma.Text = "True"
                        Tela.rodapeCodigoModulo.Text = rodapeCodigoModulo.Text
                        Tela.ShowDialog()
                        Carregar_Tabela()

                    End If
                End If
            End If
        Else
            Dim aviso As String = "NOTAMOS QUE EXISTE UMA FACTURA ABERTA!"
            Dim aviso2 As String = "Por favor, cancelar ou concluí-la primeiro."
            Dim aviso3 As String = vbNewLine & vbNewLine & "Deseja abrir e concluí-la?"
            Dim aviso4 As String = aviso & vbNewLine & aviso2 & aviso3
            Dim Resposta As Boolean = MessageBox.Show(aviso4, "JALNEVAN/Notificação", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes
            If Resposta = True Then
                ' The grid reloads again here, after the one CONCLUIR_UMA_VENDA_ABERTA already
                ' does when it opens the sale screen.
                CONCLUIR_UMA_VENDA_ABERTA()
                Carregar_Tabela()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Blocks issuing when the last document's timestamp is later than the current clock. For
    ''' example, a last document stamped an hour ahead of Now stops issuing and lists both dates.
    ''' Otherwise it starts a pro-forma dated today.
    ''' </summary>
    Private Sub EMITIR_NOVA_FACTURA()
        Dim VerificarSeOCaixaEstaAberto As Boolean
        VerificarSeOCaixaEstaAberto = ModuloExposicao.VERIFICAR_E_VALIDAR_CAIXA()
        If VerificarSeOCaixaEstaAberto = True Then

            'verificar se a data do sistema é inferior a data da emissão do último documento 
            Dim DataAGORA As Date = Now
            Dim DataDoUltimoDocumento As Date = MODULOSAFT.Data_do_Ultimo_documento
            ' Both sides keep their time, so a last document issued earlier today still passes.
            If DataDoUltimoDocumento <= DataAGORA Then
                INICIAR_NOVA_FACTURA_PROFORMA(Now.Date)

            Else

                Dim DataAgora1 As String = Strings.Left(Now.Date.Date, 10)
                Dim DataDocumento As String = Strings.Left(DataDoUltimoDocumento, 10)

                Dim aviso As String = "A data do sistema está anterior à data da emissão do último documento." & vbNewLine
                Dim DataDosistema As String = vbNewLine & "Data actual do sistema: " & DataAgora1 & vbNewLine
                Dim DataDoLucto As String = "Data do Último documento: " & DataDocumento & vbNewLine & vbNewLine
                Dim aviso2 As String = "Portanto, só poderá continuar a registar documentos " &
            "após [: " & DataDocumento & "]"
                Dim TodaMensagem As String = aviso & DataDosistema & DataDoLucto & aviso2
                MessageBox.Show(TodaMensagem, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    ''' <summary>
    ''' When the "AderiuNaFE" preference is True, issuing here is refused with a warning. Otherwise
    ''' the register check and pro-forma flow run.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim VerSeOMenuDeExportacaoEstaAtivado As Boolean = New Lanrobex.ProcuradorDePreferencias(dalbenia.String_de_Conexao).BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("AderiuNaFE")
        If VerSeOMenuDeExportacaoEstaAtivado = False Then
            EMITIR_NOVA_FACTURA()
        Else
            Dim Mensagem As String = "NOTAMOS QUE JÁ ADERIU À FACTURAÇÃO ELECTRÓNICA!" & vbNewLine & vbNewLine
            Dim Mensagem3 As String() = {"Esta operação só deve ser feita no Aplicativo de Facturação Electrónica!"}
            Dim Mensagem4 As String = String.Concat(Mensagem3)
            Dim Mensagem2 As String = Mensagem & Mensagem4
            MessageBox.Show(Mensagem2, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub
    ''' <summary>
    ''' Opens the conversion screen for the selected row with the target type "FT" or "FR". It
    ''' passes the sale id from column 1, the document number from column 2 and the client id from
    ''' column 8, and reloads the grid afterwards. Nothing opens unless the register validates and
    ''' exactly one row is selected.
    ''' </summary>
    Private Sub CONVERTER_FACTURA(CodigoTipo50 As String)
        Dim VerificarSeOCaixaEstaAberto As Boolean
        VerificarSeOCaixaEstaAberto = ModuloExposicao.VERIFICAR_E_VALIDAR_CAIXA()
        If VerificarSeOCaixaEstaAberto = True Then

            If Tabela.SelectedRows.Count = 1 Then

                Dim selectedCustomerId As String = Tabela.SelectedRows(0).Cells(1).Value
                Dim NumeroFActura As String = Tabela.SelectedRows(0).Cells(2).Value


                Dim ClienteId As String = Tabela.SelectedRows(0).Cells(8).Value
                Dim FzRectificarFactura13 As FrmConvetePSProfParaReal
                FzRectificarFactura13 = New FrmConvetePSProfParaReal
                FzRectificarFactura13.rodapeCodigoProforma77.Text = "Novo"
                FzRectificarFactura13.rodapeCodigoCliente.Text = ClienteId
                FzRectificarFactura13.rodapeCodigoProforma77.Text = selectedCustomerId
                FzRectificarFactura13.rodapeCodigoProformaAGT77.Text = NumeroFActura
                FzRectificarFactura13.rodapeCodigoTipoDocumento.Text = CodigoTipo50
                FzRectificarFactura13.comboTipoDocumento.Text = CodigoTipo50
                FzRectificarFactura13.ShowDialog()
                Carregar_Tabela()


            Else


                Dim Mensagem1 As String = EU2.Adjectivo & "Por favor seleccione um documento!"

                MessageBox.Show(Mensagem1, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        End If
    End Sub
    ''' <summary>
    ''' Converts the selected document to type "FT", unless the "AderiuNaFE" preference blocks it.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim VerSeOMenuDeExportacaoEstaAtivado As Boolean = New Lanrobex.ProcuradorDePreferencias(dalbenia.String_de_Conexao).BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("AderiuNaFE")
        If VerSeOMenuDeExportacaoEstaAtivado = False Then
            CONVERTER_FACTURA("FT")
        Else
            Dim Mensagem As String = "NOTAMOS QUE JÁ ADERIU À FACTURAÇÃO ELECTRÓNICA!" & vbNewLine & vbNewLine
            Dim Mensagem3 As String() = {"Esta operação só deve ser feita no Aplicativo de Facturação Electrónica!"}
            Dim Mensagem4 As String = String.Concat(Mensagem3)
            Dim Mensagem2 As String = Mensagem & Mensagem4
            MessageBox.Show(Mensagem2, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub
    ''' <summary>
    ''' Same gate as Button1, but converts to type "FR".
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim VerSeOMenuDeExportacaoEstaAtivado As Boolean = New Lanrobex.ProcuradorDePreferencias(dalbenia.String_de_Conexao).BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("AderiuNaFE")
        If VerSeOMenuDeExportacaoEstaAtivado = False Then
            CONVERTER_FACTURA("FR")
        Else
            Dim Mensagem As String = "NOTAMOS QUE JÁ ADERIU À FACTURAÇÃO ELECTRÓNICA!" & vbNewLine & vbNewLine
            Dim Mensagem3 As String() = {"Esta operação só deve ser feita no Aplicativo de Facturação Electrónica!"}
            Dim Mensagem4 As String = String.Concat(Mensagem3)
            Dim Mensagem2 As String = Mensagem & Mensagem4
            MessageBox.Show(Mensagem2, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Opens a blank "FR" sale screen after the preference and register checks. Unlike
    ''' ENTRAR_NA_TELA_dE_FACTURA_RECIBO, it does not look for an unfinished sale, and it does not
    ''' reload the grid afterwards.
    ''' </summary>
    Private Sub Button4_Click_1(sender As Object, e As EventArgs) Handles Button4.Click
        Dim VerSeOMenuDeExportacaoEstaAtivado As Boolean = New Lanrobex.ProcuradorDePreferencias(dalbenia.String_de_Conexao).BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("AderiuNaFE")
        If VerSeOMenuDeExportacaoEstaAtivado = False Then
            Dim VerificarSeOCaixaEstaAberto As Boolean
            VerificarSeOCaixaEstaAberto = ModuloExposicao.VERIFICAR_E_VALIDAR_CAIXA()
            If VerificarSeOCaixaEstaAberto = True Then
                Dim FZXX As FrmTelaDeVendaPS23
                'sequência de criação de factura
                FZXX = New FrmTelaDeVendaPS23
                FZXX.rodapeCodigoFactura.Text = "Novo"
                FZXX.rodapeEhProforma.Text = "False"
                FZXX.rodapeCodigoCliente.Text = "0"
                FZXX.rodapeCodigoTipoDocumento.Text = "FR"
                FZXX.comboTipoDocumento.Text = "FR"
                FZXX.ShowDialog()
            End If
        Else
            Dim Mensagem As String = "NOTAMOS QUE JÁ ADERIU À FACTURAÇÃO ELECTRÓNICA!" & vbNewLine & vbNewLine
            Dim Mensagem3 As String() = {"Esta operação só deve ser feita no Aplicativo de Facturação Electrónica!"}
            Dim Mensagem4 As String = String.Concat(Mensagem3)
            Dim Mensagem2 As String = Mensagem & Mensagem4
            MessageBox.Show(Mensagem2, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End If
    End Sub

    Private Sub AnularDocumentoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AnularDocumentoToolStripMenuItem.Click
        ANULAR_VENDA()
    End Sub

    Private Sub GerarFacturaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GerarFacturaToolStripMenuItem.Click
        Button1_Click(sender, e)
    End Sub

    Private Sub GerarFactraReciboToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GerarFactraReciboToolStripMenuItem.Click
        Button2_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Changing this filter reruns the date-range query without the client text filter.
    ''' </summary>
    Private Sub selectorEfecticados_CheckedChanged(sender As Object, e As EventArgs) Handles selectorEfecticados.CheckedChanged
        Carregar_Tabela()
    End Sub
End Class
