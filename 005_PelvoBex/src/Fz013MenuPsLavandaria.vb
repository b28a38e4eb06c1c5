' Lists the sales documents for a date range in the grid Tabela and lets the user act on the
' selected row. Carregar_Tabela, or Carregar_Tabela_por_Apelido_do_cliente when the client text
' box changes, clears the grid and fetches VerVendasServicoRESUMO013REAL records. It writes one
' row per record in a fixed sixteen-column order, then calls PREPARAR_VISIBILIDADE_DOS_BOTOES and
' PINTAR_TABELA_INSERCAO, which both read cells by position. Actions such as a new invoice, a
' receipt or adding pieces open another form modally and reload the grid when it closes. Every
' column index used elsewhere in the form depends on the order passed to Rows.Add.
Imports Torvalor
Imports MONEYFORMATTER
Imports System.Runtime.CompilerServices
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports Lanrobex
Imports System.Drawing.Drawing2D
Public Class Fz013MenuPsLavandaria

    ''' <summary>
    ''' Data access objects built on the shared connection string; rri is the one SOLICITAR_VENDA
    ''' uses to reopen the user's individual cash box.
    ''' </summary>
    Dim rr As Caixa = New Caixa(dalbenia.String_de_Conexao)
    Dim rri As CaixaIndividual = New CaixaIndividual(dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Colours the text of columns 0 to 14 of every row; column 15, the payment status, keeps its
    ''' default colour. It must run after the rows are added because it reads cells 12 and 13 back
    ''' from the grid.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()
        Dim estilo As DataGridViewCellStyle = New DataGridViewCellStyle
        For actual As Int32 = 0 To Tabela.Rows.Count - 1
            Dim campoESTADO As String
            Dim CampoCONFIRMADO As String
            Dim totalCor As Integer = 9
            Dim corEsTaDo As Color = Color.Black
            Dim Est0 As String
            Est0 = Tabela.Rows(actual).Cells(1).Value
            ' Column 12 holds "Sim" or "Não", so upper-casing turns "Não" into "NÃO" for the
            ' comparison below.
            CampoCONFIRMADO = UCase(Tabela.Rows(actual).Cells(12).Value)
            ' campoESTADO is a String holding "True" or "False"; the comparison with True further
            ' down converts it back to Boolean.
            campoESTADO = CBool(Tabela.Rows(actual).Cells(13).Value)
            Dim RecibosReg As String
            RecibosReg = CBool(Tabela.Rows(actual).Cells(14).Value)

            ' Order matters: confirmed rows become green and unconfirmed rows black, then the
            ' annulled check overrides either with red, so a confirmed but annulled document ends
            ' up red.
            If CampoCONFIRMADO = "NÃO" Then
                corEsTaDo = Color.Black
            Else
                corEsTaDo = Color.Green

            End If
            If campoESTADO = True Then
                corEsTaDo = Color.Red

            End If

            Tabela.Rows(actual).Cells(0).Style.ForeColor = corEsTaDo
            Tabela.Rows(actual).Cells(1).Style.ForeColor = corEsTaDo
            Tabela.Rows(actual).Cells(2).Style.ForeColor = corEsTaDo
            Tabela.Rows(actual).Cells(3).Style.ForeColor = corEsTaDo
            Tabela.Rows(actual).Cells(4).Style.ForeColor = corEsTaDo
            Tabela.Rows(actual).Cells(5).Style.ForeColor = corEsTaDo
            Tabela.Rows(actual).Cells(6).Style.ForeColor = corEsTaDo
            Tabela.Rows(actual).Cells(7).Style.ForeColor = corEsTaDo
            Tabela.Rows(actual).Cells(8).Style.ForeColor = corEsTaDo
            Tabela.Rows(actual).Cells(9).Style.ForeColor = corEsTaDo
            Tabela.Rows(actual).Cells(10).Style.ForeColor = corEsTaDo
            Tabela.Rows(actual).Cells(11).Style.ForeColor = corEsTaDo
            Tabela.Rows(actual).Cells(12).Style.ForeColor = corEsTaDo
            Tabela.Rows(actual).Cells(13).Style.ForeColor = corEsTaDo
            Tabela.Rows(actual).Cells(14).Style.ForeColor = corEsTaDo

        Next

    End Sub

    ''' <summary>
    ''' Works like Carregar_Tabela, but the listing is also filtered by the text in RichTextBox1,
    ''' which is passed as the client surname. Other reload paths call Carregar_Tabela, so a date
    ''' change or Recarregar drops this text filter.
    ''' </summary>
    Private Sub Carregar_Tabela_por_Apelido_do_cliente()

        ' The footer text must convert to Boolean, such as "True" or "False"; any other text makes
        ' the implicit conversion throw.
        Dim EhProforma As Boolean = rodapeEhProForma.Text
        ' Only the date part of each picker is passed, which drops any time of day.
        Dim DataInicio As Date = textoDataInicio.Value.Date
        Dim DataFim As Date = textoDataFim.Value.Date

        Dim campoValor As String
        Dim campoDivida As String
        Dim campoFoiRegistadoComoRecibo As String

        Dim campoNome As String

        Dim CampoCONFIRMADO, CampoESTADO As String

        Dim CODIGOdoper_Chave As String
        Dim campoid As String
        Dim campoNumero_do_Cliente As String
        Dim campoEmissor As String
        Dim campoFACTURA As String
        Dim CA_Data As String
        Dim CA_Hora As String
        Dim CA_nova_hor As String

        Dim CA_Minuto As String
        Dim Tesour As String = Nothing

        Dim FiltrarID As Boolean = False
        ' The Mostrar tudo check box is passed as the user-name flag of the listing call.
        Dim NOMEUSUARIO As Boolean = selectorMostrarTudo.Checked
        Dim ConstruirLista As New List(Of VerVendasServicoRESUMO013REAL)
        ConstruirLista = VerVendasServicoRESUMO013REAL.LISTAR_VENDAS_Por_Apelido_do_Cliente(EhProforma, DataInicio, DataFim, RichTextBox1.Text, NOMEUSUARIO, FiltrarID, NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.Tempo_de_Vencimendo_da_factura)
        Dim ContadorFactura_Actual As Integer = 0
        ' The grid is cleared before filling, so a reload replaces the rows instead of appending
        ' to them.
        Tabela.Rows.Clear()

        Dim TELEFONE, NIFCLIENTE, MORADA As String
        For Each facturaUnica As VerVendasServicoRESUMO013REAL In ConstruirLista
            ' Running counter shown in column 0; it starts at 1 and follows the order of the list.
            ContadorFactura_Actual = ContadorFactura_Actual + 1
            campoid = (facturaUnica.Id_Venda)
            campoNome = facturaUnica.None_do_Cliente
            campoEmissor = facturaUnica.NomeFuncionarioEmissor
            CA_Data = facturaUnica.Data_da_Venda
            CA_Hora = converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(facturaUnica.Hora, 2)
            CA_Minuto = converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(facturaUnica.Minuto, 2)
            campoNumero_do_Cliente = facturaUnica.Id_do_Cliente
            campoFACTURA = facturaUnica.FacturaAGT
            TELEFONE = facturaUnica.TELEFONE_do_Cliente
            NIFCLIENTE = facturaUnica.NIF_do_Cliente
            MORADA = facturaUnica.Morada_do_Cliente
            CampoCONFIRMADO = "Não"
            If facturaUnica.Confirmada1 = True Then
                CampoCONFIRMADO = "Sim"


            End If
            ' Stores "True" when the document state is "A". PINTAR_TABELA_INSERCAO and
            ' PREPARAR_VISIBILIDADE_DOS_BOTOES read this value from column 13 as the annulled
            ' flag.
            CampoESTADO = (facturaUnica.EstadoDoDocumento = "A")
            Tesour = facturaUnica.Lancada_na_Teso
            ' The time is joined as hour, "H", minute; for example, parts "09" and "05" give
            ' "09H05".
            CA_nova_hor = CA_Hora & "H" & CA_Minuto
            ' Amounts are formatted for display here and the grid keeps only the text. The payment
            ' status below is computed from the raw numbers instead.
            campoValor = COLOCAR_NO_FORMATO_CLIENTE(facturaUnica.Valor_Liquido, False)
            campoDivida = COLOCAR_NO_FORMATO_CLIENTE(facturaUnica.Divida, False)


            Dim TotalDoEstado As String = ESTADO_DO_PAGAMENTO(facturaUnica)

            ' Uses the same positional layout as Carregar_Tabela, including the payment status
            ' in column 15.
            Tabela.Rows.Add(ContadorFactura_Actual, campoid, campoNumero_do_Cliente, campoFACTURA, CA_Data, CA_nova_hor,
                            campoValor, campoDivida, campoNome, TELEFONE, NIFCLIENTE, MORADA, CampoCONFIRMADO, CampoESTADO, Tesour, TotalDoEstado)


        Next

        ' No row stays selected after a reload, so the button update that follows finds no single
        ' selection and leaves botaoAnular as it was.
        Tabela.ClearSelection()
        PREPARAR_VISIBILIDADE_DOS_BOTOES()
        PINTAR_TABELA_INSERCAO()
    End Sub

    ''' <summary>
    ''' Derives the payment status from net value and debt. No debt (zero or negative) gives "TP", a
    ''' debt equal to the whole net value gives "NP", and any other positive debt gives "PP". For
    ''' example, a value of 1000 with debt 1000 is NP, with debt 400 is PP and with debt 0 is TP.
    ''' EMITIR_RECIBO reads this code from column 15 to decide whether a receipt may be issued.
    ''' </summary>
    Private Shared Function ESTADO_DO_PAGAMENTO(ByVal Factura As VerVendasServicoRESUMO013REAL) As String
        ESTADO_DO_PAGAMENTO = "TP"
        If Factura.Divida > 0 Then
            If Factura.Valor_Liquido = Factura.Divida Then
                ESTADO_DO_PAGAMENTO = "NP"
            Else
                ESTADO_DO_PAGAMENTO = "PP"
            End If
        End If
    End Function

    ''' <summary>
    ''' Main loader, used on form load, on date changes, on reload and after each modal action. It
    ''' fills the grid with the sales for the picked dates, without the surname filter.
    ''' </summary>
    Private Sub Carregar_Tabela()
        Dim EhProforma As Boolean = rodapeEhProForma.Text
        Dim DataInicio As Date = textoDataInicio.Value.Date
        Dim DataFim As Date = textoDataFim.Value.Date

        Dim campoValor As String
        Dim campoDivida As String
        Dim campo_Nome_CLIENTE As String


        Dim campocodigoVendaDiario As String
        Dim CampoCONFIRMADO, CampoESTADO As String

        Dim campoid As String
        Dim campoNumero_do_Cliente As String
        Dim campoEmissor As String
        Dim campoFACTURA As String
        Dim CA_Data As String
        Dim CA_Hora As String
        Dim CA_Minuto As String
        Dim Tesour As String = Nothing
        Dim TotalDoEstado As String
        Dim FiltrarID As Boolean = False
        Dim NOMEUSUARIO As Boolean = selectorMostrarTudo.Checked
        Dim ConstruirLista As New List(Of VerVendasServicoRESUMO013REAL)
        ' Tempo_de_Vencimendo_da_factura from the shared settings is passed through to the listing
        ' unchanged.
        ConstruirLista = VerVendasServicoRESUMO013REAL.LISTAR_VENDAS(EhProforma, DataInicio, DataFim, NOMEUSUARIO, FiltrarID, NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.Tempo_de_Vencimendo_da_factura)
        Dim ContadorFactura_Actual As Integer = 0
        Tabela.Rows.Clear()

        Dim TELEFONE, NIFCLIENTE, MORADA As String
        For Each facturaUnica As VerVendasServicoRESUMO013REAL In ConstruirLista
            ContadorFactura_Actual = ContadorFactura_Actual + 1
            campocodigoVendaDiario = (facturaUnica.Id_Venda)
            campo_Nome_CLIENTE = facturaUnica.None_do_Cliente
            campoEmissor = facturaUnica.NomeFuncionarioEmissor
            CA_Data = facturaUnica.Data_da_Venda
            CA_Hora = converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(facturaUnica.Hora, 2)
            CA_Minuto = converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(facturaUnica.Minuto, 2)
            campoNumero_do_Cliente = facturaUnica.Id_do_Cliente
            campoFACTURA = facturaUnica.FacturaAGT

            TELEFONE = facturaUnica.TELEFONE_do_Cliente
            NIFCLIENTE = facturaUnica.NIF_do_Cliente
            MORADA = facturaUnica.Morada_do_Cliente

            CampoCONFIRMADO = "Não"

            If facturaUnica.Confirmada1 = True Then
                CampoCONFIRMADO = "Sim"


            End If

            CampoESTADO = (facturaUnica.EstadoDoDocumento = "A")
            Tesour = facturaUnica.Lancada_na_Teso



            Dim CA_nova_hor As String
            CA_nova_hor = CA_Hora & "H" & CA_Minuto
            campoValor = COLOCAR_NO_FORMATO_CLIENTE(facturaUnica.Valor_Liquido, False)
            campoDivida = COLOCAR_NO_FORMATO_CLIENTE(facturaUnica.Divida, False)


            TotalDoEstado = ESTADO_DO_PAGAMENTO(facturaUnica)


            ' The positional order here fixes the column indexes read elsewhere: 1 sale id, 2
            ' client id, 7 debt, 12 confirmed, 13 annulled and 15 payment status.
            Tabela.Rows.Add(ContadorFactura_Actual, campocodigoVendaDiario, campoNumero_do_Cliente, campoFACTURA,
                            CA_Data, CA_nova_hor, campoValor, campoDivida, _
                           campo_Nome_CLIENTE, TELEFONE, NIFCLIENTE, MORADA, CampoCONFIRMADO, CampoESTADO, Tesour, TotalDoEstado)

        Next

        Tabela.ClearSelection()
        PREPARAR_VISIBILIDADE_DOS_BOTOES()
        PINTAR_TABELA_INSERCAO()
    End Sub

    ''' <summary>
    ''' Opens frm013AddPecas for the selected sale, but only while the shared cash box reports
    ''' "Aberto"; otherwise it shows an error. A row must be selected, because SelectedRows(0)
    ''' throws when the selection is empty.
    ''' </summary>
    Private Sub ADICIONAR_PECAS()

        If NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoEmPortugues = "Aberto" Then

            Dim VAI_PARA_TELA As New frm013AddPecas
            Dim Codigo_V_S As String = Tabela.SelectedRows(0).Cells(1).Value
            Dim FACTURA As String = Tabela.SelectedRows(0).Cells(8).Value
            Dim Cliente As String = Tabela.SelectedRows(0).Cells(10).Value
            ' The child form receives the same proforma flag as this screen, together with the
            ' sale code from column 1.
            VAI_PARA_TELA.rodapeEhProforma.Text = rodapeEhProForma.Text
            VAI_PARA_TELA.rodapeCodigoVendaServico.Text = Codigo_V_S
            VAI_PARA_TELA.ShowDialog()


            ' Reloads after the modal form closes so that any change it made shows in the grid.
            Carregar_Tabela()


        Else
            Dim MSG As String = "Não foi pssível iniciar a venda.Tente novamente"
            MessageBox.Show(MSG, "Controlo do caixa!", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    Private Sub INICIAR_VENDA(ByVal Data50 As Date)


    End Sub

    ''' <summary>
    ''' Applies the column sizing setting, shows the footer only in test mode, records the cash box
    ''' code and loads today's sales.
    ''' </summary>
    Private Sub Fz013MenuPsLavandaria_Load(sender As Object, e As EventArgs) Handles Me.Load

        If NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda = True Then
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        End If
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        rodapeCodigoCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa

        ' Setting the pickers can raise their ValueChanged handlers, each of which reloads. The
        ' explicit call below still loads the grid when both values were already today.
        textoDataInicio.Value = Now.Date.Date
        textoDataFim.Value = Now.Date.Date
        Carregar_Tabela()
    End Sub

    ''' <summary>
    ''' Enables botaoAnular only when exactly one row is selected and its column 13 flag is false.
    ''' With zero rows or several rows selected, nothing changes.
    ''' </summary>
    Private Sub PREPARAR_VISIBILIDADE_DOS_BOTOES()

        'PREPARAR OS BOTOES AQUI

        If Tabela.SelectedRows.Count = 1 Then

            Dim EsT As String
            EsT = Tabela.SelectedRows(0).Cells(6).Value
            Dim DOCUMENTO_ANULADO As String
            DOCUMENTO_ANULADO = CBool(Tabela.SelectedRows(0).Cells(13).Value)



            If DOCUMENTO_ANULADO = False Then
                botaoAnular.Enabled = True
            Else
                botaoAnular.Enabled = False
            End If

        End If

    End Sub

    ''' <summary>
    ''' Runs on every cell click so that the button state follows the newly selected row.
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
    ''' Reloads on every change of the text, so each keystroke runs a new query.
    ''' </summary>
    Private Sub RichTextBox1_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox1.TextChanged
        Carregar_Tabela_por_Apelido_do_cliente()
    End Sub



    ''' <summary>
    ''' Opens the sale screen for a new document of the given type, with code "Novo" and client "0",
    ''' then reloads once the screen closes.
    ''' </summary>
    Private Sub IR_PARA_NOVA_FACTURA1(ByVal Tipo50 As String)


        Dim ViaPARATelas As New FrmTelaDeVenda2021_SelriZo
        ViaPARATelas.rodapeCodigoFactura.Text = "Novo"
        ViaPARATelas.rodapeCodigoCliente.Text = "0"
        ViaPARATelas.rodapeCodigoTipoDocumento.Text = Tipo50

        ViaPARATelas.ShowDialog()
        Carregar_Tabela()


    End Sub


    Private Sub ANULAR_FACTURA()

    End Sub

    Private Sub EDITAR()


    End Sub


    ''' <summary>
    ''' Returns whether the user's own cash box is open, and offers to reopen it when it is closed.
    ''' If the box exists and is open, the result is True. If it is closed and the user agrees, the
    ''' result of rri.REABRIR decides, and declining returns False. If no box exists,
    ''' FrmCaixaIndividual is shown and the open state read after it closes decides.
    ''' </summary>
    Private Function SOLICITAR_VENDA() As Boolean
        If NAVEGANDO.NÓS_A_MINHA_CAIXA.Existe = True Then
            If NAVEGANDO.NÓS_A_MINHA_CAIXA.EstaAberto = False Then
                Dim RESPOSTA As Boolean

                Dim Resp As String = "A sua caixa se encontra fechada." & Chr(13) & Chr(10) & "Desja Reabrir?"

                If MessageBox.Show(Resp, "JALNEVAN/Notificação", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    RESPOSTA = rri.REABRIR(NAVEGANDO.NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual, NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa)

                    If RESPOSTA = True Then

                        Return True
                    Else

                        Return False
                    End If


                Else


                    Return False

                End If

            Else
                Return True

            End If
        Else

            Dim Value_VAI_PARA_TELA As New FrmCaixaIndividual
            Value_VAI_PARA_TELA.ShowDialog()
            If NAVEGANDO.NÓS_A_MINHA_CAIXA.EstaAberto = True Then
                Return True

            Else
                Return False

            End If


        End If

    End Function
    ''' <summary>
    ''' Opens the receipt form for the selected sale when its payment status is "PP" or "NP". It
    ''' refuses when the system clock is earlier than Data_do_Ultimo_documento, when no single row
    ''' is selected, or when the status is "TP".
    ''' </summary>
    Private Sub EMITIR_RECIBO()
        Dim rE_CBO0 As String

        If Data_do_Ultimo_documento <= Now Then
            If Tabela.SelectedRows.Count = 1 Then


                If Tabela.SelectedRows.Count = 1 Then

                    ' Column 15 holds the code from ESTADO_DO_PAGAMENTO, and UCase makes the test
                    ' case-insensitive.
                    rE_CBO0 = UCase(Tabela.SelectedRows(0).Cells(15).Value)


                    If rE_CBO0 = "PP" Or rE_CBO0 = "NP" Then

                        Dim VAI_PARA_TELA As New FrmReciboPagamento23
                        VAI_PARA_TELA.ShowInTaskbar = False
                        ' The sale id and the client id come from columns 1 and 2; the activity
                        ' "PS" is fixed for this screen.
                        VAI_PARA_TELA.rodapeCodigoVenda.Text = Tabela.SelectedRows(0).Cells(1).Value
                        VAI_PARA_TELA.rodapeCodigoCliente.Text = Tabela.SelectedRows(0).Cells(2).Value
                        VAI_PARA_TELA.rodapeTipoActividade.Text = "PS"
                        VAI_PARA_TELA.ShowDialog()
                        Carregar_Tabela()

                    Else
                        Dim Mensagem As String = "Esta factura já foi totalmente paga!"
                        MessageBox.Show(Mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End If


                End If

            Else
                Dim Mensagem As String = "Por favor seleccione um documento!"
                MessageBox.Show(Mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If


        Else
            Dim Data_Actual100 As Date
            Dim Novo_Valor As Date
            Data_Actual100 = Now
            Novo_Valor = Data_Actual100.Date
            ' Strings.Left keeps the first ten characters of the date's text form, which drops the
            ' time in a short date layout such as day/month/four-digit year.
            Dim Data_De_Sistema As String = Strings.Left(Novo_Valor.Date, 10)
            Dim Data_De_Ultimo_documento As String = Strings.Left(Data_do_Ultimo_documento, 10)
            Dim Mensagem As String = "A data do sistema está anterior à data da emissão do último documento." & Chr(13) & Chr(10)
            Dim Ultimo_Documento As String = Chr(13) & Chr(10) & "Data actual do sistema: " + Data_De_Sistema & Chr(13) & Chr(10)
            Dim Linha_Ultimo_Documento As String = "Data do Último documento: " + Data_De_Ultimo_documento & Chr(13) & Chr(10) & Chr(13) & Chr(10)
            Dim Mensagem2 As String = "Portanto, só poderá continuar a registar documentos após " & "[: " & Data_De_Ultimo_documento & "]"
            Dim MensagemFinal = Mensagem & Ultimo_Documento & Linha_Ultimo_Documento & Mensagem2
            MessageBox.Show(MensagemFinal, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub
    Private Sub botaoAnular_Click(sender As Object, e As EventArgs) Handles botaoAnular.Click
        ANULAR_FACTURA()

    End Sub

    ''' <summary>
    ''' Opens the cash report with activity "PSMecanica" and proforma off, whatever this screen's
    ''' own proforma flag is.
    ''' </summary>
    Private Sub botaoRelatorio_Click(sender As Object, e As EventArgs) Handles botaoRelatorio.Click
        Dim X_ As New frm013RelatorioDoCaixa
        X_.rodapeActividade.Text = "PSMecanica"
        X_.rodapeEhProforma.Text = False
        X_.ShowDialog()


    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        EDITAR()

    End Sub

    Private Sub GerarFactura2ªViaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GerarFactura2ªViaToolStripMenuItem.Click
        EDITAR()
    End Sub

    Private Sub AnularFacturaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AnularFacturaToolStripMenuItem.Click
        ANULAR_FACTURA()
    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub

    ''' <summary>
    ''' botaoNovoFR opens a new "FR" document and botaoNovo a new "FT"; both go through
    ''' IR_PARA_NOVA_FACTURA1.
    ''' </summary>
    Private Sub botaoNovoFR_Click(sender As Object, e As EventArgs) Handles botaoNovoFR.Click
        IR_PARA_NOVA_FACTURA1("FR")
    End Sub

    Private Sub botaoNovo_Click(sender As Object, e As EventArgs) Handles botaoNovo.Click
        IR_PARA_NOVA_FACTURA1("FT")
    End Sub

    ''' <summary>
    ''' Button2 and the Registar pagamento menu item share EMITIR_RECIBO, so both follow its checks.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        EMITIR_RECIBO()
    End Sub

    Private Sub subItemRegistarPagamento_Click(sender As Object, e As EventArgs) Handles subItemRegistarPagamento.Click
        EMITIR_RECIBO()
    End Sub


End Class
