''' <summary>
''' Lists sales documents in the Tabela grid and opens follow-up dialogs (second-copy invoice,
''' receipt, credit note, debit note) for the row the user selects. The grid is filled either by
''' date range from the two date pickers or by date range plus the text typed in RichTextBox1. Both
''' loaders write the same 14-column layout, and the rest of the form reads cells 1 (Cod_Doc_Saft),
''' 10 (payment state) and 11 (Id_Venda) by position. Each load clears the selection, then
''' recomputes which buttons are enabled, then colors rows. Dialogs that can change a sale's state
''' reload the grid with the date query when they close.
''' </summary>
Public Class Fz03MenuDocVendas
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub PINTAR_TABELA_INSERCAO()
        Dim TODOS_OS_FUNCIONARIOS As DataGridViewCellStyle = New DataGridViewCellStyle
        ' With no rows this is -1 and the loop body never runs.
        Dim limite As Integer = Tabela.Rows.Count - 1
        For indiceLinha = 0 To limite
            Dim N_max_de_colunas As Integer = 6
            Dim colore_a_nova_linha As Color = Color.Black
            Dim Estado_de_pagamento As String = UCase(Tabela.Rows(indiceLinha).Cells(8).Value)
            Dim Estado_de_documento As String = UCase(Tabela.Rows(indiceLinha).Cells(10).Value)
            ' Rows whose cell 10 reads PP or NP, in any case, are drawn red and all others black.
            ' After Carregar_Tabela, cell 10 holds Estado_de_pagamento.
            If (Estado_de_documento = "PP" Or Estado_de_documento = "NP") Then
                colore_a_nova_linha = Color.Red
            Else
                colore_a_nova_linha = Color.Black
            End If
            'CARREGAR AS COLUNAS PRINCIPAIS PORQUE AS RESTANTES ESTÃO EMBUTIDAS
            Tabela.Rows(indiceLinha).Cells(0).Style.ForeColor = colore_a_nova_linha
            Tabela.Rows(indiceLinha).Cells(1).Style.ForeColor = colore_a_nova_linha
            Tabela.Rows(indiceLinha).Cells(2).Style.ForeColor = colore_a_nova_linha
            Tabela.Rows(indiceLinha).Cells(3).Style.ForeColor = colore_a_nova_linha
            Tabela.Rows(indiceLinha).Cells(4).Style.ForeColor = colore_a_nova_linha
            Tabela.Rows(indiceLinha).Cells(5).Style.ForeColor = colore_a_nova_linha
            Tabela.Rows(indiceLinha).Cells(6).Style.ForeColor = colore_a_nova_linha
            Tabela.Rows(indiceLinha).Cells(7).Style.ForeColor = colore_a_nova_linha
            Tabela.Rows(indiceLinha).Cells(8).Style.ForeColor = colore_a_nova_linha
            Tabela.Rows(indiceLinha).Cells(9).Style.ForeColor = colore_a_nova_linha
            Tabela.Rows(indiceLinha).Cells(10).Style.ForeColor = colore_a_nova_linha
            ' Cells 12 and 13, holding the type id and the Sim/Não flag, keep their default color.
            Tabela.Rows(indiceLinha).Cells(11).Style.ForeColor = colore_a_nova_linha
        Next
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub Carregar_Tabela()
        ' .Date drops the time of day, so both bounds are midnight of the chosen days.
        Dim Data_inicio As Date = Me.textoDataInicio.Value.Date
        Dim Data_fim As Date = Me.textoDataFim.Value.Date
        Dim listaDeVendas As New List(Of Lanrobex.VerVendasGerenteRESUMO)
        Dim NovoResumoVendasFiltradas As New Lanrobex.VerVendasGerenteRESUMO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The result is narrowed by a menu setting and by EU2.USER_NAME in whatever way
        ' LISTAR_VENDAS applies them.
        listaDeVendas = NovoResumoVendasFiltradas.LISTAR_VENDAS(Data_inicio, Data_fim, NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_NumeroProdutos_no_menu, EU2.USER_NAME)
        Dim contaLinha As Integer = 0
        ' Clearing first keeps the row counter and the grid in step, so row numbering restarts on
        ' every reload.
        Tabela.Rows.Clear()
        For Each item As Lanrobex.VerVendasGerenteRESUMO In listaDeVendas
            contaLinha = contaLinha + 1
            Dim NumeroDeLinha As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contaLinha, 3)
            Dim Id_Venda As String = item.Id_Venda
            Dim Nome_Cliente As String = item.None_do_Cliente
            Dim DataFormatada As String = item.DataHoraVenda
            Dim Hora_Cacheada As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(item.Hora, 2)
            Dim Minuto_cacheado As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(item.Minuto, 2)
            Dim HoraFormatada As String = Hora_Cacheada + "H" + Minuto_cacheado
            Dim ValorTotalFormatado As String = item.Valor_Liquido.ToString("#,###.00") + " KZ"
            Dim CodigoEncomenda As String = item.Codigo_Encomenda
            Dim AntesId_Tipo_Doc As String = item.Id_TipoDoc
            Dim Tipo_De_Documento As String = item.Nome_TipoDoc
            Dim ValorEmdivida As String = item.Valor_em_Kilapi.ToString("#,###.00") + " KZ"
            ' Remaining amount is net value minus Valor_em_Kilapi. With 1250.5 and 250 it is
            ' 1000.5, shown as "1,000.50 KZ" in a culture with comma grouping and a dot decimal
            ' separator. A fully matched sale gives 0, shown as ".00 KZ", because "#,###.00" has
            ' no required digit before the decimal point.
            Dim ValorEmdividaAux As Double = item.Valor_Liquido - item.Valor_em_Kilapi
            Dim Valor_restante As String = ValorEmdividaAux.ToString("#,###.00") + " KZ"
            ' Column 7 receives the document state here, not an employee name, and the name loader
            ' puts the same value there.
            Dim NomeFuncionario As String = item.Estado_do_Documento
            Dim Estado As String = item.Estado_de_pagamento
            Dim Cod_Doc_Saft As String = item.Cod_Doc_Saft
            ' Rows.Add fills columns in order: 0 row number, 1 Cod_Doc_Saft, 2 client, 3 net
            ' value, 4 date, 5 remaining, 6 Valor_em_Kilapi, 7 document state, 8 document type
            ' name, 9 order code, 10 payment state, 11 Id_Venda, 12 type id, 13 this flag. Other
            ' handlers read cells 1, 10 and 11 by position, so both loaders must keep this order.
            Dim JaRectificado As String = "Não"
            'PREENCHER A TABELA
            Tabela.Rows.Add(NumeroDeLinha, Cod_Doc_Saft, Nome_Cliente,
                            ValorTotalFormatado, DataFormatada, Valor_restante, ValorEmdivida,
                            NomeFuncionario, Tipo_De_Documento, CodigoEncomenda, Estado, Id_Venda, AntesId_Tipo_Doc, JaRectificado)
        Next
        'PINTA A TABELA DE ACORDO COM O ID ANTERIOR
        Tabela.ClearSelection()
        ' Runs right after ClearSelection, when no row is selected, so the buttons stay disabled
        ' until a row is picked.
        PREPARAR_VISIBILIDADE_DOS_BOTOES()
        ' Painting has to follow the fill because it walks the rows just added and recolors every
        ' one from scratch.
        PINTAR_TABELA_INSERCAO()
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub Carregar_Tabela_por_Apelido_do_cliente()
        Dim Data_inicio As Date = Me.textoDataInicio.Value.Date
        Dim Data_fim As Date = Me.textoDataFim.Value.Date
        Dim NovoResumoVendasFiltradas As New Lanrobex.VerVendasGerenteRESUMO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim ListaDeVendas As New List(Of Lanrobex.VerVendasGerenteRESUMO)
        ' The typed text is passed before the user name, and the menu setting comes last, which is
        ' a different argument order from LISTAR_VENDAS.
        ListaDeVendas = NovoResumoVendasFiltradas.LISTAR_VENDAS_POR_NOME(Data_inicio, Data_fim, Me.RichTextBox1.Text, EU2.USER_NAME, NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_NumeroProdutos_no_menu)
        Dim contaLinha As Integer = 0
        Me.Tabela.Rows.Clear()
        For Each item As Lanrobex.VerVendasGerenteRESUMO In ListaDeVendas
            contaLinha = contaLinha + 1
            Dim NumeroDeLinha As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contaLinha, 3)
            Dim Id_Venda As String = item.Id_Venda
            Dim Nome_Cliente As String = item.None_do_Cliente
            Dim NomeFuncionario As String = item.Nome_do_Funcionario
            Dim DataFormatada As String = item.DataHoraVenda
            Dim Hora_Cacheada As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(item.Hora, 2)
            Dim Minuto_cacheado As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(item.Minuto, 2)
            Dim HoraFormatada As String = Hora_Cacheada + "H" + Minuto_cacheado
            ' Amounts from this loader end in " Kz", while the date loader writes " KZ", so any
            ' code comparing these strings must not rely on the suffix.
            Dim ValorTotalFormatado As String = item.Valor_Liquido.ToString("#,###.00") + " Kz"
            Dim Estado As String = "Não"
            ' The match is exact and case-sensitive: only "A" gives "Sim", while "a" or an empty
            ' state gives "Não".
            If item.Estado_do_Documento = "A" Then
                Estado = "Sim"
            End If
            Dim CodigoEncomenda As String = item.Codigo_Encomenda
            Dim Cod_Doc_Saft As String = item.Cod_Doc_Saft
            Dim AntesId_Tipo_Doc As String = item.Id_TipoDoc
            Dim Tipo_De_Documento As String = item.Nome_TipoDoc
            Dim ValorEmdivida As String = item.Valor_em_Kilapi.ToString("#,###.00") + " Kz"
            Dim ValorEmdividaAux As Double = item.Valor_Liquido - item.Valor_em_Kilapi
            Dim Valor_restante As String = ValorEmdividaAux.ToString("#,###.00") + " Kz"
            'PREENCHER A TABELA
            Me.Tabela.Rows.Add(NumeroDeLinha, Cod_Doc_Saft, Nome_Cliente,
                               ValorTotalFormatado, DataFormatada, Valor_restante, ValorEmdivida,
                               item.Estado_do_Documento, Tipo_De_Documento, CodigoEncomenda, item.Estado_de_pagamento, Id_Venda, AntesId_Tipo_Doc, Estado)
        Next
        'PINTA A TABELA DE ACORDO COM O ID ANTERIOR
        Tabela.ClearSelection()
        ' Same order as in Carregar_Tabela: selection cleared, buttons disabled, then rows
        ' colored.
        PREPARAR_VISIBILIDADE_DOS_BOTOES()
        PINTAR_TABELA_INSERCAO()
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub Fz03MenuDocVendas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' DisplayedCells sizes columns from the visible rows only, so later rows may be wider than
        ' their column.
        If (NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda = True) Then
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        End If
        ' Setting a picker to a different value raises its ValueChanged event, which already
        ' reloads the grid, so opening the form can load it up to three times.
        Me.textoDataInicio.Value = Now.Date.Date
        Me.textoDataFim.Value = Now.Date.Date
        ' This explicit load covers the case where both pickers already hold today's date and so
        ' raise no ValueChanged.
        Carregar_Tabela()
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub selectorMostraDeTodos_CheckedChanged(sender As Object, e As EventArgs) Handles selectorMostraDeTodos.CheckedChanged
        ' Any toggle reloads with the date-range query; Carregar_Tabela does not read the checkbox
        ' itself.
        Carregar_Tabela()
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub PREPARAR_VISIBILIDADE_DOS_BOTOES()
        ' Zero or several selected rows fall to the Else branch and disable both buttons.
        If Tabela.SelectedRows.Count = 1 Then
            Dim EstadoDePagamento As String = UCase(Tabela.SelectedRows.Item(0).Cells(10).Value)
            ' For example, a selected row whose cell 10 reads "np" becomes "NP" and enables both
            ' buttons, while "PG" or an empty cell disables them.
            If EstadoDePagamento = "PP" Or EstadoDePagamento = "NP" Then
                Me.botaoRecibo.Enabled = True
                Me.botaoNotaDeCobranca.Enabled = True
            Else
                Me.botaoRecibo.Enabled = False
                Me.botaoNotaDeCobranca.Enabled = False
            End If
        Else
            Me.botaoRecibo.Enabled = False
            Me.botaoNotaDeCobranca.Enabled = False
        End If
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub Tabela_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Tabela.CellClick
        ' Buttons are rechecked on every cell click because the selection can change there; header
        ' clicks also arrive here.
        PREPARAR_VISIBILIDADE_DOS_BOTOES()
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub FACTURA_SEGUNDA_VIA()
        ' Cell 1 is read only when exactly one row is selected; otherwise the user is asked to
        ' pick one.
        If Me.Tabela.SelectedRows.Count = 1 Then
            ' Cell 1 holds Cod_Doc_Saft after either loader.
            Dim Codigo_registado As String = CStr(Me.Tabela.SelectedRows.Item(0).Cells(1).Value)
            Dim Janela_Prop_Impressao As New FrmFacturaBig2023
            Janela_Prop_Impressao.rodapeActividade.Text = "VD"
            Janela_Prop_Impressao.rodapeCodigoFactura.Text = Codigo_registado
            Janela_Prop_Impressao.rodapeVia.Text = "2ª"
            ' The dialog is modal, and the grid is not reloaded afterwards, since printing a
            ' second copy changes nothing shown here.
            Janela_Prop_Impressao.ShowDialog()
        Else
            MessageBox.Show("Seleccione um registo!")
        End If
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub opcaoFactura_Click(sender As Object, e As EventArgs) Handles opcaoFactura.Click
        FACTURA_SEGUNDA_VIA()
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub opcaoRecarregar_Click(sender As Object, e As EventArgs) Handles opcaoRecarregar.Click
        ' Reloads with the date query, so a list filtered by the text box is replaced even though
        ' its text stays.
        Carregar_Tabela()
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub textoDataInicio_ValueChanged(sender As Object, e As EventArgs) Handles textoDataInicio.ValueChanged
        ' Each date change reloads by date only, which drops any name filtering.
        Carregar_Tabela()
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub textoDataFim_ValueChanged(sender As Object, e As EventArgs) Handles textoDataFim.ValueChanged
        Carregar_Tabela()
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub RichTextBox1_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox1.TextChanged
        ' Every text change runs the name query, including each keystroke and clearing the box.
        Carregar_Tabela_por_Apelido_do_cliente()
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub NovaVendaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NovaVendaToolStripMenuItem.Click

    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub AnularToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AnularToolStripMenuItem.Click
        If Me.Tabela.SelectedRows.Count <> 1 Then
            MessageBox.Show("Seleccione um registo!")
            Exit Sub
        End If
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub botaoRelatorio_Click(sender As Object, e As EventArgs) Handles botaoRelatorio.Click

    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub botaoNotaDeCobranca_Click(sender As Object, e As EventArgs) Handles botaoNotaDeCobranca.Click
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub botaoRecibo_Click(sender As Object, e As EventArgs) Handles botaoRecibo.Click
        ' The selection is rechecked here as well, since the click handler can run apart from the
        ' enabling logic.
        If Me.Tabela.SelectedRows.Count <> 1 Then
            MessageBox.Show("Seleccione um registo!")
            Exit Sub
        End If
        Dim Fm As New PelvoBex.FrmReciboPagamento23
        Fm.ShowInTaskbar = False
        ' Cell 11 holds Id_Venda in both loaders, so the receipt dialog gets the internal sale id,
        ' not the document code.
        Fm.rodapeCodigoVenda.Text = CStr(Me.Tabela.SelectedRows.Item(0).Cells(11).Value)
        Fm.ShowDialog()
        ' The reload refreshes payment state and colors, and it also clears the selection, which
        ' disables the receipt buttons again.
        Carregar_Tabela()
    End Sub
    ''' <summary>
    ''' PREPARAR_VISIBILIDADE_DOS_BOTOES never touches this button, so a credit note can be started
    ''' for any selected row regardless of payment state.
    ''' </summary>
    Private Sub botaoNotaCredito_Click(sender As Object, e As EventArgs) Handles botaoNotaCredito.Click
        If Me.Tabela.SelectedRows.Count <> 1 Then
            MessageBox.Show("Seleccione um registo!")
            Exit Sub
        End If
        Dim Fm As New PelvoBex.FrmNotaDeCredito
        Fm.ShowInTaskbar = False
        ' The dialog gets the document code from cell 1 and is told that the source activity is a
        ' sale.
        Fm.rodapeFacturaaCobrar.Text = CStr(Me.Tabela.SelectedRows.Item(0).Cells(1).Value)
        Fm.rodapeActividadeDeOrigem.Text = "Venda"
        Fm.ShowDialog()
        ' The reload picks up any change the credit note made to the listed values.
        Carregar_Tabela()
    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub notaoNotaDebito_Click(sender As Object, e As EventArgs) Handles notaoNotaDebito.Click
        If Me.Tabela.SelectedRows.Count <> 1 Then
            MessageBox.Show("Seleccione um registo!")
            Exit Sub
        End If
        ' Same flow as the credit note: selection guard, document code from cell 1 with "Venda" as
        ' the origin, modal dialog, then a date-range reload.
        Dim Fm As New PelvoBex.FrmNotaDeDebito
        Fm.ShowInTaskbar = False
        Fm.rodapeFacturaaCobrar.Text = CStr(Me.Tabela.SelectedRows.Item(0).Cells(1).Value)
        Fm.rodapeActividadeDeOrigem.Text = "Venda"
        Fm.ShowDialog()
        Carregar_Tabela()
    End Sub
End Class
