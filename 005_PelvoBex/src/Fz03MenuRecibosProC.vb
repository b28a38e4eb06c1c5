' Shows a grid of issued receipts and lets the user reprint, void or add receipts from it.
' Carregar_Tabela fetches the records through the shared ff object, filters them by the two date
' pickers and the show-voided switch, fills the grid and then colours the rows. Other methods read
' the selected row by fixed cell index, so they depend on the column order set in Carregar_Tabela.
' Adding, voiding and the Button2 action first require ModuloExposicao.VERIFICAR_E_VALIDAR_CAIXA
' to return True. Adding and Button2 also require that the system clock is not earlier than the
' last document date.
Imports Lanrobex
Public Class Fz03MenuRecibosProC

    ''' <summary>
    ''' One data object is built from the connection string when the form is created, and every
    ''' table reload reuses it to list the receipts.
    ''' </summary>
    Dim ff As New ReciboEmitido(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    ''' <summary>
    ''' Gives every row a foreground colour based on the state text in column 7: red when it is "A"
    ''' or "ANULADO", ignoring case, and black otherwise. Only columns 0 to 7 are coloured, so the
    ''' type and posting columns keep their own style. It must run after the rows are added, because
    ''' Rows.Clear in Carregar_Tabela throws away the old styles.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()
        Dim myDataGridViewCellStyle As New DataGridViewCellStyle()
        For i As Integer = 0 To Tabela.Rows.Count - 1
            Dim ESTADO_DO_DOCUMENTO As String
            Dim CorPermitida As Color = Color.Empty
            Dim INDICADOR_DE_COLUNA As Integer = 7
            CorPermitida = Color.Black
            ' UCase makes "a" and "anulado" match as well; an empty cell gives an empty string and
            ' the row turns black.
            ESTADO_DO_DOCUMENTO = UCase(Tabela.Rows(i).Cells(INDICADOR_DE_COLUNA).Value)
            If ESTADO_DO_DOCUMENTO = "A" Or ESTADO_DO_DOCUMENTO = "ANULADO" Then
                CorPermitida = Color.Red
            Else
                CorPermitida = Color.Black
            End If

            Tabela.Rows(i).Cells(0).Style.ForeColor = CorPermitida
            Tabela.Rows(i).Cells(1).Style.ForeColor = CorPermitida
            Tabela.Rows(i).Cells(2).Style.ForeColor = CorPermitida
            Tabela.Rows(i).Cells(3).Style.ForeColor = CorPermitida
            Tabela.Rows(i).Cells(4).Style.ForeColor = CorPermitida
            Tabela.Rows(i).Cells(5).Style.ForeColor = CorPermitida
            Tabela.Rows(i).Cells(6).Style.ForeColor = CorPermitida
            Tabela.Rows(i).Cells(7).Style.ForeColor = CorPermitida
        Next
    End Sub

    ''' <summary>
    ''' The filter text goes straight to LISTAR_VENDAS, so the list is narrowed on the data side.
    ''' The date range and voided filter are then applied here, row by row.
    ''' </summary>
    Private Sub Carregar_Tabela(ByVal FIltro_aliase_DS50 As String)
        ' Only the date parts of the pickers are kept, so the range covers the whole of both end
        ' days.
        Dim DataInicio As Date = textoDataInicio.Value.Date, DataFim As Date = textoDataFim.Value.Date
        Dim TABELAS As New List(Of Lanrobex.ReciboEmitido)
        ' Line counter for the displayed rows. It starts at 1 and only grows when a row is shown,
        ' so hidden records leave no gaps in the numbering.
        Dim POSICAO As Integer = 1

        TABELAS = ff.LISTAR_VENDAS((FIltro_aliase_DS50))

        Tabela.Rows.Clear()

        For Each m As Lanrobex.ReciboEmitido In TABELAS
            ' NumeroLinha is read before POSICAO grows, so the first shown row gets 1, the second
            ' 2, and so on. The width argument 3 is passed to the library formatter. The value
            ' uses the "#,###.00" format with " KZ" added, so 1234.5 shows as 1,234.50 KZ in a
            ' culture that uses those separators.
            Dim NumeroLinha As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(POSICAO, 3), _
                NumeroDeRecibo As String = m.CodigoRecibo, _
                ValorDeRecibo As String = m.ValorRecibo.ToString("#,###.00") + " KZ", _
                DataDoRecibo As String = m.DataRegistoDiario, _
                NumeroDoDocumentoAGT As String = m.CodigoDocAGT, _
                NomeDoCliente As String = m.NomeCliente, EstadoDocumento As String = m.EstadoDoDocumento, IdTipoDoc As String = m.CodigoTipoDocumento, LancadoNaTesouraria As Boolean = m.LancadaNaTesouraria, _
                INDICADOR_EXLUSIVO_DE_TELAS_DE_RECIBO_1 As String = "------"
            ' A record is shown when its state is not "A" or when the switch asks for voided
            ' records, and when its date falls in the range, both ends included. Only an exact "A"
            ' is hidden here; a state written as "ANULADO" still shows and is painted red. If the
            ' start date is after the end date, no row passes.
            If (UCase(EstadoDocumento) <> "A" Or selectorMostrarAnulados.Checked) AndAlso CDate(m.DataRegistoDiario).Date >= DataInicio AndAlso CDate(m.DataRegistoDiario).Date <= DataFim Then
                POSICAO += 1
                ' The order of these values sets the cell indexes that the rest of the form reads:
                ' 1 holds the receipt code, 2 the AGT number, 7 the state, 8 the document type and
                ' 9 the treasury flag. Column 6 only holds the fixed dash text.
                Tabela.Rows.Add(NumeroLinha, NumeroDeRecibo, NumeroDoDocumentoAGT, ValorDeRecibo, DataDoRecibo, NomeDoCliente, INDICADOR_EXLUSIVO_DE_TELAS_DE_RECIBO_1, EstadoDocumento, IdTipoDoc, LancadoNaTesouraria)
            End If
        Next m
        ' Clears the default selection, so the reprint and void actions ask the user to pick a row
        ' first.
        Tabela.ClearSelection()
        PREPARAR_VISIBILIDADE_DOS_BOTOES()
        PINTAR_TABELA_INSERCAO()
    End Sub

    Private Sub Fz03MenuRecibosProC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The state column is visible only in test mode, but it is filled in every mode because
        ' colouring and voiding read it.
        Tabela.Columns(7).Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        If NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda = True Then
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        End If
        ' Both pickers start on today, so the first list shows only today's receipts. If setting a
        ' value changes it, the ValueChanged handler reloads as well, and the direct call below
        ' makes sure at least one load happens.
        textoDataInicio.Value = Now.Date.Date
        textoDataFim.Value = Now.Date.Date
        Carregar_Tabela("")
    End Sub

    ''' <summary>
    ''' Opens the receipt entry dialog only when the cash check passes and the clock is not behind
    ''' the last document date. After the dialog closes, the table reloads without a name filter so
    ''' any new receipt shows up.
    ''' </summary>
    Private Sub ADICIONAR_NOVO()
        If ModuloExposicao.VERIFICAR_E_VALIDAR_CAIXA = True Then
            If MODULOSAFT.Data_do_Ultimo_documento <= Now Then
                Dim NovoFormulario As New FrmPreRecibo
                NovoFormulario.ShowInTaskbar = False
                NovoFormulario.ShowDialog()
                Carregar_Tabela("")
            Else
                ' Left(…, 10) turns each date into text using the current culture and keeps the
                ' first ten characters, which is the date part when the short date form is ten
                ' characters long.
                Dim Data_actual As String = Strings.Left((Now.Date.Date), 10), Data_ultimo_documento As String = Strings.Left((MODULOSAFT.Data_do_Ultimo_documento), 10)
                Dim texto1 As String = "A data do sistema está anterior à data da emissão do último documento." + vbNewLine
                Dim texto2 As String = vbNewLine + "Data actual do sistema: " + Data_actual + vbNewLine
                Dim texto3 As String = "Data do Último documento: " + Data_ultimo_documento + vbNewLine + vbNewLine
                Dim texto4 As String = "Portanto, só poderá continuar a registar documentos após [: " + Data_ultimo_documento + "]"
                Dim DADOS_DA_INFORMACAO As String = texto1 + texto2 + texto3 + texto4

                MessageBox.Show(DADOS_DA_INFORMACAO, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    Private Sub PREPARAR_VISIBILIDADE_DOS_BOTOES()

    End Sub

    Private Sub Tabela_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Tabela.CellClick
        PREPARAR_VISIBILIDADE_DOS_BOTOES()
    End Sub

    Private Sub opcaoFactura_Click(sender As Object, e As EventArgs) Handles opcaoFactura.Click
        SEGUNDA_VIA()
    End Sub

    Private Sub opcaoRecarregar_Click(sender As Object, e As EventArgs) Handles opcaoRecarregar.Click
        Carregar_Tabela("")
    End Sub

    Private Sub textoDataInicio_ValueChanged(sender As Object, e As EventArgs) Handles textoDataInicio.ValueChanged
        Carregar_Tabela("")
    End Sub

    Private Sub textoDataFim_ValueChanged(sender As Object, e As EventArgs) Handles textoDataFim.ValueChanged
        Carregar_Tabela("")
    End Sub

    Private Sub NovaVendaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NovaVendaToolStripMenuItem.Click
        ADICIONAR_NOVO()
    End Sub

    ''' <summary>
    ''' Prints the selected receipt with paper size and layout from the invoice settings. Exactly
    ''' one selected row is required; with none, it shows a message instead.
    ''' </summary>
    Private Sub SEGUNDA_VIA()
        If Tabela.SelectedRows.Count = 1 Then
            Dim NumeroDeCopias As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.RECIBO_NumeroDeCopias, TamanhoDoPapel As String = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_RE, CodigoModeloDeImpressao As String = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_RE, MODO_DE_TESTE As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
            ' The Integer 1 is stored as the text "1" for the print version; the copy number is 1.
            Dim VERSAO_DE_IMPRESSAO As String = 1, VIA_DO_DOCUMENTO As Integer = 1
            Dim CODIGO_DO_DOCUMENTO As String = Tabela.SelectedRows(0).Cells(1).Value
            CARREGAR_RECIBO(CODIGO_DO_DOCUMENTO, TamanhoDoPapel, CodigoModeloDeImpressao, VERSAO_DE_IMPRESSAO, VIA_DO_DOCUMENTO, MODO_DE_TESTE)
        Else
            MessageBox.Show("Por favor seleccione um Documento!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Builds the same arguments as SEGUNDA_VIA and makes the same CARREGAR_RECIBO call; it is only
    ''' reached from the test menu item.
    ''' </summary>
    Private Sub PRIMEIRA_VIA()
        If Tabela.SelectedRows.Count = 1 Then
            Dim TamanhoDoPapel As String = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_RE, CodigoModeloDeImpressao As String = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_RE, MODO_DE_TESTE As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
            Dim VERSAO_DE_IMPRESSAO As String = 1, VIA_DO_DOCUMENTO As Integer = 1
            Dim CODIGO_DO_DOCUMENTO As String = Tabela.SelectedRows(0).Cells(1).Value
            CARREGAR_RECIBO(CODIGO_DO_DOCUMENTO, TamanhoDoPapel, CodigoModeloDeImpressao, VERSAO_DE_IMPRESSAO, VIA_DO_DOCUMENTO, MODO_DE_TESTE)
        Else
            MessageBox.Show("Por favor seleccione um Documento!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Voiding needs all of these in order: the cash check passes, exactly one row is selected, its
    ''' state is neither "A" nor "ANULADO", its treasury flag in column 9 is False, and the user
    ''' answers Yes. Each failed step shows its own message, except a failed cash check, which does
    ''' nothing here.
    ''' </summary>
    Private Sub ANULAR_RECIBO()
        If ModuloExposicao.VERIFICAR_E_VALIDAR_CAIXA = True Then
            Dim ESTADO_DO_DOCUMENTO As String

            If Tabela.SelectedRows.Count = 1 Then
                ESTADO_DO_DOCUMENTO = UCase(Tabela.SelectedRows(0).Cells(7).Value)
                If ESTADO_DO_DOCUMENTO <> "A" And ESTADO_DO_DOCUMENTO <> "ANULADO" Then

                    ' CBool on the stored Boolean gives the treasury flag; a receipt already
                    ' posted there cannot be voided.
                    Dim LANCAMENTO_POSSIVEL As Boolean = Not CBool(Tabela.SelectedRows(0).Cells(9).Value)
                    If LANCAMENTO_POSSIVEL = True Then
                        Dim textoManipulacao() As String = {"Tem certeza de que deseja anular este recibo?"}
                        Dim MensagemInfo As String = String.Concat(textoManipulacao)
                        If MessageBox.Show(MensagemInfo, "Controlo do caixa!", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then

                            ' The voiding form gets the receipt code, AGT number and document type
                            ' through its footer fields, with the activity set to "Venda". The
                            ' table reloads after the dialog closes, so the new state and colour
                            ' appear.
                            Dim IdVenda As String = Tabela.SelectedRows(0).Cells(1).Value, CodigoDocAGT As String = Tabela.SelectedRows(0).Cells(2).Value, idTipoDoc As String = Tabela.SelectedRows(0).Cells(8).Value, app As New FrmVendaAnulador
                            app.rodapeIdVenda.Text = IdVenda : app.rodaeIdDocAGT.Text = CodigoDocAGT : app.rodapeCodigoTipoDocumento.Text = idTipoDoc : app.rodapeActividade.Text = "Venda"
                            app.ShowDialog() : Carregar_Tabela("")
                        End If
                    Else
                        Dim MensagemNeg As String = "Este Recibo não pode ser anulado" + vbNewLine + "Porque já foi lançado na tesouraria."
                        MessageBox.Show(MensagemNeg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    Dim MensagemNeg As String = "Não é possível anular este recibo!" + vbNewLine + "Porque já foi anulado anterirormente."
                    MessageBox.Show(MensagemNeg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                MessageBox.Show("Por favor seleccione um Documento!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    Private Sub botaoAdicionar_Click(sender As Object, e As EventArgs) Handles botaoAdicionar.Click
        ADICIONAR_NOVO()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        SEGUNDA_VIA()
    End Sub

    Private Sub botaoAnularRecibo_Click(sender As Object, e As EventArgs) Handles botaoAnularRecibo.Click
        ANULAR_RECIBO()
    End Sub

    Private Sub itemAnularRecibo_Click(sender As Object, e As EventArgs) Handles itemAnularRecibo.Click
        ANULAR_RECIBO()
    End Sub

    Private Sub selectorMostrarAnulados_CheckedChanged(sender As Object, e As EventArgs) Handles selectorMostrarAnulados.CheckedChanged
        Carregar_Tabela("")
    End Sub

    Private Sub Ver1ªViaTestesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Ver1ªViaTestesToolStripMenuItem.Click
        PRIMEIRA_VIA()
    End Sub

    Private Sub botaoRelatorio_Click(sender As Object, e As EventArgs) Handles botaoRelatorio.Click
        Dim abrir As New F02RelatorioMapaDeRecibos
        abrir.ShowDialog()
    End Sub

    Private Sub textoPesquisaPorNome_TextChanged(sender As Object, e As EventArgs) Handles textoPesquisaPorNome.TextChanged
        ' Doubling single quotes keeps a name with an apostrophe from ending the quoted pattern.
        ' The other reload paths pass an empty filter, so this name filter only applies to the
        ' reload started by typing.
        Carregar_Tabela("DS.NomeDoCliente LIKE '%" + Replace(textoPesquisaPorNome.Text, "'", "''") + "%'")
    End Sub

    ''' <summary>
    ''' Runs the same cash and clock checks as adding, then checks the selected row. A value
    ''' starting with "A" stops with the voided message. A document type of "PP" or "NP" passes with
    ''' no message, and any other type gets the already-paid message.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If ModuloExposicao.VERIFICAR_E_VALIDAR_CAIXA = True Then
            If Tabela.SelectedRows.Count = 1 Then
                If MODULOSAFT.Data_do_Ultimo_documento <= Now Then

                    Dim ESTADO_DO_DOCUMENTO As String = Tabela.SelectedRows(0).Cells(6).Value
                    If Not Strings.Left(UCase(Tabela.SelectedRows(0).Cells(11).Value), 1) = "A" Then

                        If Tabela.SelectedRows.Count = 1 Then
                            If Tabela.SelectedRows.Count = 1 Then
                                ESTADO_DO_DOCUMENTO = UCase(Tabela.SelectedRows(0).Cells(8).Value)
                                ' Only these two type codes go on without a message; every other
                                ' code, including an empty one, is reported as fully paid.
                                If ESTADO_DO_DOCUMENTO = "PP" Or ESTADO_DO_DOCUMENTO = "NP" Then
                                Else
                                    Dim textoManipulacao() As String = {"Esta factura já foi totalmente paga!"}
                                    Dim textoInfo As String = String.Concat(textoManipulacao)
                                    MessageBox.Show(textoInfo, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                End If
                            End If
                        Else
                            Dim textoManipulacao() As String = {"Por favor seleccione um documento!"}
                            Dim textoInfo As String = String.Concat(textoManipulacao)
                            MessageBox.Show(textoInfo, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If

                    Else
                        Dim textoInfo As String = "Esta factura não pode gerar recibo!" + vbNewLine + "Porque já foi anulada."
                        MessageBox.Show(textoInfo, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    Dim Data_actual As String = Strings.Left((Now.Date.Date), 10), Data_ultimo_documento As String = Strings.Left((MODULOSAFT.Data_do_Ultimo_documento), 10)
                    Dim texto1 As String = "A data do sistema está anterior à data da emissão do último documento." + vbNewLine
                    Dim texto2 As String = vbNewLine + "Data actual do sistema: " + Data_actual + vbNewLine
                    Dim texto3 As String = "Data do Último documento: " + Data_ultimo_documento + vbNewLine + vbNewLine
                    Dim texto4 As String = "Portanto, só poderá continuar a registar documentos após [: " + Data_ultimo_documento + "]"
                    Dim DATAS_ENVOLVIDAS As String = texto1 + texto2 + texto3 + texto4
                    MessageBox.Show(DATAS_ENVOLVIDAS, "JALNEVAN/Controlo de integridade!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                ' The text from EU2.Adjectivo is put in front of the selection prompt.
                Dim MAPA_DE_MENSAGENS3 As String = EU2.Adjectivo + "Por favor seleccione um documento!"
                MessageBox.Show(MAPA_DE_MENSAGENS3, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
End Class
