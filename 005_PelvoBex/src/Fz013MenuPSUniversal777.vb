' Lists service sales ("PS") in the grid Tabela and launches follow-up documents for the selected
' row: annulment, receipts, credit notes, delivery and guarantee notes, payment notices, second
' copies, and new FT or FR invoices. Three loaders (all sales, by client name, by invoice number)
' each clear the grid, fill it with the same 20-column layout and then call PINTAR_TABELA_INSERCAO
' to colour it, so the action methods can read fixed column indices from SelectedRows(0). Many
' actions first pass ModuloExposicao.VERIFICAR_E_VALIDAR_CAIXA and a check that the system clock
' is not behind MODULOSAFT.Data_do_Ultimo_documento. They then open a modal form through its
' footer text boxes, and many reload the full list afterwards. Shared state lives in the NAVEGANDO
' settings and cash objects and in the footer box rodapeEhProForma, whose text is converted to
' Boolean wherever it is read.
Imports Lanrobex
Imports System.Data.OleDb
Imports Torvalor.Universal
Imports Torvalor.reports
Imports PelvoBex.Comum
Imports PelvoBex.ModuloFacturador
Imports PelvoBex.ModuloExposicao23
Imports Torvalor.Comum.VARIAVEIS_DE_CONEXAO
Imports Torvalor.UniversalForms
Imports PelvoBex.GarveRenAviacao

Imports Torvalor.Comum.NAVEGANDO.NÓS_A_NOSA_EMPRESA


Public Class Fz013MenuPSUniversal777

    ''' <summary>
    ''' Built when the form is created, from the shared connection string; its REABRIR call is what
    ''' reopens a closed cash session in INICIAR_NOVA_FACTURA_FT before a new FT is started.
    ''' </summary>
    Private rrSo As New Lanrobex.CaixaIndividual(String_de_Conexao)
    Private rr As New Lanrobex.Caixa(String_de_Conexao)

    ''' <summary>
    ''' InitializeComponent has to run here so that Tabela, the pickers and the footer boxes exist
    ''' before the Load handler reads them.
    ''' </summary>
    Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Colours each grid row from the values the loaders wrote, so it must run after Rows.Add has
    ''' filled the grid. It reads column 7 (the Sim/Não confirmation text), column 12 (payment
    ''' state), column 15 (document state) and column 18 (days remaining). It sets ForeColor on
    ''' columns 0 to 12 and sets the colours of column 16, the due date.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()

        Dim db123 As New DataGridViewCellStyle

        For i = 0 To Tabela.Rows.Count - 1 Step 1

            Dim Cor2 As Color = Color.Black
            Dim Codigo_da_linha1 As String = Tabela.Rows(i).Cells(1).Value
            ' Column 7 holds the confirmation text "Sim" or "Não" written by the loaders;
            ' upper-casing lets the "SIM" test below match it whatever its casing.
            Dim E_pro_Forma As String = UCase(Tabela.Rows(i).Cells(7).Value)

            Dim Codigo_do_Modulo As String = UCase(Tabela.Rows(i).Cells(15).Value)
            Dim Codigo_do_Estado_do_Pagamento As String = UCase(Tabela.Rows(i).Cells(12).Value)


            ' Only confirmed rows get a payment colour: NP red, TP blue, PP green, and any other
            ' code black. Example: a confirmed row whose state is "pp" is upper-cased to "PP" and
            ' painted green; an unconfirmed row with the same state stays black.
            If E_pro_Forma = "SIM" Then

                If Codigo_do_Estado_do_Pagamento = "NP" Then
                    Cor2 = Color.Red
                ElseIf Codigo_do_Estado_do_Pagamento = "TP" Then
                    Cor2 = Color.Blue
                ElseIf Codigo_do_Estado_do_Pagamento = "PP" Then
                    Cor2 = Color.Green
                Else
                    Cor2 = Color.Black
                End If

            Else
                Cor2 = Color.Black
            End If

            ' A document state of "A" overrides the payment colour, so an annulled row shows
            ' purple even when it is confirmed and its state is TP.
            If Codigo_do_Modulo = "A" Then
                Cor2 = Color.Purple
            End If

            ' Only columns 0 to 12 take the row colour; columns 13 onward keep the grid default,
            ' and column 16 gets its own treatment below.
            Tabela.Rows(i).Cells(0).Style.ForeColor = Cor2
            Tabela.Rows(i).Cells(1).Style.ForeColor = Cor2
            Tabela.Rows(i).Cells(2).Style.ForeColor = Cor2
            Tabela.Rows(i).Cells(3).Style.ForeColor = Cor2
            Tabela.Rows(i).Cells(4).Style.ForeColor = Cor2
            Tabela.Rows(i).Cells(5).Style.ForeColor = Cor2
            Tabela.Rows(i).Cells(6).Style.ForeColor = Cor2
            Tabela.Rows(i).Cells(7).Style.ForeColor = Cor2
            Tabela.Rows(i).Cells(8).Style.ForeColor = Cor2
            Tabela.Rows(i).Cells(9).Style.ForeColor = Cor2
            Tabela.Rows(i).Cells(10).Style.ForeColor = Cor2
            Tabela.Rows(i).Cells(11).Style.ForeColor = Cor2
            Tabela.Rows(i).Cells(12).Style.ForeColor = Cor2


            ' Column 18 holds DiasRestantes as written by the loaders; the String is compared with
            ' 0 through VB's implicit numeric conversion.
            Dim Divida22 As String = Tabela.Rows(i).Cells(18).Value
            ' Column 16 starts white on every pass, so only rows that meet the test below end up
            ' with a red due-date cell.
            Tabela.Rows(i).Cells(16).Style.BackColor = Color.White
            ' A row whose payment state is not TP and whose days remaining are zero or negative
            ' gets a due-date cell in white on red. Example: state NP with DiasRestantes -2 is
            ' highlighted; state TP with -2 is not; state PP with 3 is not.
            If Codigo_do_Estado_do_Pagamento <> "TP" And Divida22 <= 0 Then
                Cor2 = Color.Orange
                Tabela.Rows(i).Cells(16).Style.ForeColor = Color.White
                Tabela.Rows(i).Cells(16).Style.BackColor = Color.Red
            End If
        Next
    End Sub
    ''' <summary>
    ''' Main loader, used by the Load handler, the filter controls, the reload option and after many
    ''' modal actions. It queries VerVendasServicoRESUMO013REAL.LISTAR_VENDAS for the picked date
    ''' range and replaces the whole grid contents.
    ''' </summary>
    Private Sub CARREGAR_TODAS_VENDAS()

        ' The footer text must read as a Boolean ("True" or "False"). The implicit conversion
        ' raises an InvalidCastException for any other text, and this happens before the query
        ' runs.
        Dim EhProFormaz As Boolean = rodapeEhProForma.Text

        ' Only the date part of each picker is used, so the time of day held by the control does
        ' not narrow the range.
        Dim DataInicio As Date = textoDataInicio.Value.Date

        ' Passed to the listing query as a fixed False.
        Dim UsernamePesquisar As Boolean = False
        Dim DataFim As Date = textoDataFim.Value.Date
        Dim Lista3 As New List(Of VerVendasServicoRESUMO013REAL)

        ' Besides the pro-forma flag and the two dates, the query gets the "show all" checkbox
        ' state and the invoice due-time preference from NAVEGANDO.
        Lista3 = VerVendasServicoRESUMO013REAL.LISTAR_VENDAS(EhProFormaz,
                                                             DataInicio,
                                                             DataFim,
                                                             selectorMostraDeTodos.Checked,
                                                             UsernamePesquisar,
                                                             NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.Tempo_de_Vencimendo_da_factura)

        ' Ordem numbers rows from 1 in the order the query returns them; clearing first means a
        ' reload never appends to rows from an earlier query.
        Dim Ordem As Integer = 0
        Tabela.Rows.Clear()

        For Each xxx As VerVendasServicoRESUMO013REAL In Lista3


            Ordem += 1

            Dim Codigo_do_ILAPI As String = xxx.Id_Venda
            Dim Codigo_Factura_AGT As String = xxx.FacturaAGT
            Dim None_do_Cliente As String = xxx.None_do_Cliente
            Dim Nome_do_Funcionario_Emissor As String = xxx.NomeFuncionarioEmissor
            ' Hour and minute are converted with a requested length of 2 and joined with the date
            ' below, so column 5 reads like "<date> 09H05" when padded. ANULAR_VENDA later cuts
            ' the first 10 characters of that column back into a date, which relies on the
            ' DD-MM-AAAA date text being exactly 10 characters long.
            Dim Hora_Texto As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(xxx.Hora, 2)
            Dim Minuto_Texto As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(xxx.Minuto, 2)
            Dim Descricao_do_ILAPI As String = xxx.Descricao_Atributo1
            Dim Modelo_da_Viatura As String = xxx.Modelo_da_Viatura
            Dim Matricula_da_Viatura As String = xxx.Matricula_da_Viatura
            Dim Id_do_Cliente As String = xxx.Id_do_Cliente

            ' Confirmation is stored as "Sim"/"Não" text in column 7; PINTAR_TABELA_INSERCAO tests
            ' that column for "SIM".
            Dim Estado_da_Confirmacao As String = "Não"
            If xxx.Confirmada1 = True Then
                Estado_da_Confirmacao = "Sim"
            End If


            ' tesss is True only for document state "A" and fills column 9.
            Dim tesss As Boolean = False

            If xxx.EstadoDoDocumento = "A" Then
                tesss = True
            End If

            Dim DataActualPT As String = Torvalor.Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(xxx.Data_da_Venda)

            ' Fills column 10; ANULAR_VENDA refuses to annul a row when this is True.
            Dim Lancada_na_Tesouraria As Boolean = xxx.Lancada_na_Teso

            Dim Hora100 As String = DataActualPT & " " & Hora_Texto & "H" & Minuto_Texto


            ' The net value goes into column 4 already formatted as text, with currency code "AOA"
            ' and 4 as the last argument, so that column holds display text rather than a number.
            Dim EuroLiquido100 As String = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(xxx.Valor_Liquido, False, "AOA", 4)

            Dim DataVencimento12 As String = xxx.DataVencimento

            Dim EstaVencido3 As Boolean = xxx.EstaVencida
            Dim DiasRestantes As Integer = xxx.DiasRestantes

            Dim Divida1 As Double = xxx.Divida

            Dim CodigoTipoDocumento121 As String = xxx.CodigoTipoDocumento
            Dim EstadoDePagamento22 As String = xxx.EstadoDePagamento
            Dim EstadoDeRectificacaoPorNC22 As String = xxx.EstadoDeRectificacaoPorNC
            Dim EstadoDoDocumento22 As String = xxx.EstadoDoDocumento
            Dim ID_Do_Funcionario123 As String = xxx.UsernameEmissor

            ' Only FT documents keep a due date; for FR or any other type code, column 16 is left
            ' blank.
            If Not CodigoTipoDocumento121 = "FT" Then
                DataVencimento12 = ""
            End If

            'PARA OS CASOS DE VENDAS DIRECTAS (VENDAS COMBOS QUE NÃO TIVERAM FACTURAS EMITIDAS)
            If UCase(xxx.FacturaAGT) = "VAZIO" Then

                ' Rows whose FacturaAGT is "VAZIO", in any casing, show placeholder text in the
                ' invoice, client and amount columns. The name and number loaders handle the same
                ' case differently and blank only the invoice code.
                Codigo_Factura_AGT = "Pendente"
                None_do_Cliente = "Venda Pendente"
                EuroLiquido100 = "Pendente"

            End If

            ' The argument order fixes the column indices that the painting and action methods
            ' read: 1 sale id, 2 invoice code, 5 date and time, 7 confirmation, 8 client id, 9
            ' annulled, 10 posted to treasury, 11 debt, 12 payment state, 13 document type, 14
            ' credit-note state, 15 document state, 16 due date, 18 days remaining. Reordering
            ' here means updating each SelectedRows(0).Cells(n) read that depends on it.
            Tabela.Rows.Add(Ordem,
                            Codigo_do_ILAPI,
                            Codigo_Factura_AGT,
                            Descricao_do_ILAPI,
                            EuroLiquido100,
                            Hora100,
                            None_do_Cliente,
                            Estado_da_Confirmacao,
                            Id_do_Cliente,
                            tesss,
                            Lancada_na_Tesouraria,
                            Divida1,
                            EstadoDePagamento22,
                            CodigoTipoDocumento121,
                            EstadoDeRectificacaoPorNC22,
                            EstadoDoDocumento22,
                            DataVencimento12,
                            EstaVencido3,
                            DiasRestantes,
                            ID_Do_Funcionario123
                            )

        Next

        ' Selection is cleared so that no action runs against a row picked before the reload. The
        ' button refresh then sees zero selected rows, and painting comes last, once all rows
        ' exist.
        Tabela.ClearSelection()
        PREPARAR_VISIBILIDADE_DOS_BOTOES()

        PINTAR_TABELA_INSERCAO()

    End Sub
    ''' <summary>
    ''' Builds rows the same way as CARREGAR_TODAS_VENDAS but filters through
    ''' LISTAR_VENDAS_Por_Apelido_do_Cliente with the name box text. It runs on each keystroke in
    ''' that box, so an emptied box still queries, with an empty string.
    ''' </summary>
    Private Sub CARREGAR_VENDAS_POR_APELIDO_DO_CLIENTE()

        Dim EhProFormaz As Boolean = rodapeEhProForma.Text

        Dim DataInicio As Date = textoDataInicio.Value.Date

        Dim UsernamePesquisar As Boolean = False
        Dim DataFim As Date = textoDataFim.Value.Date
        Dim Lista3 As New List(Of VerVendasServicoRESUMO013REAL)

        Lista3 = VerVendasServicoRESUMO013REAL.LISTAR_VENDAS_Por_Apelido_do_Cliente(EhProFormaz,
                                                             DataInicio,
                                                             DataFim,
                                                             textoPesquisaNome.Text,
                                                             selectorMostraDeTodos.Checked,
                                                             UsernamePesquisar,
                                                             NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.Tempo_de_Vencimendo_da_factura)


        Dim Ordem As Integer = 0
        Tabela.Rows.Clear()

        For Each xxx As VerVendasServicoRESUMO013REAL In Lista3


            Ordem += 1

            Dim Codigo_do_ILAPI As String = xxx.Id_Venda
            Dim Codigo_Factura_AGT As String = xxx.FacturaAGT
            Dim None_do_Cliente As String = xxx.None_do_Cliente
            Dim Nome_do_Funcionario_Emissor As String = xxx.NomeFuncionarioEmissor
            Dim Hora_Texto As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(xxx.Hora, 2)
            Dim Minuto_Texto As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(xxx.Minuto, 2)
            Dim Descricao_do_ILAPI As String = xxx.Descricao_Atributo1
            Dim Modelo_da_Viatura As String = xxx.Modelo_da_Viatura
            Dim Matricula_da_Viatura As String = xxx.Matricula_da_Viatura
            Dim Id_do_Cliente As String = xxx.Id_do_Cliente

            ' Here an AGT value of "VAZIO" becomes an empty invoice code, while the client name
            ' and amount stay as returned.
            If UCase(xxx.FacturaAGT) = "VAZIO" Then
                Codigo_Factura_AGT = ""
            End If

            Dim Estado_da_Confirmacao As String = "Não"
            If xxx.Confirmada1 = True Then
                Estado_da_Confirmacao = "Sim"
            End If


            Dim tesss As Boolean = False

            If xxx.EstadoDoDocumento = "A" Then
                tesss = True
            End If

            Dim DataActualPT As String = Torvalor.Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(xxx.Data_da_Venda)

            Dim Lancada_na_Tesouraria As Boolean = xxx.Lancada_na_Teso

            Dim Hora100 As String = DataActualPT & " " & Hora_Texto & "H" & Minuto_Texto


            Dim EuroLiquido100 As String = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(xxx.Valor_Liquido, False, "AOA", 4)

            Dim DataVencimento12 As String = xxx.DataVencimento

            Dim EstaVencido3 As Boolean = xxx.EstaVencida
            Dim DiasRestantes As Integer = xxx.DiasRestantes

            Dim Divida1 As Double = xxx.Divida

            Dim CodigoTipoDocumento121 As String = xxx.CodigoTipoDocumento

            Dim EstadoDePagamento22 As String = xxx.EstadoDePagamento
            Dim EstadoDeRectificacaoPorNC22 As String = xxx.EstadoDeRectificacaoPorNC
            Dim EstadoDoDocumento22 As String = xxx.EstadoDoDocumento
            Dim ID_Do_Funcionario123 As String = xxx.UsernameEmissor

            If Not CodigoTipoDocumento121 = "FT" Then
                DataVencimento12 = ""
            End If

            Tabela.Rows.Add(Ordem,
                            Codigo_do_ILAPI,
                            Codigo_Factura_AGT,
                            Descricao_do_ILAPI,
                            EuroLiquido100,
                            Hora100,
                            None_do_Cliente,
                            Estado_da_Confirmacao,
                            Id_do_Cliente,
                            tesss,
                            Lancada_na_Tesouraria,
                            Divida1,
                            EstadoDePagamento22,
                            CodigoTipoDocumento121,
                            EstadoDeRectificacaoPorNC22,
                            EstadoDoDocumento22,
                            DataVencimento12,
                            EstaVencido3,
                            DiasRestantes,
                            ID_Do_Funcionario123
                            )

        Next

        Tabela.ClearSelection()
        PREPARAR_VISIBILIDADE_DOS_BOTOES()

        PINTAR_TABELA_INSERCAO()

    End Sub
    ''' <summary>
    ''' Looks up by the typed number and the pro-forma flag only. The dates and the "show all"
    ''' checkbox are not passed, so the picked range does not restrict the result. It is triggered
    ''' by Enter in textoPesquisaNumeroFactura.
    ''' </summary>
    Private Sub CARREGAR_VENDAS_POR_NUMERO_DA_FACTURA()

        Dim EhProFormaz As Boolean = rodapeEhProForma.Text

        Dim Numero_da_factura As String = textoPesquisaNumeroFactura.Text

        Dim Lista3 As New List(Of VerVendasServicoRESUMO013REAL)


        Lista3 = VerVendasServicoRESUMO013REAL.LISTAR_VENDA_POR_CODIGO_VENDA(EhProFormaz, Numero_da_factura)

        Dim Ordem As Integer = 0
        Tabela.Rows.Clear()

        For Each xxx As VerVendasServicoRESUMO013REAL In Lista3


            Ordem += 1


            Dim Codigo_do_ILAPI As String = xxx.Id_Venda
            Dim Codigo_Factura_AGT As String = xxx.FacturaAGT
            Dim None_do_Cliente As String = xxx.None_do_Cliente
            Dim Nome_do_Funcionario_Emissor As String = xxx.NomeFuncionarioEmissor
            Dim Hora_Texto As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(xxx.Hora, 2)
            Dim Minuto_Texto As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(xxx.Minuto, 2)
            Dim Descricao_do_ILAPI As String = xxx.Descricao_Atributo1
            Dim Modelo_da_Viatura As String = xxx.Modelo_da_Viatura
            Dim Matricula_da_Viatura As String = xxx.Matricula_da_Viatura
            Dim Id_do_Cliente As String = xxx.Id_do_Cliente

            ' Same "VAZIO" handling as the name search: only the invoice code is blanked.
            If UCase(xxx.FacturaAGT) = "VAZIO" Then
                Codigo_Factura_AGT = ""
            End If

            Dim Estado_da_Confirmacao As String = "Não"
            If xxx.Confirmada1 = True Then
                Estado_da_Confirmacao = "Sim"
            End If

            Dim tesss As Boolean = False

            If xxx.EstadoDoDocumento = "A" Then
                tesss = True
            End If

            Dim DataActualPT As String = Torvalor.Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(xxx.Data_da_Venda)

            Dim Lancada_na_Tesouraria As Boolean = xxx.Lancada_na_Teso

            Dim Hora100 As String = DataActualPT & " " & Hora_Texto & "H" & Minuto_Texto


            Dim EuroLiquido100 As String = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(xxx.Valor_Liquido, False, "AOA", 4)

            Dim DataVencimento12 As String = xxx.DataVencimento

            Dim EstaVencido3 As Boolean = xxx.EstaVencida
            Dim DiasRestantes As Integer = xxx.DiasRestantes

            Dim Divida1 As Double = xxx.Divida

            Dim CodigoTipoDocumento121 As String = xxx.CodigoTipoDocumento
            Dim EstadoDePagamento22 As String = xxx.EstadoDePagamento
            Dim EstadoDeRectificacaoPorNC22 As String = xxx.EstadoDeRectificacaoPorNC
            Dim EstadoDoDocumento22 As String = xxx.EstadoDoDocumento
            Dim ID_Do_Funcionario123 As String = xxx.UsernameEmissor

            If Not CodigoTipoDocumento121 = "FT" Then
                DataVencimento12 = ""
            End If

            Tabela.Rows.Add(Ordem,
                            Codigo_do_ILAPI,
                            Codigo_Factura_AGT,
                            Descricao_do_ILAPI,
                            EuroLiquido100,
                            Hora100,
                            None_do_Cliente,
                            Estado_da_Confirmacao,
                            Id_do_Cliente,
                            tesss,
                            Lancada_na_Tesouraria,
                            Divida1,
                            EstadoDePagamento22,
                            CodigoTipoDocumento121,
                            EstadoDeRectificacaoPorNC22,
                            EstadoDoDocumento22,
                            DataVencimento12,
                            EstaVencido3,
                            DiasRestantes,
                            ID_Do_Funcionario123
                            )

        Next

        Tabela.ClearSelection()
        PREPARAR_VISIBILIDADE_DOS_BOTOES()

        PINTAR_TABELA_INSERCAO()

    End Sub
    ''' <summary>
    ''' Opens frm013AddPecas for the selected sale, but only when the shared cash state reads
    ''' exactly "Aberto"; this comparison is case-sensitive, unlike the upper-cased checks
    ''' elsewhere. It reads SelectedRows(0) directly, so a selected row is a precondition. After the
    ''' dialog the full list reloads, which drops any name or number filter.
    ''' </summary>
    Private Sub ADICIONAR_PECAS()

        If NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoEmPortugues = "Aberto" Then

            Dim telaAdicionarPeca As New frm013AddPecas
            Dim Codigo_do_ILAPI As String = Tabela.SelectedRows(0).Cells(1).Value
            Dim None_do_Cliente As String = Tabela.SelectedRows(0).Cells(8).Value
            Dim Id_do_Cliente As String = Tabela.SelectedRows(0).Cells(10).Value

            ' The pro-forma flag and the sale id from column 1 are handed over through the
            ' dialog's footer boxes before ShowDialog.
            telaAdicionarPeca.rodapeEhProforma.Text = rodapeEhProForma.Text
            telaAdicionarPeca.rodapeCodigoVendaServico.Text = Codigo_do_ILAPI
            telaAdicionarPeca.ShowDialog()

            Call CARREGAR_TODAS_VENDAS()
        Else
            Dim Mensagem As String = "Não foi pssível iniciar a venda.Tente novamente"
            MessageBox.Show(Mensagem, "Controlo do caixa!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub
    ''' <summary>
    ''' Decides how to reach ADICIONAR_PECAS from the cash state. When the cash is not open and its
    ''' code is not "Fechado", the user is offered to open it. ADICIONAR_PECAS is called whatever
    ''' the answer, and it re-checks the state and shows its own error if the cash is still not
    ''' open.
    ''' </summary>
    Private Sub INICIAR_VENDA(ByVal Data50 As DateTime)

        Dim EstaAberto12 As Boolean = False

        Dim contro As New Lanrobex.Caixa(String_de_Conexao)
        contro = contro.BUSCAR_CAIXA_POR_DATA(Data50)

        If NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoEmPortugues = "Aberto" Then

            ADICIONAR_PECAS()

        Else

            ' This branch compares Codigo_Caixa, not EstadoEmPortugues, with "Fechado".
            If NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa = "Fechado" Then
                Dim questionarCaixa As DialogResult = MessageBox.Show("O caixa já foi fechado. Deseja reabrir?", "Controlo do caixa!", MessageBoxButtons.YesNo)

                If questionarCaixa = Windows.Forms.DialogResult.Yes Then
                End If
            Else

                Dim questionarCaixa As DialogResult = MessageBox.Show("O caixa ainda não foi aberto. Deseja abrir agora?", "Controlo do caixa!", MessageBoxButtons.YesNo)

                If questionarCaixa = Windows.Forms.DialogResult.Yes Then

                    Dim AbrirCaixaViewForm As New FrmResumoDaCaixaTesourica
                    AbrirCaixaViewForm.ShowDialog()

                End If

                Call ADICIONAR_PECAS()
            End If

        End If

    End Sub
    ''' <summary>
    ''' Sets the grid auto-size mode from the screen preference and shows the footer only in test
    ''' mode. It copies the cash code into rodapeCodigoCaixa and sets both date pickers to today,
    ''' then performs the initial load.
    ''' </summary>
    Private Sub Fz013MenuPSUniversal777_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Dim pro_forma As Boolean = rodapeEhProForma.Text


        If NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda = True Then
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        End If

        ' The footer holds parameter boxes such as rodapeEhProForma and rodapeCodigoModulo; they
        ' are read whether or not the footer is visible.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        rodapeCodigoCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa

        ' Assigning a different value raises ValueChanged, whose handlers call
        ' CARREGAR_TODAS_VENDAS, so the grid can be loaded up to three times during Load. When the
        ' pickers already hold today no event fires, and only the explicit call below loads.
        textoDataInicio.Value = Now.Date.Date
        textoDataFim.Value = Now.Date.Date

        Call CARREGAR_TODAS_VENDAS()
    End Sub
    ''' <summary>
    ''' Toggling "show all" reloads with the new checkbox state; like the date pickers, it goes
    ''' through the unfiltered loader even if a name search was active.
    ''' </summary>
    Private Sub selectorMostraDeTodos_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles selectorMostraDeTodos.CheckedChanged

        Call CARREGAR_TODAS_VENDAS()

    End Sub
    ''' <summary>
    ''' Acts only when exactly one row is selected. It reads column 7 (confirmation text) and column
    ''' 9 (annulled flag), and the If converts the column 9 text back to Boolean.
    ''' </summary>
    Private Sub PREPARAR_VISIBILIDADE_DOS_BOTOES()

        If Tabela.SelectedRows.Count = 1 Then

            Dim Lancada_Em_Tesouraria As String = Tabela.SelectedRows(0).Cells(7).Value
            Dim Tipo_de_Documento As String = Tabela.SelectedRows(0).Cells(9).Value

            If Tipo_de_Documento Then
            Else
                If UCase(Lancada_Em_Tesouraria) = "SIM" Then
                Else
                End If
            End If

        End If

    End Sub
    ''' <summary>
    ''' Clicking any cell can change the selection, so the button state is refreshed on each click.
    ''' </summary>
    Private Sub Tabela_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabela.CellClick
        Call PREPARAR_VISIBILIDADE_DOS_BOTOES()
    End Sub
    Private Sub opcaoRecarregar_Click(sender As System.Object, e As System.EventArgs) Handles opcaoRecarregar.Click
        ' Manual reload, using the current dates and checkbox.
        Call CARREGAR_TODAS_VENDAS()
    End Sub
    ''' <summary>
    ''' Each date change reloads, so changing both pickers runs two queries.
    ''' </summary>
    Private Sub textoDataInicio_ValueChanged(sender As System.Object, e As System.EventArgs) Handles textoDataInicio.ValueChanged
        Call CARREGAR_TODAS_VENDAS()
    End Sub
    Private Sub textoDataFim_ValueChanged(sender As System.Object, e As System.EventArgs) Handles textoDataFim.ValueChanged
        Call CARREGAR_TODAS_VENDAS()
    End Sub
    ''' <summary>
    ''' Uses the same two modes the Load handler picks from the preference: DisplayedCells sizes
    ''' columns to the visible rows, and None keeps fixed widths.
    ''' </summary>
    Private Sub selectorAjustarTabela_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles selectorAjustarTabela.CheckedChanged
        If selectorAjustarTabela.Checked = True Then
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        End If
    End Sub
    ''' <summary>
    ''' Annuls the selected document through FrmVendaAnulador after a chain of checks, each ending
    ''' in its own message. The checks are cash validation, exactly one selected row, no credit-note
    ''' link (column 14 must be "N"), a document date not after today, not already annulled (column
    ''' 15), and not yet posted to treasury (column 10).
    ''' </summary>
    Private Sub ANULAR_VENDA()

        If ModuloExposicao.VERIFICAR_E_VALIDAR_CAIXA() Then

            If Tabela.SelectedRows.Count = 1 Then

                Dim DataActual As Date
                ' Column 5 holds the "date HHhMM" text; its first 10 characters are the date,
                ' turned into a Date by VB's string-to-date conversion, which follows the current
                ' culture.
                Dim Codigo_da_Compra As String = Tabela.SelectedRows(0).Cells(5).Value
                Dim Data_da_Venda_DataTime As Date = Microsoft.VisualBasic.Left(Codigo_da_Compra, 10)

                ' Column 14 is the credit-note rectification state written by the loaders.
                Dim estado_RetNC As String = Tabela.SelectedRows(0).Cells(14).Value

                'PARA BLOQUEAR AS ANULAÇÕES REALIZADAS NUMA DATA DIFERENTE DA DATA DA EMISSÃO  
                DataActual = Now.Date

                ' Any credit-note state other than "N" blocks annulment; the value is upper-cased,
                ' so "n" also passes.
                If UCase(estado_RetNC) = "N" Then

                    ' Both sides are date-only, so a document dated today passes and one dated
                    ' after the system date is refused. Example: a document date equal to today
                    ' continues; a document date one day ahead of the clock leads to the integrity
                    ' message in the else branch.
                    If Data_da_Venda_DataTime <= DataActual Then

                        'OBTER INFORMAÇÕES SE FOI ANULADO

                        Dim Falg_Foi_Anulada As Boolean
                        Dim Estado_do_Documento As String = Tabela.SelectedRows(0).Cells(15).Value

                        ' The annulled state is checked before the treasury flag, so an annulled
                        ' document reports "already annulled" even if it was also posted.
                        If Estado_do_Documento = "A" Then

                            Dim Mensagem As String = "Este documento já foi anulada!"
                            MessageBox.Show(Mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                        Else

                            ' Column 10 is the treasury flag; once a document is posted it can no
                            ' longer be annulled here.
                            Falg_Foi_Anulada = Tabela.SelectedRows(0).Cells(10).Value

                            If Falg_Foi_Anulada = False Then

                                Dim pergunta4 As String = "Tem certeza de que deseja anular este documento?"
                                Dim questionarAnular As DialogResult = MessageBox.Show(pergunta4, "JALNEVAN/Notificação!", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                                If questionarAnular = Windows.Forms.DialogResult.Yes Then
                                    ' The pro-forma text is converted to Boolean and back to
                                    ' "True"/"False" for the annulment form. The form also gets
                                    ' the sale id (column 1), invoice code (column 2), type
                                    ' (column 13) and activity "PS", and the grid reloads after it
                                    ' closes.
                                    Dim pro_forma As Boolean = rodapeEhProForma.Text

                                    Dim Codigo_VENDA As String = Tabela.SelectedRows(0).Cells(1).Value
                                    Dim Codigo_Documento_AGT As String = Tabela.SelectedRows(0).Cells(2).Value
                                    Dim Codigo_tipo_Documento As String = Tabela.SelectedRows(0).Cells(13).Value

                                    Dim void10 As New FrmVendaAnulador
                                    void10.rodapeIdVenda.Text = Codigo_VENDA
                                    void10.rodapeEhProforma.Text = pro_forma.ToString
                                    void10.rodapeActividade.Text = "PS"
                                    void10.rodaeIdDocAGT.Text = Codigo_Documento_AGT
                                    void10.rodapeCodigoTipoDocumento.Text = Codigo_tipo_Documento

                                    void10.ShowDialog()

                                    Call CARREGAR_TODAS_VENDAS()
                                End If
                            Else
                                Dim Mensagem As String = "Este documento já não pode ser anulado!" & vbNewLine & "Porque já foi lançado na tesouraria."
                                MessageBox.Show(Mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                        End If
                    Else

                        ' Left on a Date converts it to text first, so the dates in the message
                        ' follow the current culture's format before being cut to 10 characters.
                        Dim rr1 As String = Microsoft.VisualBasic.Left(DataActual, 10)
                        Dim rr2 As String = Microsoft.VisualBasic.Left(Data_da_Venda_DataTime, 10)

                        Dim Mensagem1 = "Um documento não pode ser anulado numa" & vbNewLine
                        Dim Mensagem2 = "data anterior à data da sua emissão" & vbNewLine

                        Dim Mensagem3 = vbNewLine & "Data actual do sistema: " & rr1 & vbNewLine
                        Dim Mensagem4 = "Data do documento: " & rr2 & vbNewLine & vbNewLine

                        Dim MensagemFinal = Mensagem1 & Mensagem2 & Mensagem3 & Mensagem4

                        MessageBox.Show(MensagemFinal, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                Else

                    Dim Mensagem As String = "Este documento não pode ser anulado!" & vbNewLine & "Motivo: Está vinculado à uma nota de crédito."
                    MessageBox.Show(Mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If

            Else

                Dim Mensagem As String = EU2.Adjectivo & "Por favor seleccione um documento!"
                MessageBox.Show(Mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

            End If

        End If

    End Sub
    ''' <summary>
    ''' Receipt flow with the same date, annulled and payment-state checks as EMITIR_RECIBO but
    ''' without the cash validation. It reads column 6 as the sale code, the first letter of column
    ''' 11 as the annulled test, column 8 as the payment state, and columns 10 and 1 for the client
    ''' and invoice codes.
    ''' </summary>
    Private Sub EMITIR_RECIBO1()

        If Tabela.SelectedRows.Count = 1 Then

            ' A receipt is only started while the clock is not behind the date of the last issued
            ' document; otherwise the else branch shows both dates and the earliest date allowed.
            If MODULOSAFT.Data_do_Ultimo_documento <= Now Then

                'OBTER CODIGO DA VENDA
                Dim Codigo_venda_109 As String = Tabela.SelectedRows(0).Cells(6).Value

                Dim Estado_Reoport As String

                ' Only the first letter of the upper-cased value is tested, so any value starting
                ' with "A" counts as annulled.
                Dim Falg_Foi_Anulada As Boolean = Microsoft.VisualBasic.Left(UCase(Tabela.SelectedRows(0).Cells(11).Value), 1) = "A"

                If Falg_Foi_Anulada = False Then

                    'SE A FACTURA NÃO FOI ANULADA

                    'CONFIRMAR QUE SELECIONOU UMA VENDA
                    If Tabela.SelectedRows.Count = 1 Then

                        'VERIFICAR SE A VENDA JÁ FOI TOTALMENTE PAGA

                        If Tabela.SelectedRows.Count = 1 Then

                            Estado_Reoport = UCase(Tabela.SelectedRows(0).Cells(8).Value)


                            ' Only states PP and NP open the receipt form; every other state, TP
                            ' included, gets the "already fully paid" message.
                            If Estado_Reoport = "PP" Or Estado_Reoport = "NP" Then

                                Dim Telaa As New FrmReciboPagamento23
                                Telaa.ShowInTaskbar = False
                                Telaa.rodapeCodigoVenda.Text = Codigo_venda_109

                                Telaa.rodapeCodigoCliente.Text = Tabela.SelectedRows(0).Cells(10).Value
                                Telaa.rodapeCodigoVendaAGT.Text = Tabela.SelectedRows(0).Cells(1).Value
                                Telaa.rodapeTipoActividade.Text = "PS"
                                Telaa.rodapeCodigoRecibo.Text = "Novo"

                                Telaa.ShowDialog()

                                Call CARREGAR_TODAS_VENDAS()

                            Else

                                Dim Mensagem() As String = {"Esta factura já foi totalmente paga!"}
                                Dim Mensagem1 As String = String.Concat(Mensagem)
                                MessageBox.Show(Mensagem1, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                            End If

                        End If

                    Else

                        Dim Mensagem() As String = {"Por favor seleccione um documento!"}
                        Dim Mensagem1 As String = String.Concat(Mensagem)
                        MessageBox.Show(Mensagem1, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End If

                Else

                    Dim Mensagem As String = "Esta factura não pode gerar recibo!" & vbNewLine & "Porque já foi anulada."
                    MessageBox.Show(Mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If
            Else

                Dim DataActualDateTime As Date = DateTime.Now.Date

                Dim rr1 As String = Microsoft.VisualBasic.Left(DataActualDateTime, 10)
                Dim rr2 As String = Microsoft.VisualBasic.Left(Data_do_Ultimo_documento, 10)

                Dim Mensagem1 = "A data do sistema está anterior à data da emissão do último documento." & vbNewLine

                Dim Mensagem3 = vbNewLine & "Data actual do sistema: " & rr1 & vbNewLine
                Dim Mensagem2 = "Data do Último documento: " & rr2 & vbNewLine & vbNewLine

                Dim Mensagem4 = "Portanto, só poderá continuar a registar documentos após [: " & rr2 & "]"

                Dim MensagemFinal = Mensagem1 & Mensagem3 & Mensagem2 & Mensagem4

                MessageBox.Show(MensagemFinal, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Else

            Dim Mensagem As String = EU2.Adjectivo & "Por favor seleccione um documento!"
            MessageBox.Show(Mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End If

    End Sub
    ''' <summary>
    ''' Maps the sale code to its ILAPI code through KilapiDado.BUSCAR_CODIGO_DO_ILAPI_DESTA_VENDA23
    ''' and opens FrDetalheDeUmKilapiDado with that code. No grid state is touched and nothing
    ''' reloads afterwards.
    ''' </summary>
    Private Sub VER_DETALHES(ByVal CodigoFactura50 As String)

        Dim CodigoActividade33 As String = "PS"
        Dim Kilapi20 As New KilapiDado(String_de_Conexao)
        Dim Codigo_Do_Ilapi_Desta_Venda As String = Kilapi20.BUSCAR_CODIGO_DO_ILAPI_DESTA_VENDA23(CodigoFactura50)

        Dim telaa As New FrDetalheDeUmKilapiDado
        telaa.rodapeCodigoKilapi.Text = Codigo_Do_Ilapi_Desta_Venda
        telaa.ShowDialog()


    End Sub
    ''' <summary>
    ''' Payment details open only for FT documents (column 13, upper-cased); FR and any other type
    ''' get the explanation message instead.
    ''' </summary>
    Private Sub VER_DETALHES_DE_PAGAMENTO()

        If Tabela.SelectedRows.Count = 1 Then

            Dim Tipo_de_Documento2 As String = UCase(Tabela.SelectedRows(0).Cells(13).Value)

            If Tipo_de_Documento2 = "FT" Then

                Dim Codigo_Factura_Selecionada As String = Tabela.SelectedRows(0).Cells(1).Value
                ' Column 1, the sale id, is passed on as the invoice code for the ILAPI lookup.
                VER_DETALHES(Codigo_Factura_Selecionada)

            Else

                Dim Mensagem1 As String = "Seleccionou uma FACTURA RECIBO!" & vbNewLine & "No entanto, esta opção é exclusiva para FACTURA"
                Dim Mensagem2 As String = vbNewLine & " Pois, apresenta detalhes de pagamento!" & vbNewLine

                Dim X20 As String = Mensagem1 & Mensagem2

                MessageBox.Show(X20, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If

        Else

            Dim Mensagem() As String = {"Por favor, seleccione uma Factura!"}
            Dim Mensagem1 As String = String.Concat(Mensagem)
            MessageBox.Show(Mensagem1, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub
    ''' <summary>
    ''' Opens FrmNotasView2023 for the selected sale as copy "1", with model "SNE06" and type "SNE",
    ''' after cash validation and a one-row check. Nothing reloads afterwards, since a delivery note
    ''' leaves the listed sale unchanged in this flow.
    ''' </summary>
    Private Sub EMITIR_NOTA_DE_ENTREGA()

        If ModuloExposicao.VERIFICAR_E_VALIDAR_CAIXA() Then

            If Tabela.SelectedRows.Count = 1 Then

                Dim Codigo_Factura_Selecionada As String = Tabela.SelectedRows(0).Cells(1).Value

                Dim telaNota As New FrmNotasView2023
                telaNota.rodapeActividade.Text = "PS"
                telaNota.rodapeVia.Text = "1"
                telaNota.rodapeCodigoFactura.Text = Codigo_Factura_Selecionada
                telaNota.rodapeModelo.Text = "SNE06"
                telaNota.rodapeCodigoTipoDocumento.Text = "SNE"
                telaNota.ShowDialog()
            Else

                Dim Mensagem As String = EU2.Adjectivo & "Por favor seleccione um documento!"
                MessageBox.Show(Mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

            End If

        End If
    End Sub
    ''' <summary>
    ''' Same flow as EMITIR_NOTA_DE_ENTREGA, differing only in the model "SNG01" and type "SNG"
    ''' passed to FrmNotasView2023.
    ''' </summary>
    Private Sub EMITIR_carta_de_garantia()

        If ModuloExposicao.VERIFICAR_E_VALIDAR_CAIXA() Then

            If Tabela.SelectedRows.Count = 1 Then

                Dim Codigo_Factura_Selecionada As String = Tabela.SelectedRows(0).Cells(1).Value

                Dim telaNota As New FrmNotasView2023

                telaNota.rodapeActividade.Text = "PS"
                telaNota.rodapeVia.Text = "1"
                telaNota.rodapeCodigoFactura.Text = Codigo_Factura_Selecionada
                telaNota.rodapeModelo.Text = "SNG01"
                telaNota.rodapeCodigoTipoDocumento.Text = "SNG"
                telaNota.ShowDialog()
            Else

                Dim Mensagem As String = EU2.Adjectivo & "Por favor seleccione um documento!"
                MessageBox.Show(Mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

            End If

        End If

    End Sub
    ''' <summary>
    ''' Prints a second copy of the selected document. The report model is taken from the invoice
    ''' preferences by type (FT or FR) and stays "Nenhum" for any other type code.
    ''' </summary>
    Private Sub FACTURA_SEGUNDA_VIA()

        If Tabela.SelectedRows.Count = 1 Then

            Dim Codigo_da_Venda_StringPequeno As String
            Dim Codigo_da_Venda_String_Completo As String
            Dim Codigo_tipo_documento70 As String
            Dim Codigo_do_model_Reportlerio65 As String

            Codigo_da_Venda_StringPequeno = Tabela.SelectedRows(0).Cells(1).Value
            Codigo_da_Venda_String_Completo = Tabela.SelectedRows(0).Cells(2).Value
            Codigo_tipo_documento70 = Tabela.SelectedRows(0).Cells(13).Value
            Codigo_do_model_Reportlerio65 = "Nenhum"

            If UCase(Codigo_tipo_documento70) = "FT" Then
                Codigo_do_model_Reportlerio65 = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FT_SERVICO
            ElseIf UCase(Codigo_tipo_documento70) = "FR" Then
                Codigo_do_model_Reportlerio65 = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FR_SERVICO
            End If

            ' The copy count comes from the invoice preferences and is only used on the
            ' FrmFacturaBig2023 path.
            Dim NumeroDeCopias As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.FACTURA_NumeroDeCopias

            'Verificar tamanho do papel
            If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FR_SERVICO) <> "A4" And UCase(Codigo_tipo_documento70) = "FR" Then


                ' An FR whose configured paper size is anything but A4 goes straight to
                ' AbreRelatorio_de_PS with the short sale code and type. FT documents, and FR on
                ' A4, use FrmFacturaBig2023 instead.
                Call AbreRelatorio_de_PS(Codigo_da_Venda_StringPequeno, 1, 1, False, Codigo_tipo_documento70)

            Else

                Dim TeladeFacgactura As New FrmFacturaBig2023

                TeladeFacgactura.rodapeActividade.Text = "PS"
                TeladeFacgactura.rodapeCodigoFactura.Text = Codigo_da_Venda_StringPequeno
                TeladeFacgactura.rodapeVia.Text = "2ª"
                TeladeFacgactura.rodapeModelo.Text = Codigo_do_model_Reportlerio65
                TeladeFacgactura.rodapeEhProforma.Text = rodapeEhProForma.Text
                TeladeFacgactura.rodapeCodigoTipoDocumento.Text = Codigo_tipo_documento70

                ' The same form instance is shown once per copy, with RodapeNumeroDaDuplicidade
                ' set to 1, 2, up to N; a form closed after ShowDialog is hidden rather than
                ' disposed, so it can be shown again. Example: FACTURA_NumeroDeCopias = 2 shows it
                ' twice, numbered 1 then 2, while 0 shows nothing.
                Dim Numero_da_Copia As Integer = 0
                Do While Numero_da_Copia < NumeroDeCopias
                    Numero_da_Copia += 1
                    TeladeFacgactura.RodapeNumeroDaDuplicidade.Text = Numero_da_Copia
                    TeladeFacgactura.ShowDialog()
                Loop

            End If

        Else

            Dim Mensagem As String = EU2.Adjectivo & "Por favor seleccione um documento!"
            MessageBox.Show(Mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End If

    End Sub
    ''' <summary>
    ''' The "new invoice" option starts an FR through EMITIR_NOVA_FACTURA_RECIBO; new FT documents
    ''' go through EMITIR_NOVA_FACTURA.
    ''' </summary>
    Private Sub opcaoNovaFactura_Click(sender As System.Object, e As System.EventArgs) Handles opcaoNovaFactura.Click
        Call EMITIR_NOVA_FACTURA_RECIBO()
    End Sub
    ''' <summary>
    ''' Receipt path used by Button1 and the context menu. It requires cash validation, one selected
    ''' row, a clock not behind the last document, a document not annulled (column 15) and payment
    ''' state PP or NP (column 12). It then opens FrmReciboPagamento23 with the sale id (column 1),
    ''' client id (column 8), invoice code (column 2), activity "PS" and receipt code "Novo", and
    ''' reloads afterwards.
    ''' </summary>
    Private Sub EMITIR_RECIBO()

        If ModuloExposicao.VERIFICAR_E_VALIDAR_CAIXA() Then

            If Tabela.SelectedRows.Count = 1 Then

                If MODULOSAFT.Data_do_Ultimo_documento <= Now Then

                    'OBTER CODIGO DA VENDA
                    Dim Codigo_venda_109 As String = Tabela.SelectedRows(0).Cells(1).Value

                    Dim Estado_Reoport As String

                    ' The first letter of column 15, upper-cased, decides the annulled case; any
                    ' state beginning with "A" blocks the receipt.
                    Dim Falg_Foi_Anulada As Boolean = Microsoft.VisualBasic.Left(UCase(Tabela.SelectedRows(0).Cells(15).Value), 1) = "A"

                    If Falg_Foi_Anulada = False Then

                        'SE A FACTURA NÃO FOI ANULADA

                        'CONFIRMAR QUE SELECIONOU UMA VENDA
                        If Tabela.SelectedRows.Count = 1 Then

                            'VERIFICAR SE A VENDA JÁ FOI TOTALMENTE PAGA

                            If Tabela.SelectedRows.Count = 1 Then

                                ' Column 12 is the payment state; PP and NP are the only values
                                ' that open the receipt form.
                                Estado_Reoport = UCase(Tabela.SelectedRows(0).Cells(12).Value)

                                If Estado_Reoport = "PP" Or Estado_Reoport = "NP" Then

                                    Dim Telaa As New FrmReciboPagamento23
                                    Telaa.ShowInTaskbar = False
                                    Telaa.rodapeCodigoVenda.Text = Codigo_venda_109

                                    Telaa.rodapeCodigoCliente.Text = Tabela.SelectedRows(0).Cells(8).Value
                                    Telaa.rodapeCodigoVendaAGT.Text = Tabela.SelectedRows(0).Cells(2).Value
                                    Telaa.rodapeTipoActividade.Text = "PS"
                                    Telaa.rodapeCodigoRecibo.Text = "Novo"

                                    Telaa.ShowDialog()

                                    Call CARREGAR_TODAS_VENDAS()

                                Else

                                    Dim Mensagem() As String = {"Esta factura já foi totalmente paga!"}
                                    Dim Mensagem1 As String = String.Concat(Mensagem)
                                    MessageBox.Show(Mensagem1, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                                End If

                            End If

                        Else

                            Dim Mensagem() As String = {"Por favor seleccione um documento!"}
                            Dim Mensagem1 As String = String.Concat(Mensagem)
                            MessageBox.Show(Mensagem1, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                        End If

                    Else

                        Dim Mensagem As String = "Esta factura não pode gerar recibo!" & vbNewLine & "Porque já foi anulada."
                        MessageBox.Show(Mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End If
                Else

                    ' The message shows both dates cut to 10 characters and repeats the
                    ' last-document date as the earliest date from which documents can be
                    ' registered.
                    Dim DataActualDateTime As Date = DateTime.Now.Date

                    Dim rr1 As String = Microsoft.VisualBasic.Left(DataActualDateTime, 10)
                    Dim rr2 As String = Microsoft.VisualBasic.Left(Data_do_Ultimo_documento, 10)

                    Dim Mensagem1 = "A data do sistema está anterior à data da emissão do último documento." & vbNewLine

                    Dim Mensagem3 = vbNewLine & "Data actual do sistema: " & rr1 & vbNewLine
                    Dim Mensagem2 = "Data do Último documento: " & rr2 & vbNewLine & vbNewLine

                    Dim Mensagem4 = "Portanto, só poderá continuar a registar documentos após [: " & rr2 & "]"

                    Dim MensagemFinal = Mensagem1 & Mensagem3 & Mensagem2 & Mensagem4

                    MessageBox.Show(MensagemFinal, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else

                Dim Mensagem As String = EU2.Adjectivo & "Por favor seleccione um documento!"
                MessageBox.Show(Mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

            End If

        End If
    End Sub
    ''' <summary>
    ''' Button1 is the receipt button.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Call EMITIR_RECIBO()
    End Sub
    ''' <summary>
    ''' The button and the menu entry below share the same second-copy routine.
    ''' </summary>
    Private Sub botaoSegundaVia_Click(sender As System.Object, e As System.EventArgs) Handles botaoSegundaVia.Click
        Call FACTURA_SEGUNDA_VIA()
    End Sub
    Private Sub Ver2ªViaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Ver2ªViaToolStripMenuItem.Click
        Call FACTURA_SEGUNDA_VIA()
    End Sub
    ''' <summary>
    ''' Starts a new FR, but only if no unfinished sale exists for the current pro-forma mode and
    ''' the cash state upper-cases to "ABERTO". When an unfinished sale exists, the user is offered
    ''' to resume it through CONCLUIR_UMA_VENDA_ABERTA instead.
    ''' </summary>
    Private Sub ENTRAR_NA_TELA_dE_FACTURA_RECIBO()

        Dim EhProFormaz As Boolean = rodapeEhProForma.Text

        Dim bancovenda1921 As Lanrobex.VendaServicoMecanico013REAL23 = New Lanrobex.VendaServicoMecanico013REAL23(String_de_Conexao, EhProFormaz)
        If bancovenda1921.EXISTE_UMA_VENDA_NAO_CONCLUIDA = False Then

            If UCase(NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoEmPortugues) = "ABERTO" Then

                Dim Telaa29089 As New FrmTelaDeVendaBilhetes

                Telaa29089.ShowInTaskbar = False
                ' New-document parameters: code "Novo", pro-forma fixed to "False" whatever this
                ' form's footer says, client "0", and type FR in both the footer and the visible
                ' combo.
                Telaa29089.rodapeCodigoFactura.Text = "Novo"
                Telaa29089.rodapeEhProforma.Text = "False"
                Telaa29089.rodapeCodigoCliente.Text = "0"

                Telaa29089.rodapeCodigoTipoDocumento.Text = "FR"
                Telaa29089.comboTipoDocumento.Text = "FR"

                Telaa29089.ShowDialog()

                Call CARREGAR_TODAS_VENDAS()
            Else
                Dim Mensagem As String = "Não foi pssível iniciar a venda.Tente novamente"
                MessageBox.Show(Mensagem, "Controlo do caixa!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If


        Else

            'PEDIR PRA CLICAR NO BOTAO DE RECUPERAR A VENDA PERDIDA
            Dim pergunta3 As String = "NOTAMOS QUE EXISTE UMA FACTURA ABERTA!"

            Dim pergunta1 As String = "Por favor, cancelar ou concluí-la primeiro."
            Dim pergunta2 As String = vbNewLine & vbNewLine & "Deseja abrir e concluí-la?"
            Dim questionarAbrir1231 As DialogResult = MessageBox.Show(pergunta3 & vbNewLine & pergunta1 & pergunta2, "JALNEVAN/Notificação", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If questionarAbrir1231 = Windows.Forms.DialogResult.Yes Then
                ' Resuming here does not reload the grid afterwards unless
                ' CONCLUIR_UMA_VENDA_ABERTA itself opens a sale screen, which it reloads after.
                Call CONCLUIR_UMA_VENDA_ABERTA()
            End If

        End If
    End Sub
    ''' <summary>
    ''' Gate for a new FR: cash validation first, then the clock must be at or after the last
    ''' document date; Not (a &gt; b) is the same as a &lt;= b here.
    ''' </summary>
    Private Sub EMITIR_NOVA_FACTURA_RECIBO()

        If ModuloExposicao.VERIFICAR_E_VALIDAR_CAIXA() Then

            If Not MODULOSAFT.Data_do_Ultimo_documento > Now Then

                Call ENTRAR_NA_TELA_dE_FACTURA_RECIBO()

            Else
                ' Left on the Date values converts them to text before cutting; the message pieces
                ' are then joined in the order 1, 3, 2, 4.
                Dim DataActual = Microsoft.VisualBasic.Left(Now.Date.Date, 10)
                Dim DataUltimaInsercao = Microsoft.VisualBasic.Left(MODULOSAFT.Data_do_Ultimo_documento, 10)

                Dim Mensagem1 = "A data do sistema está anterior à data da emissão do último documento." & vbNewLine

                Dim Mensagem3 = vbNewLine & "Data actual do sistema: " & DataActual & vbNewLine
                Dim Mensagem2 = "Data do Último documento: " & DataUltimaInsercao & vbNewLine & vbNewLine

                Dim Mensagem4 = "Portanto, só poderá continuar a registar documentos após [: " & DataUltimaInsercao & "]"

                Dim MensagemFinal = Mensagem1 & Mensagem3 & Mensagem2 & Mensagem4

                MessageBox.Show(MensagemFinal, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        End If
    End Sub
    ''' <summary>
    ''' Button4 starts an FR, the same path as opcaoNovaFactura.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Call EMITIR_NOVA_FACTURA_RECIBO()
    End Sub
    ''' <summary>
    ''' Reopens the unfinished sale returned by BUSCAR_VENDA_QUE_ESTA_ABERTA, and only origin "P"
    ''' opens a screen. An FT or FR sale is reopened in FrmTelaDeVendaBilhetes by sale code and
    ''' client, and the grid reloads afterwards. Origin "M" exits silently, while "I" and unknown
    ''' origins only show a message. A "P" sale of any other type reports that no open sale was
    ''' found.
    ''' </summary>
    Private Sub CONCLUIR_UMA_VENDA_ABERTA()
        'SE EXISTIR UMA RECUPERA E COLOCA NO OBJECTO DA VENDA

        Dim EhProFormaz As Boolean = rodapeEhProForma.Text

        ' The instance built on the next line is replaced by the lookup result, so bancovenda1923
        ' holds whatever BUSCAR_VENDA_QUE_ESTA_ABERTA returns.
        Dim bancovenda1922 As Lanrobex.VendaServicoMecanico013REAL23 = New Lanrobex.VendaServicoMecanico013REAL23(String_de_Conexao, EhProFormaz)
        Dim bancovenda1923 As Lanrobex.VendaServicoMecanico013REAL23 = New Lanrobex.VendaServicoMecanico013REAL23(String_de_Conexao, EhProFormaz)
        bancovenda1923 = bancovenda1922.BUSCAR_VENDA_QUE_ESTA_ABERTA
        If bancovenda1923.OrigemDocumento = "P" Then ' CASO O DOCUMENTO TENHA COMECADO NESTE PROGRAMA
            'AGORA QUE SE PODE VER O TIPO

            If UCase(bancovenda1923.Tipo_de_documento) = "FT" Then
                Dim Telaa As New FrmTelaDeVendaBilhetes

                Telaa.ShowInTaskbar = False

                ' The same sale code goes into both rodapeCodigoDaVendaAberta and
                ' rodapeCodigoFactura, and the type into both the footer and the combo, instead of
                ' the "Novo" code used when a fresh FR is started.
                Telaa.rodapeCodigoTipoDocumento.Text = bancovenda1923.Tipo_de_documento
                Telaa.comboTipoDocumento.Text = bancovenda1923.Tipo_de_documento
                Telaa.rodapeCodigoDaVendaAberta.Text = bancovenda1923.Codigo_Venda
                Telaa.rodapeCodigoFactura.Text = bancovenda1923.Codigo_Venda
                Telaa.rodapeCodigoCliente.Text = bancovenda1923.Codigo_Cliente
                Telaa.ShowDialog()
                Call CARREGAR_TODAS_VENDAS()
            ElseIf UCase(bancovenda1923.Tipo_de_documento) = "FR" Then
                Dim Telaa As New FrmTelaDeVendaBilhetes
                Telaa.ShowInTaskbar = False
                Telaa.rodapeCodigoTipoDocumento.Text = bancovenda1923.Tipo_de_documento
                Telaa.comboTipoDocumento.Text = bancovenda1923.Tipo_de_documento
                Telaa.rodapeCodigoDaVendaAberta.Text = bancovenda1923.Codigo_Venda
                Telaa.rodapeCodigoFactura.Text = bancovenda1923.Codigo_Venda
                Telaa.rodapeCodigoCliente.Text = bancovenda1923.Codigo_Cliente
                Telaa.ShowDialog()
                Call CARREGAR_TODAS_VENDAS()
            Else
                MessageBox.Show("Não foi encontrado venda aberta!")
            End If
        ElseIf bancovenda1923.OrigemDocumento = "M" Then 'SE FOI COMANDADO NO MOVEL

            ' Origin "M" leaves without any message or reload.
            Exit Sub
        ElseIf bancovenda1923.OrigemDocumento = "I" Then 'SE FOI FACTURADA NUI MOVEL
            MessageBox.Show("Esta versão não integra documentos ainda!")
        Else
            MessageBox.Show("Não foi definida a origem do documento!")
        End If
    End Sub
    ''' <summary>
    ''' Starts a new FT through FrmPreFactura (type "FT", rodapeReurente "PS", this form's module
    ''' code), but only when no unfinished sale exists. The cash has three cases taken from
    ''' NÓS_A_MINHA_CAIXA: open goes straight in; existing but not open offers a reopen; otherwise
    ''' the user is offered to open a new session.
    ''' </summary>
    Private Sub INICIAR_NOVA_FACTURA_FT(ByVal Data50 As DateTime)
        Dim EhProFormaz As Boolean = rodapeEhProForma.Text

        Dim bancovenda1921 As Lanrobex.VendaServicoMecanico013REAL23 = New Lanrobex.VendaServicoMecanico013REAL23(String_de_Conexao, EhProFormaz)
        If bancovenda1921.EXISTE_UMA_VENDA_NAO_CONCLUIDA = False Then
            Dim EstaAberto12 As Boolean = False
            Dim EstaAberto123 As New Lanrobex.Caixa(String_de_Conexao)
            Dim controru1 As New Lanrobex.Caixa(String_de_Conexao)


            ' EstaAberto is upper-cased and the If converts that text to Boolean, so it must read
            ' as "True" or "False".
            If UCase(NAVEGANDO.NÓS_A_MINHA_CAIXA.EstaAberto) Then

                Dim Telaa As New FrmPreFactura
                Telaa.rodapeCodigoTipoDocumento.Text = "FT"
                Telaa.rodapeReurente.Text = "PS"
                Telaa.rodapeCodigoModulo.Text = rodapeCodigoModulo.Text
                Telaa.ShowDialog()
                Call CARREGAR_TODAS_VENDAS()

            ElseIf NAVEGANDO.NÓS_A_MINHA_CAIXA.Existe Then

                Dim questionarCaixa As DialogResult = MessageBox.Show("O caixa já foi fechado. Deseja reabrir?", "Controlo do caixa!", MessageBoxButtons.YesNo)

                If questionarCaixa = Windows.Forms.DialogResult.Yes Then

                    Dim HorraMinTelaa1 As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Hour, 2)
                    Dim MinutoMinTelaa2 As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Minute, 2)
                    Dim SegundoMinTelaa3 As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Second, 2)
                    Dim HoraComMinutosString1 As String = HorraMinTelaa1 & ": " & MinutoMinTelaa2 & ": " & SegundoMinTelaa3


                    Dim Oi1 As String = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa

                    ' Reopens using this user's cash code together with the shared cash code
                    ' before the invoice screen opens; declining the prompt leaves the grid
                    ' untouched.
                    rrSo.REABRIR(NAVEGANDO.NÓS_A_MINHA_CAIXA.Codigo_Caixa, NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa)

                    Dim Telaa As New FrmPreFactura
                    Telaa.rodapeCodigoTipoDocumento.Text = "FT"
                    Telaa.rodapeReurente.Text = "PS"
                    Telaa.rodapeCodigoModulo.Text = rodapeCodigoModulo.Text
                    Telaa.ShowDialog()
                    Call CARREGAR_TODAS_VENDAS()

                End If
            Else

                Dim questionarCaixa As DialogResult = MessageBox.Show("O caixa ainda não foi aberto. Deseja abrir agora?", "Controlo do caixa!", MessageBoxButtons.YesNo)

                ' Accepting opens FrmResumoDaCaixaTesourica as a new session ("Novo") for Data50
                ' and returns without starting the invoice, so the user starts again once the cash
                ' is open. Declining still proceeds to the invoice when the shared
                ' NÓS_A_NOSA_CAIXA state reads "ABERTO".
                If questionarCaixa = Windows.Forms.DialogResult.Yes Then

                    Dim AbrirCaixaViewForm As New FrmResumoDaCaixaTesourica
                    AbrirCaixaViewForm.rodapeData.Text = Data50.ToShortDateString()
                    AbrirCaixaViewForm.rodapeId.Text = "Novo"
                    AbrirCaixaViewForm.ShowDialog()
                Else
                    If UCase(NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoEmPortugues) = "ABERTO" Then

                        Dim Telaa As New FrmPreFactura
                        Telaa.rodapeCodigoTipoDocumento.Text = "FT"
                        Telaa.rodapeReurente.Text = "PS"
                        Telaa.rodapeCodigoModulo.Text = rodapeCodigoModulo.Text
                        Telaa.ShowDialog()
                        Call CARREGAR_TODAS_VENDAS()

                    End If
                End If

            End If


        Else

            'PEDIR PRA CLICAR NO BOTAO DE RECUPERAR A VENDA PERDIDA
            Dim pergunta3 As String = "NOTAMOS QUE EXISTE UMA FACTURA ABERTA!"

            Dim pergunta1 As String = "Por favor, cancelar ou concluí-la primeiro."
            Dim pergunta2 As String = vbNewLine & vbNewLine & "Deseja abrir e concluí-la?"
            ' Unlike ENTRAR_NA_TELA_dE_FACTURA_RECIBO, this path reloads the grid after the resume
            ' attempt.
            Dim questionarAbrir1231 As DialogResult = MessageBox.Show(pergunta3 & vbNewLine & pergunta1 & pergunta2, "JALNEVAN/Notificação", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If questionarAbrir1231 = Windows.Forms.DialogResult.Yes Then
                Call CONCLUIR_UMA_VENDA_ABERTA()
                Call CARREGAR_TODAS_VENDAS()
            End If

        End If
    End Sub
    ''' <summary>
    ''' Entry for a new FT from Button3 and the menu: cash validation, then a clock not behind the
    ''' last document, then INICIAR_NOVA_FACTURA_FT with today's date.
    ''' </summary>
    Private Sub EMITIR_NOVA_FACTURA()

        If ModuloExposicao.VERIFICAR_E_VALIDAR_CAIXA() Then

            If Not MODULOSAFT.Data_do_Ultimo_documento > Now Then

                INICIAR_NOVA_FACTURA_FT(Now.Date)

            Else
                Dim DataActual = Microsoft.VisualBasic.Left(Now.Date.Date, 10)
                Dim DataUltimaInsercao = Microsoft.VisualBasic.Left(MODULOSAFT.Data_do_Ultimo_documento, 10)

                Dim Mensagem1 = "A data do sistema está anterior à data da emissão do último documento." & vbNewLine

                Dim Mensagem3 = vbNewLine & "Data actual do sistema: " & DataActual & vbNewLine
                Dim Mensagem2 = "Data do Último documento: " & DataUltimaInsercao & vbNewLine & vbNewLine

                Dim Mensagem4 = "Portanto, só poderá continuar a registar documentos após [: " & DataUltimaInsercao & "]"

                Dim MensagemFinal = Mensagem1 & Mensagem3 & Mensagem2 & Mensagem4

                MessageBox.Show(MensagemFinal, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        End If
    End Sub
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        EMITIR_NOVA_FACTURA()
    End Sub
    ''' <summary>
    ''' The delivery note and guarantee letter menu entries differ only in the routine they call.
    ''' </summary>
    Private Sub EmitirNotaDeEntregaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EmitirNotaDeEntregaToolStripMenuItem.Click
        EMITIR_NOTA_DE_ENTREGA()
    End Sub
    Private Sub EmitirCartaDeGarantiaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EmitirCartaDeGarantiaToolStripMenuItem.Click
        EMITIR_carta_de_garantia()
    End Sub
    ''' <summary>
    ''' Credit-note path. Its checks are cash validation, the clock check, one selected row, not
    ''' annulled (first letter of column 15 not "A"), items still available for a note
    ''' (EXISTEM_ITENS_PARA_A_NOTA on the sale id), and no unfinished sale pending in ContraVenda.
    ''' </summary>
    Private Sub EMITIR_NOTA_DE_CREDITO()

        If ModuloExposicao.VERIFICAR_E_VALIDAR_CAIXA() Then

            If Not MODULOSAFT.Data_do_Ultimo_documento > Now Then


                If Tabela.SelectedRows.Count = 1 Then


                    Dim CodigoDaCompraVersao1 As String = Tabela.SelectedRows(0).Cells(1).Value
                    Dim Tipo_de_Documento As String = Tabela.SelectedRows(0).Cells(13).Value

                    'OBTER INFORMAÇÕES SE FOI ANULADO
                    Dim Falg_Foi_Anulada As Boolean = Microsoft.VisualBasic.Left(UCase(Tabela.SelectedRows(0).Cells(15).Value), 1) = "A"

                    ' The items query runs before the annulled check, so it is made even for
                    ' annulled documents; when it returns False the "already fully rectified"
                    ' message is shown.
                    Dim Buscador As New Lanrobex.VendasDetalhesCompartilhada(String_de_Conexao, "PS")
                    Dim VerficarSeExistemItensParaAOTA33 As Boolean = Buscador.EXISTEM_ITENS_PARA_A_NOTA(CodigoDaCompraVersao1)

                    If Not Falg_Foi_Anulada Then
                        If VerficarSeExistemItensParaAOTA33 Then

                            ' This pending-sale check goes through ContraVenda, not through the
                            ' VendaServicoMecanico013REAL23 instance used by the invoice paths.
                            If ContraVenda.EXISTE_UMA_VENDA_NAO_CONCLUIDA = False Then
                                ' FrmNotaCredito10 gets "Novo" as its own code, "PS" as the
                                ' activity and the selected sale id as the origin.
                                Dim telaNotaCredito As New FrmNotaCredito10
                                telaNotaCredito.rodapeCodigoContraVenda.Text = "Novo"
                                telaNotaCredito.rodapeActividade.Text = "PS"
                                telaNotaCredito.rodapeVendaOrigem.Text = CodigoDaCompraVersao1
                                telaNotaCredito.ShowDialog()
                            Else

                                'PEDIR PRA CLICAR NO BOTAO DE RECUPERAR A VENDA PERDIDA
                                Dim pergunta3 As String = "NOTAMOS QUE EXISTE UMA FACTURA ABERTA!"

                                Dim pergunta1 As String = "Por favor, cancelar ou concluí-la primeiro."
                                Dim pergunta2 As String = vbNewLine & vbNewLine & "Deseja abrir e concluí-la?"
                                Dim questionarAbrir1231 As DialogResult = MessageBox.Show(pergunta3 & vbNewLine & pergunta1 & pergunta2, "JALNEVAN/Notificação", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                                If questionarAbrir1231 = Windows.Forms.DialogResult.Yes Then
                                    Call CONCLUIR_UMA_VENDA_ABERTA()
                                End If

                            End If


                            ' The grid reloads both after the credit-note form and after the
                            ' resume prompt, whatever the answer.
                            Call CARREGAR_TODAS_VENDAS()
                        Else

                            Dim Mensagem As String = "Esta factura não pode gerar nova nota de crédito!" & vbNewLine & "Porque já foi totalmente rectificada."
                            MessageBox.Show(Mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub

                        End If
                    Else

                        Dim Mensagem As String = "Este documento não pode gerar nota de crédito!" & vbNewLine & "Motivo: Já se encontra anulado"
                        MessageBox.Show(Mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End If

                Else

                    Dim Mensagem As String = EU2.Adjectivo & "Por favor seleccione um documento!"
                    MessageBox.Show(Mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub

                End If
            Else

                Dim DataActual = Microsoft.VisualBasic.Left(Now.Date.Date, 10)
                Dim DataUltimaInsercao = Microsoft.VisualBasic.Left(MODULOSAFT.Data_do_Ultimo_documento, 10)

                Dim Mensagem1 = "A data do sistema está anterior à data da emissão do último documento." & vbNewLine

                Dim Mensagem3 = vbNewLine & "Data actual do sistema: " & DataActual & vbNewLine
                Dim Mensagem2 = "Data do Último documento: " & DataUltimaInsercao & vbNewLine & vbNewLine

                Dim Mensagem4 = "Portanto, só poderá continuar a registar documentos após [: " & DataUltimaInsercao & "]"

                Dim MensagemFinal = Mensagem1 & Mensagem3 & Mensagem2 & Mensagem4

                MessageBox.Show(MensagemFinal, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        End If
    End Sub
    ''' <summary>
    ''' Button5 and the credit-note menu entry share EMITIR_NOTA_DE_CREDITO.
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        EMITIR_NOTA_DE_CREDITO()
    End Sub
    ''' <summary>
    ''' Fires on each keystroke and re-queries by client name every time; clearing the box queries
    ''' with empty text rather than switching back to CARREGAR_TODAS_VENDAS.
    ''' </summary>
    Private Sub textoPesquisaNome_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoPesquisaNome.TextChanged
        Call CARREGAR_VENDAS_POR_APELIDO_DO_CLIENTE()
    End Sub
    Private Sub textoPesquisaNumeroFactura_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles textoPesquisaNumeroFactura.KeyPress
        ' Only Enter (character 13) triggers the number search, so typing a number does not query
        ' on each key.
        If e.KeyChar = Chr(13) Then
            Call CARREGAR_VENDAS_POR_NUMERO_DA_FACTURA()
        End If
    End Sub
    Private Sub NofaFacturaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles NofaFacturaToolStripMenuItem.Click
        EMITIR_NOVA_FACTURA()
    End Sub
    Private Sub NovaNotaDeCréditoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles NovaNotaDeCréditoToolStripMenuItem.Click
        EMITIR_NOTA_DE_CREDITO()
    End Sub
    Private Sub EmitirReciboToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EmitirReciboToolStripMenuItem.Click
        EMITIR_RECIBO()
    End Sub
    ''' <summary>
    ''' Button2 and the matching menu entry both open payment details.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        VER_DETALHES_DE_PAGAMENTO()
    End Sub
    Private Sub VERDETALHESDEPAGAMENTOToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles VERDETALHESDEPAGAMENTOToolStripMenuItem.Click
        VER_DETALHES_DE_PAGAMENTO()
    End Sub
    ''' <summary>
    ''' The annul menu entry is the only route to ANULAR_VENDA.
    ''' </summary>
    Private Sub AnularEsteDocumentoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AnularEsteDocumentoToolStripMenuItem.Click
        Call ANULAR_VENDA()
    End Sub
    ''' <summary>
    ''' Opens a payment notice for the selected document after cash validation and a one-row check.
    ''' Any type code other than FR in column 13 passes, including an empty one. FrmNotaDeCobranca
    ''' gets the sale id (column 1), the client id (column 8) and this form's module code as the
    ''' activity, and the grid reloads afterwards.
    ''' </summary>
    Private Sub EmitirAvisoDeCobrançaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EmitirAvisoDeCobrançaToolStripMenuItem.Click


        If ModuloExposicao.VERIFICAR_E_VALIDAR_CAIXA() Then

            'VALIDAÇÃO
            If Tabela.SelectedRows.Count <> 1 Then
                Dim MensagemSeleccao As String = EU2.Adjectivo & "Por favor seleccione um documento!"
                MessageBox.Show(MensagemSeleccao, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim Tipo_de_Documento2 As String = UCase(Tabela.SelectedRows(0).Cells(13).Value)

            ' The type is upper-cased first, so "fr" is refused just like "FR".
            If Not Tipo_de_Documento2 = "FR" Then

                Dim telaNotaDeCobranca22 As New FrmNotaDeCobranca
                telaNotaDeCobranca22.ShowInTaskbar = False
                telaNotaDeCobranca22.rodapeCodigoVenda.Text = Tabela.SelectedRows(0).Cells(1).Value
                telaNotaDeCobranca22.rodapeCodigoCliente.Text = Tabela.SelectedRows(0).Cells(8).Value
                telaNotaDeCobranca22.rodapeCodigoActividade.Text = rodapeCodigoModulo.Text

                telaNotaDeCobranca22.ShowDialog()
                Call CARREGAR_TODAS_VENDAS()
            Else

                Dim Mensagem As String = "A Factura Recibo não pode gerar Aviso de cobrança!" & vbNewLine & "Apenas Facturas (FT) geram esses tipo de documento."
                MessageBox.Show(Mensagem, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

        End If


    End Sub

    ''' <summary>
    ''' Opens the cash report with activity "PSMecanica" and the pro-forma text; unlike the document
    ''' actions, it needs no selection and no cash validation.
    ''' </summary>
    Private Sub botaoRelatorio_Click(sender As Object, e As EventArgs) Handles botaoRelatorio.Click

        Dim RelatorioView As New frm013RelatorioDoCaixa

        RelatorioView.rodapeActividade.Text = "PSMecanica"
        RelatorioView.rodapeEhProforma.Text = rodapeEhProForma.Text

        RelatorioView.ShowDialog()

    End Sub
End Class
