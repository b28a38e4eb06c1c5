' Lists the sales documents of a date range in the grid Tabela and drives the follow-up actions on
' them: starting FT or FR sales, resuming an unfinished sale, reprinting a second copy, annulling,
' and issuing credit notes or receipts. Each action handler passes through guard routines, opens a
' modal form, and then calls Carregar_Tabela. The guards are: system date not earlier than the
' last document, no unfinished sale, cash box open, and exactly one row selected. Carregar_Tabela
' rebuilds the grid and recolours it through PINTAR_TABELA_INSERCAO. The actions read the selected
' row by fixed column index, so every reader depends on the column order Carregar_Tabela writes.
Imports Lanrobex
Imports PelvoBex.MODULOSAFT

Public Class Fz03MenuVendaBrisalor

    ''' <summary>
    ''' Sale data access bound to the shared connection string. It answers whether an unfinished
    ''' sale exists and returns the open one for CONCLUIR_UMA_VENDA_ABERTA.
    ''' </summary>
    Dim vv As New Venda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Sale-detail access, used only by EMITIR_NOTA_DE_CREDITO to ask whether a sale still has
    ''' items a credit note can cover.
    ''' </summary>
    Dim ff1 As New VendasDetalhes(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim rrSo As New CaixaIndividual(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    ''' <summary>
    ''' Recolours every grid row from three of its cells. Column 12 (payment state) picks the text
    ''' colour, and columns 7 (document state) and 10 (rectification state) decide whether the row
    ''' is flagged. It must run after the rows are added, which is why Carregar_Tabela calls it
    ''' last.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()
        ' Index of the payment-state column as written by Carregar_Tabela, whatever the variable's
        ' name suggests.
        Dim numeroDaLinhaTipoDeDocumento As Integer = 12

        Dim Estilo As New DataGridViewCellStyle
        Dim totalDeRows = Tabela.Rows.Count
        Dim Alerta, Normal As Color
        Dim cod_dco, CodTipo_Doc, CodEst_Doc As String
        Dim Mudar As Boolean
        Dim seAnulado, seSofreuRE As Boolean

        For KKll As Integer = 0 To totalDeRows - 1

            Normal = Color.Black
            ' The row's current background is kept as the default, so unflagged rows keep whatever
            ' back colour the grid already gave them.
            Alerta = Tabela.Rows(KKll).Cells(0).Style.BackColor

            ' Column 7 holds the document state (Est) and column 10 the rectification state,
            ' matching the Rows.Add order in Carregar_Tabela. The variable names do not describe
            ' these columns.
            CodTipo_Doc = UCase(Tabela.Rows(KKll).Cells(7).Value)
            cod_dco = UCase(Tabela.Rows(KKll).Cells(10).Value)
            CodEst_Doc = UCase(Tabela.Rows(KKll).Cells(numeroDaLinhaTipoDeDocumento).Value)

            ' TP gives blue, PP green, NP red, and anything else (including empty) black. For
            ' example, a payment state of "pp" is upper-cased first and shown green.
            If CodEst_Doc = "TP" Then
                Normal = Color.Blue
            ElseIf CodEst_Doc = "PP" Then
                Normal = Color.Green
            ElseIf CodEst_Doc = "NP" Then
                Normal = Color.Red
            Else
                Normal = Color.Black
            End If

            ' A row counts as annulled when its state starts with A, and as rectified when its
            ' rectification state does not start with N. An empty rectification state therefore
            ' also flags the row.
            seAnulado = Microsoft.VisualBasic.Left(UCase(CodTipo_Doc), 1) = "A"
            seSofreuRE = Not Microsoft.VisualBasic.Left(UCase(cod_dco), 1) = "N"

            ' Flagged rows override the payment colour with yellow text on black, so annulment or
            ' rectification always wins. A row with state "A" and payment "TP" is yellow on black,
            ' not blue.
            Mudar = seAnulado Or seSofreuRE
            If Mudar = True Then
                Normal = Color.Yellow
                Alerta = Color.Black
            Else
            End If


            ' All fourteen columns receive the same pair of colours. A column added to the grid
            ' gets no colour unless it is also listed in both blocks here.
            Tabela.Rows(KKll).Cells(0).Style.ForeColor = Normal
            Tabela.Rows(KKll).Cells(1).Style.ForeColor = Normal
            Tabela.Rows(KKll).Cells(2).Style.ForeColor = Normal
            Tabela.Rows(KKll).Cells(3).Style.ForeColor = Normal
            Tabela.Rows(KKll).Cells(4).Style.ForeColor = Normal
            Tabela.Rows(KKll).Cells(5).Style.ForeColor = Normal
            Tabela.Rows(KKll).Cells(6).Style.ForeColor = Normal
            Tabela.Rows(KKll).Cells(7).Style.ForeColor = Normal
            Tabela.Rows(KKll).Cells(8).Style.ForeColor = Normal
            Tabela.Rows(KKll).Cells(9).Style.ForeColor = Normal
            Tabela.Rows(KKll).Cells(10).Style.ForeColor = Normal
            Tabela.Rows(KKll).Cells(11).Style.ForeColor = Normal
            Tabela.Rows(KKll).Cells(12).Style.ForeColor = Normal
            Tabela.Rows(KKll).Cells(13).Style.ForeColor = Normal

            Tabela.Rows(KKll).Cells(0).Style.BackColor = Alerta
            Tabela.Rows(KKll).Cells(1).Style.BackColor = Alerta
            Tabela.Rows(KKll).Cells(2).Style.BackColor = Alerta
            Tabela.Rows(KKll).Cells(3).Style.BackColor = Alerta
            Tabela.Rows(KKll).Cells(4).Style.BackColor = Alerta
            Tabela.Rows(KKll).Cells(5).Style.BackColor = Alerta
            Tabela.Rows(KKll).Cells(6).Style.BackColor = Alerta
            Tabela.Rows(KKll).Cells(7).Style.BackColor = Alerta
            Tabela.Rows(KKll).Cells(8).Style.BackColor = Alerta
            Tabela.Rows(KKll).Cells(9).Style.BackColor = Alerta
            Tabela.Rows(KKll).Cells(10).Style.BackColor = Alerta
            Tabela.Rows(KKll).Cells(11).Style.BackColor = Alerta
            Tabela.Rows(KKll).Cells(12).Style.BackColor = Alerta
            Tabela.Rows(KKll).Cells(13).Style.BackColor = Alerta

        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the two date pickers, with times dropped, for the current user. It
    ''' numbers the rows and writes fourteen cells per row in the order every other routine reads by
    ''' index, then clears the selection and repaints. Any selection made before the reload is lost.
    ''' </summary>
    Private Sub Carregar_Tabela()
        Dim Periodo1 As Date = textoDataInicio.Value.Date
        Dim periodo2 As Date = textoDataFim.Value.Date
        Dim Historico As New VerVendasGerenteRESUMO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim Contador As Integer = 0
        Dim Agrupando As Boolean = True
        Dim Potes As New List(Of VerVendasGerenteRESUMO)

        ' The query receives the period, a configured product-count setting and the logged-in user
        ' name. Its result replaces the empty list created above.
        Potes = Historico.LISTAR_VENDAS(Periodo1, periodo2, NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_NumeroProdutos_no_menu, EU2.USER_NAME)

        Contador = 0
        ' Clearing first makes each reload a full replacement. The counter counts every returned
        ' document, including ones hidden below, so numbering shows gaps when annulled or
        ' rectified rows are filtered out (e.g. 001, 003).
        Tabela.Rows.Clear()

        For Each P As VerVendasGerenteRESUMO In Potes

            Contador += 1
            Dim SContador As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador, 3)
            Dim Id_Venda As String = P.Id_Venda
            Dim Nome_Cliente As String = P.None_do_Cliente
            Dim dataHoraVenda As String = P.DataHoraVenda
            Dim s1 As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(P.Hora, 2)
            Dim s2 As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(P.Minuto, 2)
            Dim Hora As String = s1 & "H" & s2
            ' The "#,###.00" pattern uses the current culture's separators and drops a leading
            ' zero. In an en-US culture, 1234.5 becomes "1,234.50 KZ" and 0.5 becomes ".50 KZ".
            Dim ValorFactura As String = P.Valor_Liquido.ToString("#,###.00") & " KZ"
            Dim CodigoEncomenda As String = P.Codigo_Encomenda
            Dim CodTipo_Doc As String = P.Id_TipoDoc
            Dim OrigemDoDocumento As String = P.OrigemDoDocumento
            Dim NomeTipoDoc As String = P.Nome_TipoDoc
            Dim Est As String = P.Estado_do_Documento
            Dim Dco_estado As String = P.EstadoDerectificacao
            Dim CodSaft As String = P.Cod_Doc_Saft
            Dim EstP As String = P.Estado_de_pagamento
            Dim id_cliente As String = P.Id_do_Cliente
            Dim OrigemDoTexto As String = "Normal"

            ' Label precedence is rectification T, then P, then annulled, then Normal. A document
            ' with state A and rectification T is labelled Rectificado (T).
            If UCase(P.EstadoDerectificacao) = "T" Then
                OrigemDoTexto = "Rectificado (T)"
            ElseIf UCase(P.EstadoDerectificacao) = "P" Then
                OrigemDoTexto = "Rectificado (P)"
            ElseIf UCase(P.Estado_do_Documento) = "A" Then
                OrigemDoTexto = "Anulado"
            End If

            ' Only documents whose state is exactly "N" and whose rectification is exactly "N" are
            ' shown, unless the show-annulled box is ticked. These comparisons are case-sensitive,
            ' unlike the upper-cased tests above and in PINTAR_TABELA_INSERCAO.
            Dim Mostrar = (Est = "N" And Dco_estado = "N") Or selectorMostrarAnulados.Checked
            If Mostrar = True Then
                ' Column order is 0 row number, 1 SAFT code, 2 type name, 3 client name, 4 value,
                ' 5 date-time, 6 sale id, 7 document state, 8 document type code, 9 origin, 10
                ' rectification state, 11 label, 12 payment state, 13 client id.
                Tabela.Rows.Add(SContador, CodSaft, NomeTipoDoc, Nome_Cliente, ValorFactura, dataHoraVenda, Id_Venda,
                                Est, CodTipo_Doc, OrigemDoDocumento, Dco_estado, OrigemDoTexto,
                                EstP, id_cliente)
            End If
        Next

        ' No row stays selected after a reload, so the single-row actions need an explicit pick
        ' each time.
        Tabela.ClearSelection()
        PINTAR_TABELA_INSERCAO()
    End Sub

    Private Sub CONCLUIR_UMA_VENDA_ABERTA()
        Dim DadosVenda As New Venda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The freshly constructed Venda is replaced by the returned object, which supplies origin,
        ' type, sale code and client code.
        DadosVenda = vv.BUSCAR_VENDA_QUE_ESTA_ABERTA()

        ' Within origin P, types FT, FR and VD (case-insensitive) all open the same FR screen,
        ' with the sale code in both the open-sale and invoice footers. Other types report that no
        ' open sale was found.
        If DadosVenda.OrigemDoDocumento = "P" Then
            If UCase(DadosVenda.Tipo_de_documento) = "FT" Then
                Dim F2 As New FrmTelaDeVenda2021_FR
                F2.ShowInTaskbar = False
                F2.rodapeCodigoTipoDocumento.Text = DadosVenda.Tipo_de_documento
                F2.rodapeCodigoDaVendaAberta.Text = DadosVenda.Codigo_Venda
                F2.rodapeCodigoFactura.Text = DadosVenda.Codigo_Venda
                F2.rodapeCodigoCliente.Text = DadosVenda.Codigo_Cliente
                F2.ShowDialog()
                Carregar_Tabela()
            ElseIf UCase(DadosVenda.Tipo_de_documento) = "FR" Or UCase(DadosVenda.Tipo_de_documento) = "VD" Then
                Dim F2 As New FrmTelaDeVenda2021_FR
                F2.ShowInTaskbar = False
                F2.rodapeCodigoTipoDocumento.Text = DadosVenda.Tipo_de_documento
                F2.rodapeCodigoDaVendaAberta.Text = DadosVenda.Codigo_Venda
                F2.rodapeCodigoFactura.Text = DadosVenda.Codigo_Venda
                F2.rodapeCodigoCliente.Text = DadosVenda.Codigo_Cliente
                F2.ShowDialog()
                Carregar_Tabela()
            Else
                MessageBox.Show("Não foi encontrado venda aberta!")
            End If

        ElseIf DadosVenda.OrigemDoDocumento = "M" Then
            ' The manual screen takes the document type through its combo box rather than a footer
            ' label.
            Dim F2 As New FrmTelaDeVenda2021_Manual
            F2.ShowInTaskbar = False
            F2.comboCodigoTipoDocumento.Text = DadosVenda.Tipo_de_documento
            F2.rodapeCodigoDaVendaAberta.Text = DadosVenda.Codigo_Venda
            F2.rodapeCodigoFactura.Text = DadosVenda.Codigo_Venda
            F2.rodapeCodigoCliente.Text = DadosVenda.Codigo_Cliente
            F2.ShowDialog()
            Carregar_Tabela()

        ElseIf DadosVenda.OrigemDoDocumento = "I" Then
            MessageBox.Show("Esta versão não integra documentos ainda!")
        Else
            MessageBox.Show("Não foi definida a origem do documento!")
        End If

    End Sub

    ''' <summary>
    ''' Starts a new document of the given type after two checks: no unfinished sale in vv, and the
    ''' cash box open. FT goes through FrmPreFactura marked as a sale. FR opens the FR screen with
    ''' client 0 and invoice Novo. Any other type only warns. The grid reloads in these three cases
    ''' but not when a check fails.
    ''' </summary>
    Private Sub ENTRAR_NA_TELA_DE_VENDA(ByVal Tipo_de_documento80 As String)
        Dim Tipo_Tela As String
        Dim vendaNaoConcluida As Boolean

        ' An unfinished sale blocks a new one. The user can instead resume it through
        ' CONCLUIR_UMA_VENDA_ABERTA.
        vendaNaoConcluida = vv.EXISTE_UMA_VENDA_NAO_CONCLUIDA()

        If Not vendaNaoConcluida = True Then
            ' This cash check reads NÓS_A_MINHA_CAIXA, a different object from the
            ' NÓS_A_NOSA_CAIXA state text tested by INICIAR_VENDA and INICIAR_MANUAL.
            If UCase(NÓS_A_MINHA_CAIXA.EstaAberto) = True Then
                Tipo_Tela = UCase(NÓS_GOSTAMOS.DE_FACTURAS.TIPO_DE_TELA_DE_VENDA)

                If Tipo_de_documento80 = "FT" Then
                    Dim F2 As New FrmPreFactura
                    F2.rodapeCodigoTipoDocumento.Text = "FT"
                    F2.rodapeReurente.Text = "VENDA"
                    F2.ShowDialog()

                ElseIf Tipo_de_documento80 = "FR" Then
                    '*****************************************************
                    Dim F3 As New FrmTelaDeVenda2021_FR
                    F3.ShowInTaskbar = False
                    F3.rodapeCodigoCliente.Text = "0"
                    F3.rodapeCodigoTipoDocumento.Text = "FR"
                    F3.rodapeCodigoFactura.Text = "Novo"
                    F3.ShowDialog()
                    '*****************************************************
                Else
                    MessageBox.Show("Nenhma opção válida foi seleccionada")
                End If

                Carregar_Tabela()
            Else

                Dim msg As String = "A caixa não esta aberta.Tente novamente"
                MessageBox.Show(msg, "Controlo do caixa!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else

            Dim m As String = "NOTAMOS QUE EXISTE UMA FACTURA ABERTA!"
            Dim m1 As String = "Por favor, cancelar ou concluí-la primeiro."
            Dim m2 As String = vbCrLf & vbCrLf & "Deseja abrir e concluí-la?"
            Dim mdd As String = m & vbCrLf & m1 & m2
            If MessageBox.Show(mdd, "JALNEVAN/Notificação", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                CONCLUIR_UMA_VENDA_ABERTA()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Branches on the cash box's state text, and ABERTO goes straight to ENTRAR_NA_TELA_DE_VENDA.
    ''' For a state that is neither ABERTO nor FECHADO, the user may open the cash summary form as a
    ''' new record for Data50. ENTRAR_NA_TELA_DE_VENDA is then called whatever the answer and relies
    ''' on its own cash check.
    ''' </summary>
    Private Sub INICIAR_VENDA(ByVal Data50 As Date, ByVal Tipo_de_Documento50 As String)
        Dim existeVenda As Boolean = False

        If UCase(NÓS_A_NOSA_CAIXA.EstadoEmPortugues) = "ABERTO" Then
            Call ENTRAR_NA_TELA_DE_VENDA(Tipo_de_Documento50)
        ElseIf UCase(NÓS_A_NOSA_CAIXA.EstadoEmPortugues) = "FECHADO" Then
            If MessageBox.Show("O caixa já foi fechado. Deseja reabrir?", "Controlo do caixa!", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            End If
        Else
            If MessageBox.Show("O caixa ainda não foi aberto. Deseja abrir agora?", "Controlo do caixa!", MessageBoxButtons.YesNo) = DialogResult.Yes Then

                Dim gg As New FrmResumoDaCaixaTesourica
                ' The summary form receives the date as a short-date string in the current
                ' culture, and Novo as its id.
                gg.rodapeData.Text = Data50.ToShortDateString()
                gg.rodapeId.Text = "Novo"
                gg.ShowDialog()
            End If
            Call ENTRAR_NA_TELA_DE_VENDA(Tipo_de_Documento50)
        End If
    End Sub

    Private Sub Fz03MenuVendaBrisalor_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Columns 6 to 10, 12 and 13 hold the codes and ids the actions read. They stay in the
        ' grid but are visible only when the test flag is on, while columns 0 to 5 and 11 are
        ' always visible.
        Tabela.Columns(6).Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Tabela.Columns(7).Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Tabela.Columns(8).Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Tabela.Columns(9).Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Tabela.Columns(10).Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Tabela.Columns(12).Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Tabela.Columns(13).Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        If NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda = True Then
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        End If

        ' Setting the pickers raises ValueChanged when the value differs, and that handler already
        ' reloads the grid. The explicit call below covers pickers that already held this value.
        textoDataInicio.Value = Now.Date.Date
        textoDataFim.Value = Now.Date.Date
        Carregar_Tabela()
    End Sub

    ''' <summary>
    ''' Reprints the selected document as a second copy (2ª via) from its sale id (column 6) and
    ''' type code (column 8). It uses the large form when the configured size is GRANDE or A4 and
    ''' the short form otherwise, and shows that form once per configured copy.
    ''' </summary>
    Private Sub FACTURA_SEGUNDA_VIA()
        Dim Fn1 As String
        Dim Fn2 As String
        Dim Fn3 As String
        Dim Fn4 As String
        Dim Fn5 As String
        Dim Fn6 As Integer
        Dim Fn7 As Integer
        Dim Cia4 As FrmFacturaVendaShortNoShow23
        Dim Cia5 As FrmFacturaBig2023
        Dim lixo2 As String


        If Tabela.SelectedRows.Count = 1 Then
            Fn4 = Tabela.SelectedRows(0).Cells(8).Value
            Fn1 = Tabela.SelectedRows(0).Cells(6).Value
            Fn3 = Tabela.SelectedRows(0).Cells(1).Value
            Fn2 = NÓS_GOSTAMOS.DE_AGT.FACTURA_Numero_De_Copias
            Fn5 = "Nenhum"

            ' FT and FR use the same model. Any other type shows a warning but still continues
            ' with that model.
            If UCase(Fn4) = "FT" Then
                Fn5 = NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FT_MERCADORIA
            ElseIf UCase(Fn4) = "FR" Then
                Fn5 = NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FT_MERCADORIA
            Else
                MessageBox.Show("Deve seleccionar tipo de documento válido: FR ou FT")
                Fn5 = NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FT_MERCADORIA
            End If

            ' Copy count from configuration. Zero or a negative value skips the loop, so nothing
            ' is shown although the form is still created and disposed.
            Fn6 = NÓS_GOSTAMOS.DE_FACTURAS.FACTURA_NumeroDeCopias

            If UCase(NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FT_MERCADORIA) = "GRANDE" Or UCase(NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FT_MERCADORIA) = "A4" Then
                Cia5 = New FrmFacturaBig2023
                Cia5.rodapeActividade.Text = "VD"
                Cia5.rodapeCodigoFactura.Text = Fn1
                Cia5.rodapeVia.Text = "2ª"
                Cia5.rodapeModelo.Text = Fn5
                Cia5.rodapeCodigoTipoDocumento.Text = Fn4

                Fn7 = 0
                ' One form instance is shown modally once per copy, numbered 1 up to Fn6; Fn6 = 3
                ' shows it three times as 1, 2, 3. A form closed after ShowDialog is hidden rather
                ' than disposed, so it can be shown again, and Dispose afterwards releases it.
                Do While Fn7 < Fn6
                    Fn7 = Fn7 + 1

                    Cia5.RodapeNumeroDaDuplicidade.Text = Fn7
                    Cia5.ShowDialog()
                Loop
                Cia5.Dispose()
            Else
                Cia4 = New FrmFacturaVendaShortNoShow23
                Cia4.rodapeCodigoFactura.Text = Fn1
                Cia4.rodapeVia.Text = "2ª"
                Cia4.rodapeModelo.Text = Fn5
                Cia4.rodapeCodigoTipoDocumento.Text = Fn4
                Fn7 = 0
                Do While Fn7 < Fn6
                    Fn7 = Fn7 + 1
                    Cia4.rodapeDuplicidade.Text = Fn7
                    Cia4.ShowDialog()
                Loop
                Cia4.Dispose()
            End If
        Else
            lixo2 = EU2.Adjectivo & "Por favor seleccione um documento!"
            MessageBox.Show(lixo2, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub opcaoFactura_Click(sender As Object, e As EventArgs) Handles opcaoFactura.Click
        FACTURA_SEGUNDA_VIA()
    End Sub

    Private Sub opcaoRecarregar_Click(sender As Object, e As EventArgs) Handles opcaoRecarregar.Click
        Carregar_Tabela()
    End Sub

    ''' <summary>
    ''' Every change to either date triggers a full reload, so there is no separate search button
    ''' for the range.
    ''' </summary>
    Private Sub textoDataInicio_ValueChanged(sender As Object, e As EventArgs) Handles textoDataInicio.ValueChanged
        Carregar_Tabela()
    End Sub

    Private Sub textoDataFim_ValueChanged(sender As Object, e As EventArgs) Handles textoDataFim.ValueChanged
        Carregar_Tabela()
    End Sub

    ''' <summary>
    ''' This menu item starts an FT through the date-integrity guard, exactly as botaoAdicionar
    ''' does.
    ''' </summary>
    Private Sub NovaVendaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles itemNovaVd.Click
        Call ENTRAR_NA_FR_MESMO("FT")
    End Sub


    Private Sub AnularToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AnularToolStripMenuItem.Click
        ANULAR_VENDA()
    End Sub

    ''' <summary>
    ''' Annuls the selected sale after three checks: exactly one row, document state (column 7) not
    ''' exactly A, and rectification state (column 10) exactly N. After the user confirms,
    ''' FrmVendaAnulador gets the sale id and SAFT code and the grid reloads. Declining changes
    ''' nothing.
    ''' </summary>
    Private Sub ANULAR_VENDA()
        Dim Fn4 As String
        Dim Fn5 As String
        Dim Fn1 As String
        Dim Fn2 As String
        Dim Fn3 As String
        Dim Cia3 As FrmVendaAnulador

        If Tabela.SelectedRows.Count = 1 Then
            Fn4 = Tabela.SelectedRows(0).Cells(7).Value
            ' This is an exact, case-sensitive comparison, unlike the first-letter test used when
            ' painting rows and in the credit-note and receipt checks.
            If Not Fn4 = "A" Then
                Fn1 = Tabela.SelectedRows(0).Cells(6).Value
                Fn2 = Tabela.SelectedRows(0).Cells(1).Value
                Fn5 = Tabela.SelectedRows(0).Cells(10).Value

                ' Any rectification state other than N, including an empty one, blocks annulment
                ' with the "rectified" message.
                If Fn5 = "N" Then
                    Fn3 = "Tem certeza de que deseja anular esta venda?"
                    If MessageBox.Show(Fn3, "JALNEVAN/Notificação!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        Cia3 = New FrmVendaAnulador
                        Cia3.rodapeIdVenda.Text = Fn1
                        Cia3.rodaeIdDocAGT.Text = Fn2
                        Cia3.ShowDialog()
                        Carregar_Tabela()
                    End If
                Else
                    Dim lixo4, lixo41 As String
                    lixo4 = ("Este documento não pode ser anulado!") & vbCrLf
                    lixo41 = ("Motivo: Sofreu rectificação")
                    lixo4 = lixo4 & lixo41
                    MessageBox.Show(lixo4, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            Else

                Dim msg As String = "Esta venda já foi anulada!"
                MessageBox.Show(msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim lixo2 As String
            lixo2 = EU2.Adjectivo & "Por favor seleccione um documento!"
            MessageBox.Show(lixo2, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub botaoAnular_Click(sender As Object, e As EventArgs) Handles botaoAnular.Click
        ANULAR_VENDA()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        FACTURA_SEGUNDA_VIA()
    End Sub

    ''' <summary>
    ''' Manual counterpart of ENTRAR_NA_TELA_DE_VENDA with the same unfinished-sale check. It tests
    ''' the cash state text ABERTO and opens the manual screen with client 0 and the given type in
    ''' both its combo and footer, then reloads the grid.
    ''' </summary>
    Private Sub INICIAR_MANUAL(ByVal Data50 As Date, ByVal Codigo_Tipo_Doc50 As String)
        Dim existeVenda As Boolean

        existeVenda = vv.EXISTE_UMA_VENDA_NAO_CONCLUIDA()

        If Not existeVenda = True Then
            Dim existeVenda1 As Boolean = False

            If UCase(NÓS_A_NOSA_CAIXA.EstadoEmPortugues) = "ABERTO" Then
                Dim Cia1 As New FrmTelaDeVenda2021_Manual
                Cia1.ShowInTaskbar = False
                Cia1.rodapeCodigoCliente.Text = "0"
                Cia1.comboCodigoTipoDocumento.Text = Codigo_Tipo_Doc50
                Cia1.rodapeCodigoTipoDocumento.Text = Codigo_Tipo_Doc50
                Cia1.ShowDialog()
                Carregar_Tabela()
            Else
                Dim msg As String = "Não foi pssível iniciar a venda.Tente novamente"
                MessageBox.Show(msg, "Controlo do caixa!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else

            Dim m As String = "NOTAMOS QUE EXISTE UMA FACTURA ABERTA!"
            Dim m1 As String = "Por favor, cancelar ou concluí-la primeiro."
            Dim m2 As String = vbCrLf & vbCrLf & "Deseja abrir e concluí-la?"
            Dim mdd As String = m & vbCrLf & m1 & m2
            If MessageBox.Show(mdd, "JALNEVAN/Notificação", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                CONCLUIR_UMA_VENDA_ABERTA()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Date-integrity guard in front of ENTRAR_NA_TELA_DE_VENDA. A new document is allowed only
    ''' when the last document's date is not later than the current clock, so documents cannot be
    ''' issued with a date before an earlier one.
    ''' </summary>
    Private Sub ENTRAR_NA_FR_MESMO(ByVal TipoDeDoc50 As String)
        Dim dataDoSistema, DataUltimoDoc As String
        Dim m, ms, ml As String

        If Data_do_Ultimo_documento <= Now Then
            Call ENTRAR_NA_TELA_DE_VENDA(TipoDeDoc50)
        Else
            ' Both values are turned into strings in the current culture and cut to ten characters
            ' for the message only. The comparison above uses the values themselves.
            dataDoSistema = Microsoft.VisualBasic.Left(Now.Date.Date, 10)
            DataUltimoDoc = Microsoft.VisualBasic.Left(Data_do_Ultimo_documento, 10)

            m = "A data do sistema está anterior à data da emissão do último documento." & vbCrLf
            ms = vbCrLf & "Data actual do sistema: " & dataDoSistema & vbCrLf
            ml = "Data do Último documento: " & DataUltimoDoc & vbCrLf & vbCrLf

            Dim lixo As String
            lixo = m & ms & ml & "Portanto, só poderá continuar a registar documentos após [: " & DataUltimoDoc & "]"
            MessageBox.Show(lixo, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub botaoAdicionar_Click(sender As Object, e As EventArgs) Handles botaoAdicionar.Click
        Call ENTRAR_NA_FR_MESMO("FT")
    End Sub

    ''' <summary>
    ''' Button3 and itemNovaFR both start an FR through the same guard that the FT buttons use.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Call ENTRAR_NA_FR_MESMO("FR")
    End Sub

    Private Sub itemNovaFR_Click(sender As Object, e As EventArgs) Handles itemNovaFR.Click
        Call ENTRAR_NA_FR_MESMO("FR")
    End Sub

    ''' <summary>
    ''' The show-annulled filter is applied only while loading, so toggling it needs a full reload.
    ''' </summary>
    Private Sub selectorMostrarAnulados_CheckedChanged(sender As Object, e As EventArgs) Handles selectorMostrarAnulados.CheckedChanged
        Carregar_Tabela()
    End Sub

    ''' <summary>
    ''' Issues a credit note against the selected sale. The checks run in order: date guard, exactly
    ''' one row, not annulled (first letter of column 7), ff1 reports items still available for a
    ''' note, and no unfinished document in ContraVenda. FrmNotaCredito10 then opens as a new note
    ''' with the sale id as its origin.
    ''' </summary>
    Private Sub EMITIR_NOTA_DE_CREDITO()
        Dim seAnulado As Boolean
        Dim fEstado, fCod As String
        Dim Cinternos As Boolean
        Dim N2 As FrmNotaCredito10

        If Data_do_Ultimo_documento <= Now Then
            If Tabela.SelectedRows.Count = 1 Then
                fCod = Tabela.SelectedRows(0).Cells(6).Value
                fEstado = Tabela.SelectedRows(0).Cells(9).Value
                seAnulado = Microsoft.VisualBasic.Left(UCase(Tabela.SelectedRows(0).Cells(7).Value), 1) = "A"

                ' This lookup runs before the annulled test, so it also runs for annulled rows,
                ' whose result is then unused.
                Cinternos = ff1.EXISTEM_ITENS_PARA_A_NOTA(fCod)

                If Not seAnulado Then
                    If Cinternos = True Then
                        ' This unfinished-document check asks ContraVenda, not vv. If one exists,
                        ' the resume path goes through CONCLUIR_UMA_VENDA_ABERTA, which looks up
                        ' vv's open sale.
                        If ContraVenda.EXISTE_UMA_VENDA_NAO_CONCLUIDA <> True Then

                            N2 = New FrmNotaCredito10
                            N2.rodapeCodigoContraVenda.Text = "Novo"
                            N2.rodapeVendaOrigem.Text = fCod
                            N2.ShowDialog()
                        Else

                            Dim m As String = "NOTAMOS QUE EXISTE UMA FACTURA ABERTA!"
                            Dim m1 As String = "Por favor, cancelar ou concluí-la primeiro."
                            Dim m2 As String = vbCrLf & vbCrLf & "Deseja abrir e concluí-la?"
                            Dim mdd As String = m & vbCrLf & m1 & m2
                            If MessageBox.Show(mdd, "JALNEVAN/Notificação", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                                CONCLUIR_UMA_VENDA_ABERTA()
                            End If
                        End If

                        ' Reloads after the note form or the resume prompt, even when the user
                        ' declined to resume.
                        Carregar_Tabela()
                    Else
                        Dim lixo4, lixo41 As String
                        lixo4 = ("Esta factura não pode gerar nova nota de crédito!") & vbCrLf
                        lixo41 = ("Porque já foi totalmente rectificada.")
                        lixo4 = lixo4 & lixo41
                        MessageBox.Show(lixo4, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    Dim lixo4, lixo41 As String
                    lixo4 = ("Este documento não pode gerar nota de crédito!") & vbCrLf
                    lixo41 = ("Motivo: Já se encontra anulado")
                    lixo4 = lixo4 & lixo41
                    MessageBox.Show(lixo4, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                Dim lixo2 As String
                lixo2 = EU2.Adjectivo & "Por favor seleccione um documento!"
                MessageBox.Show(lixo2, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim dataDoSistema, DataUltimoDoc As String
            Dim m, ms, ml As String
            dataDoSistema = Microsoft.VisualBasic.Left(Now.Date.Date, 10)
            DataUltimoDoc = Microsoft.VisualBasic.Left(Data_do_Ultimo_documento, 10)

            m = "A data do sistema está anterior à data da emissão do último documento." & vbCrLf
            ms = vbCrLf & "Data actual do sistema: " & dataDoSistema & vbCrLf
            ml = "Data do Último documento: " & DataUltimoDoc & vbCrLf & vbCrLf

            Dim lixo As String
            lixo = m & ms & ml & "Portanto, só poderá continuar a registar documentos após [: " & DataUltimoDoc & "]"
            MessageBox.Show(lixo, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Issues a payment receipt for the selected sale. Unlike the credit note, it checks the
    ''' selection before the date guard. The row must not be annulled and its payment state (column
    ''' 12) must be PP or NP. The form receives the sale id, the client id from column 13, activity
    ''' Venda and receipt code Novo.
    ''' </summary>
    Private Sub EMITIR_RECIBO()
        Dim fCod, Est_pagamento, cod_cliente, msg, msg2, msg3, msg4 As String
        Dim Cinternos As Boolean

        Dim N2 As FrmReciboPagamento23

        If Tabela.SelectedRows.Count = 1 Then
            If Data_do_Ultimo_documento <= Now Then
                Cinternos = (Microsoft.VisualBasic.Left(UCase(Tabela.SelectedRows(0).Cells(7).Value), 1) <> "A")

                If Cinternos = True Then


                    ' Repeats the selection test already passed above.
                    If Tabela.SelectedRows.Count = 1 Then
                        If Tabela.SelectedRows.Count = 1 Then
                            fCod = Tabela.SelectedRows(0).Cells(6).Value
                            cod_cliente = Tabela.SelectedRows(0).Cells(13).Value
                            Est_pagamento = UCase(Tabela.SelectedRows(0).Cells(12).Value)
                            ' TP, or any other or empty payment state, is treated as fully paid
                            ' and refused.
                            If Est_pagamento = "PP" Or Est_pagamento = "NP" Then
                                N2 = New FrmReciboPagamento23
                                N2.ShowInTaskbar = False
                                N2.rodapeCodigoVenda.Text = fCod
                                N2.rodapeCodigoCliente.Text = cod_cliente
                                N2.rodapeTipoActividade.Text = "Venda"
                                N2.rodapeCodigoRecibo.Text = "Novo"
                                N2.ShowDialog()


                                Carregar_Tabela()
                            Else
                                msg = "Esta factura já foi totalmente paga!"
                                ' msg2, msg3 and msg4 are still Nothing here, and string
                                ' concatenation treats Nothing as empty, so only msg is shown.
                                MessageBox.Show(msg2 & msg3 & msg & msg4, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                        End If
                    Else


                        msg = "Por favor seleccione um documento!"
                        MessageBox.Show(msg2 & msg3 & msg & msg4, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                Else
                    ' Annulment is judged by the first letter of column 7 after upper-casing, as
                    ' when painting rows.
                    msg = "Esta factura não pode gerar recibo!"
                    msg2 = vbCrLf
                    msg3 = "Porque já foi anulada."
                    MessageBox.Show(msg & msg2 & msg3, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                Dim dataDoSistema, DataUltimoDoc As String
                Dim m, ms, ml As String
                dataDoSistema = Microsoft.VisualBasic.Left(Now.Date.Date, 10)
                DataUltimoDoc = Microsoft.VisualBasic.Left(Data_do_Ultimo_documento, 10)

                m = "A data do sistema está anterior à data da emissão do último documento." & vbCrLf
                ms = vbCrLf & "Data actual do sistema: " & dataDoSistema & vbCrLf
                ml = "Data do Último documento: " & DataUltimoDoc & vbCrLf & vbCrLf

                Dim lixo As String
                lixo = m & ms & ml & "Portanto, só poderá continuar a registar documentos após [: " & DataUltimoDoc & "]"
                MessageBox.Show(lixo, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim lixo2 As String
            lixo2 = EU2.Adjectivo & "Por favor seleccione um documento!"
            MessageBox.Show(lixo2, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub botaoNotaCredito_Click(sender As Object, e As EventArgs) Handles botaoNotaCredito.Click
        EMITIR_NOTA_DE_CREDITO()
    End Sub

    Private Sub botaoRecibo_Click(sender As Object, e As EventArgs) Handles botaoRecibo.Click
        EMITIR_RECIBO()
    End Sub

    Private Sub selectorAjustarTela_CheckedChanged(sender As Object, e As EventArgs) Handles selectorAjustarTela.CheckedChanged
        ' Lets the user switch column auto-sizing between displayed cells and fixed widths at any
        ' time, independently of the setting applied at load.
        If selectorAjustarTela.Checked = True Then
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        End If
    End Sub
End Class
