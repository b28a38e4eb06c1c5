''' <summary>
''' Lists service sales for a date range in a grid, colours each row by confirmation and annulment,
''' and opens dialogs for new records, added parts and a cash report. Carregar_Tabela is the single
''' loading path: it reads the proforma flag, the dates and the "all users" option from the form,
''' asks VerVendasServicoRESUMO013REAL.LISTAR_VENDAS for the sales, fills the grid, then calls
''' PREPARAR_VISIBILIDADE_DOS_BOTOES and PINTAR_TABELA_INSERCAO. Those two methods and
''' ADICIONAR_PECAS read cells by fixed index, so they depend on the column order that Rows.Add
''' sets. Load, date changes, the user selector, the reload option and the closing of the new-record
''' or add-parts dialog all reload the grid.
''' </summary>
Public Class Fz013MenuPSMecanica

    ''' <summary>
    ''' Sets one font colour per row across cells 0 to 12 and leaves the background unchanged. It
    ''' reads cell 9, which holds "Sim" or "Não", and cell 11, which holds "True" or "False" from
    ''' Carregar_Tabela, so it must run after the rows are added.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()
        Dim estiloColunasNormal As New DataGridViewCellStyle

        Dim CorDaFonte As Color
        Dim CorDaFonteEquivalente As String
        Dim CorDaLinhaDeFundo As Color
        Dim CorDaLinhaDeFundoEquiv As String
        Dim I As Integer

        For i = 0 To Tabela.Rows.Count - 1 ' percorrer todas linhas
            ' Index of the confirmation column, which holds "Sim" or "Não".
            Dim CorPadraoNaLinha As Integer = 9
            CorDaFonte = Color.Black
            Dim LINTA As String = CType(Tabela.Rows(i).Cells(1).Value, String) ' dados para o preenchimento da cor
            CorDaFonteEquivalente = UCase(Tabela.Rows(i).Cells(CorPadraoNaLinha).Value)
            CorDaLinhaDeFundoEquiv = CType(Tabela.Rows(i).Cells(11).Value, Boolean)
            Dim EstadoDoDocumento As String = CType(Tabela.Rows(i).Cells(12).Value, Boolean)


            ' UCase turns "Não" into "NÃO", so only unconfirmed rows stay black and any other
            ' value gives green.
            If CorDaFonteEquivalente = "NÃO" Then
                CorDaFonte = Color.Black
            Else
                CorDaFonte = Color.Green
            End If

            ' The annulment test runs last and overrides the confirmation colour. For example, a
            ' row with "Sim" in cell 9 and "True" in cell 11 ends up red, not green.
            If CorDaLinhaDeFundoEquiv = True Then
                CorDaFonte = Color.Red
            End If
            'PINTAR LINHAS


            Tabela.Rows(i).Cells(0).Style.ForeColor = CorDaFonte
            Tabela.Rows(i).Cells(1).Style.ForeColor = CorDaFonte
            Tabela.Rows(i).Cells(2).Style.ForeColor = CorDaFonte
            Tabela.Rows(i).Cells(3).Style.ForeColor = CorDaFonte
            Tabela.Rows(i).Cells(4).Style.ForeColor = CorDaFonte
            Tabela.Rows(i).Cells(5).Style.ForeColor = CorDaFonte
            Tabela.Rows(i).Cells(6).Style.ForeColor = CorDaFonte
            Tabela.Rows(i).Cells(7).Style.ForeColor = CorDaFonte

            Tabela.Rows(i).Cells(8).Style.ForeColor = CorDaFonte
            Tabela.Rows(i).Cells(9).Style.ForeColor = CorDaFonte
            Tabela.Rows(i).Cells(10).Style.ForeColor = CorDaFonte
            Tabela.Rows(i).Cells(11).Style.ForeColor = CorDaFonte
            Tabela.Rows(i).Cells(12).Style.ForeColor = CorDaFonte

        Next
    End Sub

    Private Sub Carregar_Tabela()

        ' The footer text is converted implicitly to Boolean, so it must read "True" or "False",
        ' as the other dialogs set it.
        Dim EhProforma As Boolean = rodapeEhProForma.Text
        Dim DataInicio As Date = textoDataInicio.Value.Date
        Dim DataFim As Date = textoDataFim.Value.Date
        Dim TodosUsuarios = selectorMostraDeTodos.Checked
        Dim NaoVerVendaUsuario = False


        Dim ListaDeVendas As New List(Of VerVendasServicoRESUMO013REAL)
        ListaDeVendas = VerVendasServicoRESUMO013REAL.LISTAR_VENDAS(EhProforma, DataInicio, DataFim, TodosUsuarios, NaoVerVendaUsuario, NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.Tempo_de_Vencimendo_da_factura)

        Dim Contador As Integer = 0

        ' Clearing first means each reload replaces the rows rather than appending duplicates.
        ' Contador numbers the rows from 1 in list order.
        Tabela.Rows.Clear()
        For Each Venda As VerVendasServicoRESUMO013REAL In ListaDeVendas

            Contador += 1
            Dim Id_Venda = Venda.Id_Venda
            ' Cell 8 gets None_do_Cliente and cell 10 gets Id_do_Cliente. ADICIONAR_PECAS reads
            ' those same indexes.
            Dim id_Cliente = Venda.None_do_Cliente
            Dim nome_do_funcionario = Venda.NomeFuncionarioEmissor
            Dim Data = Venda.Data_da_Venda
            Dim ZeroPositivo = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Venda.Hora, 2)
            Dim ZeroDaData = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Venda.Minuto, 2)
            Dim TelefoneCliente = Venda.Descricao_Atributo1
            Dim Carro = Venda.Modelo_da_Viatura
            Dim Matricula = Venda.Matricula_da_Viatura

            Dim Nome_Cliente = Venda.Id_do_Cliente
            Dim EstadoTransacao As String = "Não"
            ' "Sim" or "Não" here is what PREPARAR_VISIBILIDADE_DOS_BOTOES and
            ' PINTAR_TABELA_INSERCAO compare, after UCase, against "SIM" and "NÃO".
            If Venda.Confirmada1 = True Then EstadoTransacao = "Sim"
            ' The Boolean comparison is stored as the text "True" or "False", which later code
            ' turns back with CType or CBool.
            Dim Anulada As String = Venda.EstadoDoDocumento = "A"
            Dim LancadaNaTesouraria As String = Venda.Lancada_na_Teso


            ' Hour and minute strings such as "09" and "05" become "09H05".
            Dim Hora As String = ZeroPositivo & "H" & ZeroDaData
            Dim ValorResumido As Double = Venda.Valor_Liquido
            ' Separators follow the current culture; only a plain space used as group separator
            ' becomes a dot. The 0 placeholder keeps the leading zero, so 0.5 gives "0,50 Kz" or
            ' "0.50 Kz" and 0 gives "0,00 Kz" or "0.00 Kz", depending on the culture.
            Dim Valor = ValorResumido.ToString("#,##0.00").Replace(" ", ".") & " Kz"

            ' Values go into the cells by position from 0 to 12, so any change to this order must
            ' be repeated in every Cells(n) read in this class.
            Tabela.Rows.Add(Contador, Id_Venda, TelefoneCliente, Carro, Matricula, Data, Hora, Valor, id_Cliente,
                            EstadoTransacao, Nome_Cliente, Anulada, LancadaNaTesouraria)
            '                 1                 2    3          4       5            6    7         8           9              10         11          12           13

        Next
        Tabela.ClearSelection()

        ' Buttons are set before the rows are painted. With the selection just cleared, the call
        ' leaves the button states as they were until a cell is clicked.
        PREPARAR_VISIBILIDADE_DOS_BOTOES()
        PINTAR_TABELA_INSERCAO()
    End Sub

    Private Sub Carregar_Tabela_por_Apelido_do_cliente()

    End Sub

    Private Sub ADICIONAR_PECAS()
        ' Parts can be added only while the cash register's state reads "Aberto". Otherwise a
        ' message box is shown and nothing else happens.
        If NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoEmPortugues = "Aberto" Then

            Dim Frm = New frm013AddPecas
            ' Reads the first selected row, so at least one row must be selected, or
            ' SelectedRows.Item(0) throws.
            Dim IdVenda As String = Tabela.SelectedRows.Item(0).Cells(1).Value
            Dim ClienteNome As String = Tabela.SelectedRows.Item(0).Cells(8).Value
            Dim ClienteId As String = Tabela.SelectedRows.Item(0).Cells(10).Value

            Frm.rodapeEhProforma.Text = rodapeEhProForma.Text
            Frm.rodapeCodigoVendaServico.Text = IdVenda
            Frm.ShowDialog()
            ' Reloads after the modal dialog closes so that the grid shows what the dialog
            ' changed.
            Carregar_Tabela()
        Else
            Dim Mensagem As String = "Não foi pssível iniciar a venda." & "Tente novamente"
            MessageBox.Show(Mensagem, "Controlo do caixa!", MessageBoxButtons.OK, MessageBoxIcon.Hand)

        End If
    End Sub
    Private Sub INICIAR_VENDA(ByVal Data50 As Date)

    End Sub


    Private Sub Fz013MenuPSMecanica_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The stored screen setting chooses the grid's starting column sizing.
        ' selectorAjustarTabela can later switch it.
        If NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda = True Then
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        End If


        ' The debug footer holding the hidden proforma and cash-register fields is shown only in
        ' test mode.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        rodapeCodigoCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa
        ' Setting the pickers can fire their ValueChanged handlers, and each of those reloads the
        ' grid before the explicit load below.
        textoDataInicio.Value = Now.Date.Date
        textoDataFim.Value = Now.Date.Date
        Carregar_Tabela()
    End Sub


    Private Sub selectorMostraDeTodos_CheckedChanged(sender As Object, e As EventArgs) Handles selectorMostraDeTodos.CheckedChanged
        Carregar_Tabela()
    End Sub

    Private Sub PREPARAR_VISIBILIDADE_DOS_BOTOES()
        ' Acts only when exactly one row is selected. If no row or several rows are selected, the
        ' buttons keep their current state.
        If Tabela.SelectedRows.Count = 1 Then
            Dim EstadoNormal As String = Tabela.SelectedRows.Item(0).Cells(9).Value
            Dim operacaoInserida As String = Tabela.SelectedRows.Item(0).Cells(11).Value
            ' An annulled row ("True" in cell 11) disables editing and annulment. Otherwise a
            ' confirmed row ("Sim") blocks only editing and still allows annulment.
            If Not CBool(operacaoInserida) Then
                If UCase(EstadoNormal) = "SIM" Then
                    opcaoEditar.Enabled = False
                    Button3.Enabled = False
                Else
                    opcaoEditar.Enabled = True
                    Button3.Enabled = True
                End If
                botaoAnular.Enabled = True
            Else
                opcaoEditar.Enabled = False
                Button3.Enabled = False
                botaoAnular.Enabled = False
            End If
        End If
    End Sub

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

    Private Sub RichTextBox1_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox1.TextChanged
        Carregar_Tabela_por_Apelido_do_cliente()
    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles botaoNovo.Click
        Dim frm As New frmDadosDoCarrdo()
        frm.rodapeEhProforma.Text = rodapeEhProForma.Text
        frm.rodapeCodigoCaixa.Text = rodapeCodigoCaixa.Text
        ' "Novo" tells the vehicle-data dialog to create a record instead of opening an existing
        ' sale. The proforma flag and the cash-register code are passed through the footer text
        ' boxes.
        frm.rodapeIdVenda.Text = "Novo"
        frm.ShowDialog()
        Carregar_Tabela()
    End Sub

    Private Sub selectorAjustarTabela_CheckedChanged(sender As Object, e As EventArgs) Handles selectorAjustarTabela.CheckedChanged
        If selectorAjustarTabela.Checked = True Then
            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else

            Tabela.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        End If

    End Sub

    Private Sub ANULAR_FACTURA()

    End Sub
    Private Sub EDITAR()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        EDITAR()
    End Sub

    Private Sub opcaoEditar_Click(sender As Object, e As EventArgs) Handles opcaoEditar.Click
        EDITAR()
    End Sub

    Private Sub botaoAnular_Click(sender As Object, e As EventArgs) Handles botaoAnular.Click
        ANULAR_FACTURA()
    End Sub

    Private Sub botaoRelatorio_Click(sender As Object, e As EventArgs) Handles botaoRelatorio.Click
        Dim Frm As New frm013RelatorioDoCaixa()
        ' The report always opens for the "PSMecanica" activity with proforma "False", whatever
        ' this form's own proforma footer holds.
        Frm.rodapeActividade.Text = "PSMecanica"
        Frm.rodapeEhProforma.Text = "False"
        Frm.ShowDialog()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        EDITAR()
    End Sub
End Class
