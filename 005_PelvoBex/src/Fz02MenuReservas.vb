''' <summary>
''' Shows every reservation in a grid, colours one status column by the reservation state, and lets
''' the user annul the selected reservation. Load, the reload menu item, both date pickers and the
''' operation combo all call CARREGAR_TABELA_GERAL, which rebuilds the rows from the shared gg
''' object and then calls PINTAR_TABELA_INSERCAO, so the colouring depends on the column order set
''' when rows are added. Annulling goes through the cash check, a single-row selection and a
''' confirmation before calling gg, then reloads the grid. The category combo is refilled from
''' whatever text the operation combo holds.
''' </summary>
Public Class Fz02MenuReservas
    ''' <summary>
    ''' Shared reservation data object, built once per form with the connection string and used both
    ''' for listing and for annulling.
    ''' </summary>
    Dim gg As Lanrobex.Reserva = New Lanrobex.Reserva(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Private Sub PINTAR_TABELA_INSERCAO()
        Dim estiloCelula As New DataGridViewCellStyle()
        For n = 0 To tabelaProdutos.Rows.Count - 1
            Dim Coluna_do_estado As Integer = 9
            Dim corFundoColuna As Color = Color.Black
            Dim corFonteColuna As Color = Color.Black

            ' Column 9 holds EstadoDaReservaPT, given the order of Rows.Add in
            ' CARREGAR_TABELA_GERAL, so a change to that order breaks this lookup.
            Dim Estado_de_registo As String = tabelaProdutos.Rows(n).Cells(Coluna_do_estado).Value
            ' "E" gives green, "C" red and "P" black; any other value, including an empty cell,
            ' falls to purple.
            If Estado_de_registo = "E" Then
                corFonteColuna = Color.Green
            ElseIf Estado_de_registo = "C" Then
                corFonteColuna = Color.Red
            ElseIf Estado_de_registo = "P" Then
                corFonteColuna = Color.Black
            Else
                corFonteColuna = Color.Purple
            End If

            ' The colour lands on column 8, the room state, not on the state cell that was read; a
            ' row whose column 9 is "C" shows its room state in red.
            tabelaProdutos.Rows(n).Cells(8).Style.ForeColor = corFonteColuna
        Next
    End Sub
    Private Sub LISTAR_CATEGORIAS()
        Dim categ As Lanrobex.CategoriaGasto = New Lanrobex.CategoriaGasto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim LISTA_DE_CATEGORIAS As New List(Of String)
        ' Categories are filtered by the current operation text, and the combo is cleared first so
        ' repeated calls do not pile up duplicates.
        LISTA_DE_CATEGORIAS = categ.LISTAR_NOMES_DE_CATEGORIAS(comboOperacao.Text)
        comboCategoria.Items.Clear()
        For Each rumo In LISTA_DE_CATEGORIAS
            comboCategoria.Items.Add(rumo)
        Next
    End Sub
    Private Sub CARREGAR_TABELA_GERAL()

        Dim operacao As String = "Todos"

        Dim LISTAR_Reserva As New List(Of Lanrobex.Reserva)
        LISTAR_Reserva = gg.LISTAR_TODAS_RESERVAS(operacao)

        ' Existing rows are removed before refilling, and the totals below stay at zero because
        ' nothing adds to them.
        tabelaProdutos.Rows.Clear()
        Dim Contador As Integer = 0
        Dim Total_Entrada As Double = 0
        Dim Total_Saidas As Double = 0
        For Each pro In LISTAR_Reserva
            Contador += 1

            ' Contador starts at 1 for the first reservation, so the displayed number is the row's
            ' position in the returned list.
            Dim Numero = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador, 2)
            Dim CodigoReserva = pro.CodigoReserva
            Dim NomeCliente = pro.NomeCliente
            Dim DataHoraEntrada As String = pro.DataHoraEntrada
            Dim DataHoraSaida As String = pro.DataHoraSaida
            Dim DataRegisto As String = pro.DataRegisto

            Dim ValorTotal = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(pro.PrecoTotalDaReserva, True, "AOA", 2)
            Dim ValorAdiantado As String = pro.ValorAdiantado
            Dim EstadoReserva = pro.EstadoDaReservaPT

            Dim NomeQuarto = pro.NomeQuarto
            Dim EstadoQuarto = pro.EstadoFormatadoPT

            ' The argument order here defines the column indexes used elsewhere: 1 is the
            ' reservation code, 2 the registration date, 8 the room state and 9 the reservation
            ' state.
            tabelaProdutos.Rows.Add(Numero, CodigoReserva, DataRegisto, NomeQuarto, NomeCliente, DataHoraEntrada, DataHoraSaida, ValorTotal, EstadoQuarto, EstadoReserva)
        Next
        ' Colouring must follow the loop because it reads the cell values just added.
        PINTAR_TABELA_INSERCAO()
        ' No row starts selected, so annulling always needs an explicit pick by the user.
        tabelaProdutos.ClearSelection()
    End Sub

    Private Sub IR_PARA_ANULAR_RESERVA()
        ' FAÇO A VERIFICACAO DE CAIXA
        If VERIFICAR_E_VALIDAR_CAIXA() Then

            ' Exactly one row is required; none or several fall to the error message below.
            If tabelaProdutos.SelectedRows.Count = 1 Then
                ' The reservation code in column 1 is what EXCLUIR_PARA_RECICLAGEM receives as the
                ' identifier.
                Dim ID_da_reserva As String = tabelaProdutos.SelectedRows(0).Cells(1).Value
                Dim ___Data_Ano_mes_dia = DateAndTime.Now.Date.Date ' Melhor assim para nao ter horas
                Dim __Data_da_cortesia As Date = tabelaProdutos.SelectedRows(0).Cells(2).Value

                Dim Mensagem As String = EU2.Adjectivo + "Tem certeza de que deseja ANULAR esta reserva?"

                If MessageBox.Show(Mensagem, "Confirmação de restauro!", MessageBoxButtons.YesNo) = DialogResult.Yes Then

                    Dim ok As Boolean = gg.EXCLUIR_PARA_RECICLAGEM(ID_da_reserva)
                    If ok Then
                        Dim ok_msg As String = "A RESERVA FOI ANULADA COM SUCESSO!"
                        MessageBox.Show(ok_msg, "JALNEVAN/Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)

                        ' Reloading after success refreshes the grid so the new state of the
                        ' annulled reservation is shown.
                        CARREGAR_TABELA_GERAL()
                    Else
                        Dim erro_msg As String = "Não foi possível anular a reserva!" + vbNewLine + "Seleccione-a e tente novamente."
                        MessageBox.Show(erro_msg, "JALNEVAN/Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                End If
            Else
                Dim Mensagem_do_porque_nao_eliminou As String = "Por favor seleccione um registo para Excluir!"""
                MessageBox.Show(Mensagem_do_porque_nao_eliminou, "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

    End Sub

    Private Sub Fz02MenuReservas_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The starting autosize mode comes from a global screen setting; selectorAjustarTela can
        ' switch it later.
        If NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda = True Then
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        End If

        CARREGAR_TABELA_GERAL()
        LISTAR_CATEGORIAS()

    End Sub

    Private Sub RecarregarTabelaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RecarregarTabelaToolStripMenuItem.Click
        CARREGAR_TABELA_GERAL()
    End Sub

    Private Sub botaoExcluir_Click(sender As System.Object, e As System.EventArgs) Handles botaoExcluir.Click
        IR_PARA_ANULAR_RESERVA()
    End Sub

    Private Sub itemExcluirRegisto_Click(sender As System.Object, e As System.EventArgs) Handles itemExcluirRegisto.Click
        IR_PARA_ANULAR_RESERVA()
    End Sub

    Private Sub textoData1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles textoData1.ValueChanged
        CARREGAR_TABELA_GERAL()
    End Sub

    Private Sub textoData2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles textoData2.ValueChanged
        CARREGAR_TABELA_GERAL()
    End Sub

    Private Sub comboOperacao_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboOperacao.SelectedIndexChanged
        CARREGAR_TABELA_GERAL()
        ' Changing the operation refreshes both the grid and the category list, since the
        ' categories depend on this combo's text.
        LISTAR_CATEGORIAS()
    End Sub

    Private Sub selectorAjustarTela_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles selectorAjustarTela.CheckedChanged
        If selectorAjustarTela.Checked = True Then
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        End If

    End Sub

End Class
