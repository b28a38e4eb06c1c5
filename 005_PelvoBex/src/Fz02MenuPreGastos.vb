' Lists the budgeted income and expense lines for a chosen year, month and nature in a grid, and
' totals them by operation. It lets the user add, delete or authorize a line. Every filter change,
' closed dialog or successful delete ends in CARREGAR_TABELA_GERAL, which refetches the rows,
' refills and recolours the grid and clears the selection, so edit and delete stay disabled until
' a row is clicked. The reload reads year and month from the footer labels rodapeAno and
' rodapeMes, so the combos write into those labels before reloading. Edit, delete and authorize
' read the selected row by fixed cell index, relying on the column order set in the fill.
Imports Lanrobex
Imports Torvalor

Public Class Fz02MenuPreGastos

    ''' <summary>
    ''' Both instances are opened on the same connection string when the form is created; gg serves
    ''' the listing in CARREGAR_TABELA_GERAL and zz the delete in EXCLUIR_GASTO.
    ''' </summary>
    Dim gg As New PreGastos(dalbenia.String_de_Conexao)
    Dim zz As New PreGastos(dalbenia.String_de_Conexao)
    
    ''' <summary>
    ''' Colours a row's text green when its column 8 flag, filled from FoiaAutorizado, converts to
    ''' True, and black otherwise; the cell value is converted to Boolean implicitly.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()
        Dim linha As New DataGridViewCellStyle
        For I = 0 To tabelaProdutos.Rows.Count - 1
            Dim cor As Color = Color.Black
            Dim cor2 As Color = Color.Black
            Dim x As Boolean = tabelaProdutos.Rows(I).Cells(8).Value
            If x = True Then
                cor2 = Color.Green
            Else
                cor2 = Color.Black
            End If
            ' Only columns 0 to 8 are recoloured; the automatic flag and activity columns 9 to 11
            ' keep their default colour.
            tabelaProdutos.Rows(I).Cells(0).Style.ForeColor = cor2
            tabelaProdutos.Rows(I).Cells(1).Style.ForeColor = cor2
            tabelaProdutos.Rows(I).Cells(2).Style.ForeColor = cor2
            tabelaProdutos.Rows(I).Cells(3).Style.ForeColor = cor2
            tabelaProdutos.Rows(I).Cells(4).Style.ForeColor = cor2
            tabelaProdutos.Rows(I).Cells(5).Style.ForeColor = cor2
            tabelaProdutos.Rows(I).Cells(6).Style.ForeColor = cor2
            tabelaProdutos.Rows(I).Cells(7).Style.ForeColor = cor2
            tabelaProdutos.Rows(I).Cells(8).Style.ForeColor = cor2
        Next
    End Sub
    ''' <summary>
    ''' Maps the nature combo case-insensitively: "Receitas" becomes "Entrada", "Despesas" becomes
    ''' "Saída", and any other text, empty included, becomes "Todas".
    ''' </summary>
    Private Sub CARREGAR_TABELA_GERAL()
        Dim Naturezx As String = comboNatureza.Text
        If UCase(comboNatureza.Text) = "RECEITAS" Then
            Naturezx = "Entrada"
        ElseIf UCase(comboNatureza.Text) = "DESPESAS" Then
            Naturezx = "Saída"
        Else
            Naturezx = "Todas"
        End If
        ' Year and month come from the footer labels, not the combos; a label text that is not
        ' numeric makes these implicit conversions throw.
        Dim AnoC As Integer = rodapeAno.Text
        Dim mesc As Integer = rodapeMes.Text
        Dim xListacategoria As New List(Of PreGastos)
        xListacategoria = gg.LISTAR_TODOS_GASTOS(Naturezx, AnoC, mesc)

        ' Clearing first makes a reload replace the rows rather than append to them.
        tabelaProdutos.Rows.Clear()
        Dim Contador As Integer = 0
        Dim TotalDespezas As Double = 0
        Dim TotalReceitas As Double = 0
        For Each linhax As PreGastos In xListacategoria
            ' Rows are numbered from 1 in the order the list returns them, and the number is
            ' passed to the converter with length 2.
            Contador = Contador + 1
            Dim ContadorString As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador, 2)
            Dim Codigo_Categoria As String = linhax.Codigo_CGasto
            Dim Descricao_Categoria As String = linhax.Descricao
            Dim Valor As String = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(linhax.Valor, False, "AOA", 4)
            Dim Data As String = linhax.Data_Gasto
            Dim Operacao As String = linhax.Operacao
            Dim TipoGasto As String = linhax.Nome_Categoria
            Dim Estado As String = linhax.EstadodeExecussao
            ' Totals add the raw numeric value, not the formatted text. Any operation other than
            ' "Entrada", in any letter case, counts as expense, so "Entrada" 100 plus "Saída" 40
            ' gives receipts 100 and expenses 40.
            If UCase(linhax.Operacao) = "ENTRADA" Then
                TotalReceitas = TotalReceitas + linhax.Valor

            Else
                TotalDespezas = TotalDespezas + linhax.Valor

            End If

            ' Column order that the other routines index by: 0 counter, 1 code, 2 date, 3
            ' formatted value, 4 operation, 5 category, 6 description, 7 state, 8 authorized, 9
            ' automatic, 10 activity name, 11 activity code.
            tabelaProdutos.Rows.Add(ContadorString, Codigo_Categoria, Data, Valor, Operacao, TipoGasto, Descricao_Categoria, Estado, linhax.FoiaAutorizado, linhax.FoiFeitoAutomaticamente, linhax.NomeActividade, linhax.CodigoActividade)

        Next

        ' Totals pass True as the second formatting argument, while the per-row values above pass
        ' False.
        legendaDespesas.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(TotalDespezas, True, "AOA", 4)
        legendaReceitas.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(TotalReceitas, True, "AOA", 4)
        ' Recolouring must follow the fill, since it reads column 8 of the rows just added.
        PINTAR_TABELA_INSERCAO()

        ' Clearing the selection before refreshing the buttons leaves edit and delete disabled
        ' after every reload.
        tabelaProdutos.ClearSelection()
        PREPARAR_VISIBILIDADE_DOS_BOTOES1()
    End Sub
    ''' <summary>
    ''' Appends each year returned by AnoEconomico to the year combo without clearing it first; the
    ''' shown code calls this only once, at load.
    ''' </summary>
    Private Sub LISTAR_ANOS_ECONOMICOS()
        Dim anoEconomico As New AnoEconomico(dalbenia.String_de_Conexao)
        Dim ListadeAnos As New List(Of Integer)
        ListadeAnos = anoEconomico.LISTAR_NOMES()
        For Each Anox As Integer In ListadeAnos
            comboAno.Items.Add(Anox)

        Next
    End Sub
    Private Sub EDITAR_GASTO()
        If tabelaProdutos.SelectedRows.Count = 1 Then
            Dim CodigoInserido As String = tabelaProdutos.SelectedRows(0).Cells(1).Value
            Dim EstadoGasto As String = UCase(tabelaProdutos.SelectedRows(0).Cells(7).Value)
            Dim FoiGeradoAuto As String = CBool(tabelaProdutos.SelectedRows(0).Cells(9).Value)
            If FoiGeradoAuto = False Then
                If EstadoGasto = "EM CURSO" Then
                    Dim DESTINO As String = tabelaProdutos.SelectedRows(0).Cells(4).Value
                    Dim Entidade As String = ""

                    ' Same rule as ADD_NOVO_RESUMIDO: "Entrada" or "E" in any case gives
                    ' "Cliente", anything else "Fornecedor".
                    If UCase(DESTINO) = "ENTRADA" Or UCase(DESTINO) = "E" Then
                        Entidade = "Cliente"
                    Else
                        Entidade = "Fornecedor"
                    End If
                Else
                    Dim msg As String = "Não é possível editar este registo."
                    Dim msg2 As String = "Porque este gasto já foi autorizado."
                    Dim msgtotal As String = msg & vbCrLf & msg2
                    MessageBox.Show(msgtotal, "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                ' Manual rows reload the grid in either state, which also clears the selection.
                CARREGAR_TABELA_GERAL()

            Else
                Dim NomedoProcedimento As String = tabelaProdutos.SelectedRows(0).Cells(10).Value
                Dim CodigoProcedimento As String = tabelaProdutos.SelectedRows(0).Cells(11).Value
                Dim msg1 As String = "Este registo foi criado automáticamente e não pode ser editado!" & vbCrLf
                Dim msg3 As String = "Foi gerado através de: [" & NomedoProcedimento & " Nº " & CodigoProcedimento & "]"
                Dim msgTotal As String = msg1 & msg3 & vbCrLf & vbCrLf
                MessageBox.Show(msgTotal, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Else
            Dim msg As String = "Por favor seleccione um registo para editar!"""
            MessageBox.Show(msg, "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub EXCLUIR_GASTO()
        If tabelaProdutos.SelectedRows.Count = 1 Then

            ' EstadoGasto holds the row's code from column 1, and that code is what the delete
            ' call receives.
            Dim EstadoGasto As String = tabelaProdutos.SelectedRows(0).Cells(1).Value
            Dim Efectivo As String = CBool(tabelaProdutos.SelectedRows(0).Cells(8).Value)
            If Efectivo = False Then
                Dim FoiGeradoAuto As Boolean = CBool(tabelaProdutos.SelectedRows(0).Cells(9).Value)
                If FoiGeradoAuto = False Then

                    Dim msgc As String = "Tem certeza de que deseja excluir este registo?"
                    If MessageBox.Show(EU2.Adjectivo & msgc, "Confirmação de exclusão!", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
                        ' A True result reloads the grid. A False result leaves the grid and
                        ' selection untouched so the user can retry.
                        Dim RespostaProc As Boolean = zz.EXCLUIR_PARA_DEFINITIVAMENTE1(EstadoGasto)
                        If RespostaProc = True Then
                            Dim msg As String = "Registo ecluído com sucesso!"
                            MessageBox.Show(msg, "JALNEVAN/Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            CARREGAR_TABELA_GERAL()
                        Else
                            Dim msg As String = "Não foi possível excluir o registo!" & vbCrLf & "Seleccione-o e tente novamente."
                            MessageBox.Show(msg, "JALNEVAN/Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        End If
                    End If
                Else
                    Dim NomedoProcedimento As String = tabelaProdutos.SelectedRows(0).Cells(10).Value
                    Dim CodigoProcedimento As String = tabelaProdutos.SelectedRows(0).Cells(11).Value
                    Dim msg1 As String = "Este registo foi criado automáticamente e não pode ser excluído!" & vbCrLf
                    Dim msg3 As String = "Foi gerado através de: [" & NomedoProcedimento & " Nº " & CodigoProcedimento & "]"
                    Dim msg4 As String = "Para excluir, terá que anular o respectivo " & NomedoProcedimento & " Nº " & CodigoProcedimento & "]"
                    Dim msgTotal As String = msg1 & msg3 & vbCrLf & vbCrLf & msg4
                    MessageBox.Show(msgTotal, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                Dim msg As String = "Não é possível excluir este registo!"
                Dim msg2 As String = "Porque já foi efectivado."
                Dim msgtotal As String = msg & vbCrLf & msg2
                MessageBox.Show(msgtotal, "Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Else
            Dim msg As String = "Por favor seleccione um registo para Excluir!"""
            MessageBox.Show(msg, "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub
  
    ''' <summary>
    ''' Footer labels start at the current year and month, so the first load shows the current
    ''' month. The year combo is filled before the first reload.
    ''' </summary>
    Private Sub Fz02MenuPreGastos_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        rodapeAno.Text = Now.Year
        rodapeMes.Text = Now.Month
        comboAno.Text = Now.Year
        LISTAR_ANOS_ECONOMICOS()

        ' A display setting may switch the grid to fit displayed cells from the start; the
        ' selectorAjustarTela switch can change this later.
        If NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda = True Then
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        End If

        CARREGAR_TABELA_GERAL()
        CONTROLO_DE_VISIBILIDADE()
    End Sub

    Private Sub CONTROLO_DE_VISIBILIDADE()

    End Sub

    ''' <summary>
    ''' Edit and delete, as buttons and as menu items, are enabled together only when exactly one
    ''' row is selected; runs after each reload and each cell click.
    ''' </summary>
    Private Sub PREPARAR_VISIBILIDADE_DOS_BOTOES1()
        If tabelaProdutos.SelectedRows.Count = 1 Then
            botaoEditar.Enabled = True
            itemEditarregisto.Enabled = True
            botaoExcluir.Enabled = True
            itemExcluirRegisto.Enabled = True
        Else
            botaoEditar.Enabled = False
            itemEditarregisto.Enabled = False
            botaoExcluir.Enabled = False
            itemExcluirRegisto.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' "Entrada" or "E" in any case sets up a customer receipt; any other value, "Saída" included,
    ''' a supplier expense. Both branches overwrite the "Vazio" start values.
    ''' </summary>
    Private Sub ADD_NOVO_RESUMIDO(ByVal Operacao50 As String)
        Dim Tipo As String = "Vazio"
        Dim TituloDaJenela As String = "Vazio"
        Dim msg6 As String = "Vazio"

        If UCase(Operacao50) = "ENTRADA" Or UCase(Operacao50) = "E" Then
            Tipo = "Cliente"
            TituloDaJenela = "JALNEVAN/Registo de receitas"
            msg6 = "Cliente:"
        Else
            Tipo = "Fornecedor"
            TituloDaJenela = "JALNEVAN/Registo de despesas"
            msg6 = "Fornecedor:"
        End If

        ' The budget's line is entered in the treasury's entry form, which records an "Entrada" or
        ' "Saída" as a line of this month's budget.
        Dim F = New frmCompras
        ' Fields are set before ShowDialog, and ShowDialog blocks, so the reload at the end runs
        ' only after the dialog closes and sees what it saved.
        F.rodapeCodigoCompra.Text = "Novo"
        F.rodapeOperacao.Text = Operacao50
        F.rodapeEntidade.Text = Tipo
        F.Label6.Text = msg6
        F.Text = TituloDaJenela
        F.ShowDialog()
        CARREGAR_TABELA_GERAL()
    End Sub
     
    ''' <summary>
    ''' Manual refresh through the same path as every other reload.
    ''' </summary>
    Private Sub RecarregarTabelaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RecarregarTabelaToolStripMenuItem.Click
        CARREGAR_TABELA_GERAL()
    End Sub

    ''' <summary>
    ''' Button and menu item for each kind pass the same operation text that the grid shows in
    ''' column 4.
    ''' </summary>
    Private Sub botaoAddReceita_Click(sender As System.Object, e As System.EventArgs) Handles botaoAddReceita.Click
        ADD_NOVO_RESUMIDO("Entrada")
    End Sub

    Private Sub botaoAddDespesa_Click(sender As System.Object, e As System.EventArgs) Handles botaoAddDespesa.Click
        ADD_NOVO_RESUMIDO("Saída")
    End Sub

    Private Sub itemNovaReceita_Click(sender As System.Object, e As System.EventArgs) Handles itemNovaReceita.Click
        ADD_NOVO_RESUMIDO("Entrada")
    End Sub

    Private Sub itemNovaDespesa_Click(sender As System.Object, e As System.EventArgs) Handles itemNovaDespesa.Click
        ADD_NOVO_RESUMIDO("Saída")
    End Sub

    Private Sub botaoExcluir_Click(sender As System.Object, e As System.EventArgs) Handles botaoExcluir.Click
        EXCLUIR_GASTO()
    End Sub

    Private Sub botaoEditar_Click(sender As System.Object, e As System.EventArgs) Handles botaoEditar.Click
        EDITAR_GASTO()
    End Sub

    ''' <summary>
    ''' Any cell click re-evaluates the selection count, enabling or disabling edit and delete.
    ''' </summary>
    Private Sub tabelaProdutos_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles tabelaProdutos.CellClick
        PREPARAR_VISIBILIDADE_DOS_BOTOES1()
    End Sub

    Private Sub itemEditarregisto_Click(sender As System.Object, e As System.EventArgs) Handles itemEditarregisto.Click
        EDITAR_GASTO()
    End Sub

    Private Sub itemExcluirRegisto_Click(sender As System.Object, e As System.EventArgs) Handles itemExcluirRegisto.Click
        EXCLUIR_GASTO()
    End Sub

    ''' <summary>
    ''' Opens the categories modally; the grid is not reloaded when it closes.
    ''' </summary>
    Private Sub botaoCotegoria_Click(sender As System.Object, e As System.EventArgs) Handles botaoCotegoria.Click
        Dim F00 As New F00MenuCategoriaGasto
        F00.ShowDialog()
    End Sub

    Private Sub botaoRelatorios_Click(sender As System.Object, e As System.EventArgs) Handles botaoRelatorios.Click
        Dim F00 As New FrmPreGastoRelatorio
        F00.ShowDialog()
    End Sub

    ''' <summary>
    ''' Checked fits columns to the displayed cells; unchecked turns automatic sizing off.
    ''' </summary>
    Private Sub selectorAjustarTela_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles selectorAjustarTela.CheckedChanged
        If selectorAjustarTela.Checked = True Then
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        End If
    End Sub

    ''' <summary>
    ''' Copies the chosen year into the footer label that the reload reads. With no selected item
    ''' the label keeps its value, but the grid still reloads.
    ''' </summary>
    Private Sub comboAno_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboAno.SelectedIndexChanged
        If comboAno.SelectedItem IsNot Nothing Then
            rodapeAno.Text = comboAno.SelectedItem.ToString
        End If
        CARREGAR_TABELA_GERAL()
    End Sub

    ''' <summary>
    ''' Any exception while mapping the month name or reloading the grid is shown to the user. In
    ''' that case the footer month keeps its previous value.
    ''' </summary>
    Private Sub comboMes_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboMes.SelectedIndexChanged
        ' Captured before the mapping because the label is overwritten before the reload, which
        ' may still throw.
        Dim mesAnterior As String = rodapeMes.Text
        Try
            Dim mesNumero As Integer = BUSCAR_NUMERO_APARTIR_DO_NOME(comboMes.Text)
            rodapeMes.Text = mesNumero
            CARREGAR_TABELA_GERAL()
        Catch ex As Exception
            rodapeMes.Text = mesAnterior
            MessageBox.Show(ex.Message, "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Changing the nature only changes the filter computed at the top of the reload.
    ''' </summary>
    Private Sub comboNatureza_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboNatureza.SelectedIndexChanged
        CARREGAR_TABELA_GERAL()
    End Sub

    ''' <summary>
    ''' Authorizes only a single selected row not yet authorized (column 8) whose operation is not
    ''' "Entrada". It creates a withdrawal order from the row's code, passing the current user name
    ''' in both user arguments. Success opens the order's form on the returned code, then reloads
    ''' the grid once that form closes.
    ''' </summary>
    Private Sub AUTORIZAR_DESPEZA()
        If tabelaProdutos.SelectedRows.Count = 1 Then
            Dim CodigoInserido As String = tabelaProdutos.SelectedRows(0).Cells(1).Value
            Dim Efectivo As Boolean = tabelaProdutos.SelectedRows(0).Cells(8).Value
            If Efectivo = False Then
                Dim Natureza As String = tabelaProdutos.SelectedRows(0).Cells(4).Value
                ' Receipts are refused because only expenses generate a payment order; "Saída" and
                ' any other operation pass.
                If UCase(Natureza) <> "ENTRADA" Then
                    'iniciar a parte do saque 
                    Dim CodigoMovimento As String
                    Dim PGS As New OrdemDeSaque(dalbenia.String_de_Conexao)
                    CodigoMovimento = PGS.ADICIONAR_A_PARTIR_DE_UM_PRE_GASTO(CodigoInserido, EU2.USER_NAME, EU2.USER_NAME)
                    ' Success means a returned code of at least two characters: "" or a single
                    ' character falls to the error message, while a code such as "A1" passes.
                    If CodigoMovimento <> "" And CodigoMovimento.Length > 1 Then
                        Dim msg As String = "A despesa foi autorizada!"
                        MessageBox.Show(msg, "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Dim rodape As New FrtOrdemSaqueFicha
                        rodape.rodapeCodigoSaque.Text = CodigoMovimento
                        rodape.ShowDialog()
                        CARREGAR_TABELA_GERAL()
                    Else
                        Dim msg As String = "Por favor seleccione um registo!"
                        MessageBox.Show(msg, "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End If
                Else
                    Dim msg As String = "Seleccionou uma receita!" & vbCrLf & "A receita não pode gerar Ordem de pagamento."
                    Dim msg2 As String = "Para gerar ordem de pagamento, seleccione uma despesa".ToString
                    Dim msgfinal As String = msg & vbCrLf & vbCrLf & msg2
                    MessageBox.Show(msgfinal, "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                Dim msg As String = "Esta despesa já foi autorizada!" & vbCrLf & "Uma ordem de saque foi gerada."
                Dim msg2 As String = "Seleccione uma despesa não autorizada".ToString
                Dim msgfinal As String = msg & vbCrLf & vbCrLf & msg2
                MessageBox.Show(msgfinal, "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Else
            Dim msg As String = "Por favor seleccione um registo!"""
            MessageBox.Show(msg, "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


    End Sub
    ''' <summary>
    ''' Both approve buttons run the same authorization routine.
    ''' </summary>
    Private Sub botaoAprovar2_Click(sender As System.Object, e As System.EventArgs) Handles botaoAprovar2.Click
        AUTORIZAR_DESPEZA()
    End Sub

    ''' <summary>
    ''' Same routine as botaoAprovar2, so both buttons apply the same selection checks.
    ''' </summary>
    Private Sub botaoAprovar_Click(sender As System.Object, e As System.EventArgs) Handles botaoAprovar.Click
        AUTORIZAR_DESPEZA()

    End Sub
End Class
