' Shows the revenue and expense lines of one monthly budget in two grids, with summary labels and
' colour coding; the budget is identified by the code held in rodapeCodigoOrcamento. On load it
' runs a budget-wide update through Lanrobex.RubricaDoOrcamento99 and then calls
' CARREGAR_TODAS_TABELAS. That routine fills the statistics labels and hidden footer fields first,
' then each grid. Each grid loader ends by painting its rows and its balance label, and the
' painting reads the footer fields, so statistics must be loaded before painting. Edit, add and
' delete actions open modal forms or call the data layer and then reload everything, while the two
' search boxes reload a single grid filtered by name.
Imports Torvalor

Public Class FrmTodasRubricas99
    ''' <summary>
    ''' List source reused by the four grid loaders, built once from the shared connection string;
    ''' the delete and update routines create their own instances instead.
    ''' </summary>
    Dim gg As New Lanrobex.RubricaDoOrcamento99(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    ''' <summary>
    ''' Colours each revenue row by the status text in column 6, then colours legendaSaldoEntradas
    ''' by the sign of the raw revenue balance kept in rodapeSaldoEntrada.
    ''' </summary>
    Private Sub PINTAR_RECEITAS()
        Dim newDataGridViewCellStyle As New DataGridViewCellStyle()

        For a = 0 To tabelaReceitas.Rows.Count() - 1


            Dim nova_cor As System.Drawing.Color = System.Drawing.Color.Black

            ' The comparison ignores case because of UCase: "nulo" gives green, "negativo" gives
            ' blue, and any other status, including an empty cell, gives red.
            Select Case UCase(tabelaReceitas.Rows(a).Cells(6).Value)

                Case "NULO"
                    nova_cor = System.Drawing.Color.Green

                Case "NEGATIVO"
                    nova_cor = System.Drawing.Color.Blue

                Case Else
                    nova_cor = System.Drawing.Color.Red


            End Select

            ' Only columns 0 to 6 are recoloured; column 7, the hidden category code, keeps its
            ' default style.
            tabelaReceitas.Rows(a).Cells(0).Style.ForeColor = nova_cor
            tabelaReceitas.Rows(a).Cells(1).Style.ForeColor = nova_cor
            tabelaReceitas.Rows(a).Cells(2).Style.ForeColor = nova_cor
            tabelaReceitas.Rows(a).Cells(3).Style.ForeColor = nova_cor
            tabelaReceitas.Rows(a).Cells(4).Style.ForeColor = nova_cor
            tabelaReceitas.Rows(a).Cells(5).Style.ForeColor = nova_cor
            tabelaReceitas.Rows(a).Cells(6).Style.ForeColor = nova_cor

        Next

        ' The footer holds the unnegated revenue balance written by CARREGAR_ESTATISTICA, while
        ' the visible label shows it negated; the text must convert to Double, so an empty footer
        ' would fail here.
        Dim SALDO_RECEITAS As Double = rodapeSaldoEntrada.Text

        ' A raw balance of -500 turns the label blue, +500 turns it red and 0 turns it green; the
        ' visible label would show 500 and -500 respectively because of the negation.
        If Not (SALDO_RECEITAS = 0) Then
            If SALDO_RECEITAS < 0 Then
                legendaSaldoEntradas.ForeColor = System.Drawing.Color.Blue
            Else

                legendaSaldoEntradas.ForeColor = System.Drawing.Color.Red

            End If
        Else
            legendaSaldoEntradas.ForeColor = System.Drawing.Color.Green
        End If

    End Sub

    ''' <summary>
    ''' Same as PINTAR_RECEITAS, but for expenses blue marks "POSITIVO" instead of "NEGATIVO" and
    ''' the sign test on the footer balance is reversed.
    ''' </summary>
    Private Sub PINTAR_DESPESAS()
        Dim newDataGridViewCellStyle As New DataGridViewCellStyle()

        For a = 0 To tabelaDespesas.Rows.Count() - 1


            Dim nova_cor As System.Drawing.Color = System.Drawing.Color.Black

            Select Case UCase(tabelaDespesas.Rows(a).Cells(6).Value)

                Case "NULO"
                    nova_cor = System.Drawing.Color.Green

                Case "POSITIVO"
                    nova_cor = System.Drawing.Color.Blue

                Case Else
                    nova_cor = System.Drawing.Color.Red


            End Select

            tabelaDespesas.Rows(a).Cells(0).Style.ForeColor = nova_cor
            tabelaDespesas.Rows(a).Cells(1).Style.ForeColor = nova_cor
            tabelaDespesas.Rows(a).Cells(2).Style.ForeColor = nova_cor
            tabelaDespesas.Rows(a).Cells(3).Style.ForeColor = nova_cor
            tabelaDespesas.Rows(a).Cells(4).Style.ForeColor = nova_cor
            tabelaDespesas.Rows(a).Cells(5).Style.ForeColor = nova_cor
            tabelaDespesas.Rows(a).Cells(6).Style.ForeColor = nova_cor



        Next


        ' rodapeSaldoSaida holds the expense balance unchanged, the same value shown in
        ' legendaSaldoSaidas, so the sign seen here matches the visible number.
        Dim SALDO_Despas As Double = rodapeSaldoSaida.Text

        ' A balance of 300 gives blue, -300 gives red and 0 gives green.
        If Not (SALDO_Despas = 0) Then
            If SALDO_Despas > 0 Then
                legendaSaldoSaidas.ForeColor = System.Drawing.Color.Blue
            Else

                legendaSaldoSaidas.ForeColor = System.Drawing.Color.Red

            End If
        Else
            legendaSaldoSaidas.ForeColor = System.Drawing.Color.Green
        End If

    End Sub

    ''' <summary>
    ''' Fetches all revenue lines of the current budget, rebuilds the grid from them, and then
    ''' paints it without refreshing the statistics, which relies on CARREGAR_TODAS_TABELAS having
    ''' already done that.
    ''' </summary>
    Private Sub CARREGAR_TABELA_DE_RECEITAS()

        Dim Categoria_Gasto As String = "Receita"
        Dim codigoDoOrcamento As String = rodapeCodigoOrcamento.Text
        Dim lista As New List(Of Lanrobex.RubricaDoOrcamento99)
        lista = gg.LISTAR_RUBRICAS_DESTE_ORCAMENTO(codigoDoOrcamento, Categoria_Gasto)

        ' Clearing first keeps a reload from appending duplicates to the rows already shown.
        tabelaReceitas.Rows.Clear()

        Dim Numero_d_linha As Integer = 0
        Dim Total_Despesas_Previstas As Double = 0
        Dim Total_Despesas_Executadas As Double = 0
        For Each Item As Lanrobex.RubricaDoOrcamento99 In lista
            ' Row counter starts at 1 for the first item and feeds the display number in column 0.
            Numero_d_linha += 1
            Dim Valor_Previsto As String
            Dim Valor_Realizado As String
            Dim Apelido_da_Rubrica As String
            Dim Numero_Da_Rubrica As String
            Dim Estada_da_Rubrica As String
            Dim Desvio As String
            Dim Codigo_da_Categoria_do_Gasto As String


            Numero_Da_Rubrica = Item.CodigoRubricaOrcamento
            Apelido_da_Rubrica = Item.ApelidoDaRubrica
            Codigo_da_Categoria_do_Gasto = Item.CodigoCategoriaGasto


            Valor_Previsto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Item.ValorPrevisto, False, "AOA", 4)
            Valor_Realizado = Converter.COLOCAR_NO_FORMATO_CLIENTE(Item.ValorRealizado, False, "AOA", 4)
            ' Revenue deviation is shown with its sign flipped: a residual of 200 appears as -200,
            ' unlike the expense grid, which shows it unchanged.
            Desvio = Converter.COLOCAR_NO_FORMATO_CLIENTE(Item.ValorResidual * -1, False, "AOA", 4)
            Estada_da_Rubrica = Item.EstadoPT

            ' Row counter is formatted by the shared conversion helper with argument 2 for display
            ' in column 0.
            Dim ContarLinha_String As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Numero_d_linha, 2)

            ' Column order matters elsewhere: column 1 is the rubric code used by edit and delete,
            ' column 6 the status used by painting, and column 7 the category code used by the
            ' detail views.
            tabelaReceitas.Rows.Add(ContarLinha_String, Numero_Da_Rubrica, Apelido_da_Rubrica, Valor_Previsto, Valor_Realizado, Desvio, Estada_da_Rubrica, Codigo_da_Categoria_do_Gasto)
        Next

        ' Leaves no row selected after a reload, so edit, delete and detail actions show their
        ' warning until the user picks a row.
        tabelaReceitas.ClearSelection()

        ' Painting must follow the row adds because it walks the rows just inserted.
        PINTAR_RECEITAS()
    End Sub
    ''' <summary>
    ''' Like CARREGAR_TABELA_DE_RECEITAS, but the query also takes the search text; runs on every
    ''' keystroke in textoPesquisaReceita.
    ''' </summary>
    Private Sub CARREGAR_TABELA_DE_RECEITAS_POR_NOME()

        Dim Categoria_Gasto As String = "Receita"
        Dim codigoDoOrcamento As String = rodapeCodigoOrcamento.Text
        Dim Nome As String = textoPesquisaReceita.Text
        Dim lista As New List(Of Lanrobex.RubricaDoOrcamento99)
        lista = gg.LISTAR_RUBRICAS_DESTE_ORCAMENTO_POR_NOME(codigoDoOrcamento, Categoria_Gasto, Nome)

        tabelaReceitas.Rows.Clear()

        Dim Numero_d_linha As Integer = 0
        Dim Total_Despesas_Previstas As Double = 0
        Dim Total_Despesas_Executadas As Double = 0
        For Each Item As Lanrobex.RubricaDoOrcamento99 In lista
            Numero_d_linha += 1
            Dim Valor_Previsto As String
            Dim Valor_Realizado As String
            Dim Apelido_da_Rubrica As String
            Dim Numero_Da_Rubrica As String
            Dim Estada_da_Rubrica As String
            Dim Desvio As String
            Dim Codigo_da_Categoria_do_Gasto As String


            Numero_Da_Rubrica = Item.CodigoRubricaOrcamento
            Apelido_da_Rubrica = Item.ApelidoDaRubrica
            Codigo_da_Categoria_do_Gasto = Item.CodigoCategoriaGasto


            Valor_Previsto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Item.ValorPrevisto, False, "AOA", 4)
            Valor_Realizado = Converter.COLOCAR_NO_FORMATO_CLIENTE(Item.ValorRealizado, False, "AOA", 4)
            Desvio = Converter.COLOCAR_NO_FORMATO_CLIENTE(Item.ValorResidual * -1, False, "AOA", 4)
            Estada_da_Rubrica = Item.EstadoPT

            Dim ContarLinha_String As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Numero_d_linha, 2)

            tabelaReceitas.Rows.Add(ContarLinha_String, Numero_Da_Rubrica, Apelido_da_Rubrica, Valor_Previsto, Valor_Realizado, Desvio, Estada_da_Rubrica, Codigo_da_Categoria_do_Gasto)
        Next

        tabelaReceitas.ClearSelection()
        ' Refreshes every summary label and footer before painting, so the footer balance read by
        ' PINTAR_RECEITAS is current.
        CARREGAR_ESTATISTICA()
        PINTAR_RECEITAS()
    End Sub
    ''' <summary>
    ''' Expense counterpart of CARREGAR_TABELA_DE_RECEITAS, with category "Despesa" and the same
    ''' column layout.
    ''' </summary>
    Private Sub CARREGAR_TABELA_DE_DESPESAS()

        Dim Categoria_Gasto As String = "Despesa"
        Dim codigoDoOrcamento As String = rodapeCodigoOrcamento.Text
        Dim lista As New List(Of Lanrobex.RubricaDoOrcamento99)
        lista = gg.LISTAR_RUBRICAS_DESTE_ORCAMENTO(codigoDoOrcamento, Categoria_Gasto)

        tabelaDespesas.Rows.Clear()

        Dim Numero_d_linha As Integer = 0
        Dim Total_Despesas_Previstas As Double = 0
        Dim Total_Despesas_Executadas As Double = 0
        For Each Item As Lanrobex.RubricaDoOrcamento99 In lista
            Numero_d_linha += 1
            Dim Valor_Previsto As String
            Dim Valor_Realizado As String
            Dim Apelido_da_Rubrica As String
            Dim Numero_Da_Rubrica As String
            Dim Estada_da_Rubrica As String
            Dim Desvio As String
            Dim Codigo_da_Categoria_do_Gasto As String

            Numero_Da_Rubrica = Item.CodigoRubricaOrcamento
            Codigo_da_Categoria_do_Gasto = Item.CodigoCategoriaGasto
            Apelido_da_Rubrica = Item.ApelidoDaRubrica


            Valor_Previsto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Item.ValorPrevisto, False, "AOA", 4)
            Valor_Realizado = Converter.COLOCAR_NO_FORMATO_CLIENTE(Item.ValorRealizado, False, "AOA", 4)
            ' Expense deviation is not negated: a residual of 200 is shown as 200.
            Desvio = Converter.COLOCAR_NO_FORMATO_CLIENTE(Item.ValorResidual, False, "AOA", 4)
            Estada_da_Rubrica = Item.EstadoPT

            Dim ContarLinha_String As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Numero_d_linha, 2)

            tabelaDespesas.Rows.Add(ContarLinha_String, Numero_Da_Rubrica, Apelido_da_Rubrica, Valor_Previsto, Valor_Realizado, Desvio, Estada_da_Rubrica, Codigo_da_Categoria_do_Gasto)
        Next


        tabelaDespesas.ClearSelection()
        PINTAR_DESPESAS()
    End Sub

    ''' <summary>
    ''' Name-filtered expense loader driven by textoPesquisaDespesa; it also reloads statistics
    ''' before painting.
    ''' </summary>
    Private Sub CARREGAR_TABELA_DE_DESPESAS_POR_NOME()

        Dim Categoria_Gasto As String = "Despesa"
        Dim codigoDoOrcamento As String = rodapeCodigoOrcamento.Text
        Dim Nome As String = textoPesquisaDespesa.Text
        Dim lista As New List(Of Lanrobex.RubricaDoOrcamento99)
        lista = gg.LISTAR_RUBRICAS_DESTE_ORCAMENTO_POR_NOME(codigoDoOrcamento, Categoria_Gasto, Nome)

        tabelaDespesas.Rows.Clear()

        Dim Numero_d_linha As Integer = 0
        Dim Total_Despesas_Previstas As Double = 0
        Dim Total_Despesas_Executadas As Double = 0
        For Each Item As Lanrobex.RubricaDoOrcamento99 In lista
            Numero_d_linha += 1
            Dim Valor_Previsto As String
            Dim Valor_Realizado As String
            Dim Apelido_da_Rubrica As String
            Dim Numero_Da_Rubrica As String
            Dim Estada_da_Rubrica As String
            Dim Desvio As String
            Dim Codigo_da_Categoria_do_Gasto As String

            Numero_Da_Rubrica = Item.CodigoRubricaOrcamento
            Codigo_da_Categoria_do_Gasto = Item.CodigoCategoriaGasto
            Apelido_da_Rubrica = Item.ApelidoDaRubrica


            Valor_Previsto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Item.ValorPrevisto, False, "AOA", 4)
            Valor_Realizado = Converter.COLOCAR_NO_FORMATO_CLIENTE(Item.ValorRealizado, False, "AOA", 4)
            Desvio = Converter.COLOCAR_NO_FORMATO_CLIENTE(Item.ValorResidual, False, "AOA", 4)
            Estada_da_Rubrica = Item.EstadoPT

            Dim ContarLinha_String As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Numero_d_linha, 2)

            tabelaDespesas.Rows.Add(ContarLinha_String, Numero_Da_Rubrica, Apelido_da_Rubrica, Valor_Previsto, Valor_Realizado, Desvio, Estada_da_Rubrica, Codigo_da_Categoria_do_Gasto)
        Next


        tabelaDespesas.ClearSelection()
        CARREGAR_ESTATISTICA()
        PINTAR_DESPESAS()
    End Sub

    ''' <summary>
    ''' Statistics go first so both grid loaders paint against fresh footer values, then the title
    ''' is rebuilt from the monthly budget record.
    ''' </summary>
    Private Sub CARREGAR_TODAS_TABELAS()

        CARREGAR_ESTATISTICA()
        CARREGAR_TABELA_DE_RECEITAS()
        CARREGAR_TABELA_DE_DESPESAS()
        Dim Texto_do_titulo As String

        Dim os As New Lanrobex.OrcamentoMensal99(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim o As New Lanrobex.OrcamentoMensal99(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' Looks up the monthly budget record by the same budget code used for the grids.
        o = os.BUSCAR_UMA_VENDA(rodapeCodigoOrcamento.Text)
        ' Title is the upper-cased month name, a slash, then the fiscal year, e.g. "…MÊS DE
        ' MARÇO/" followed by the year value.
        Texto_do_titulo = "ORÇAMENTO REFERENTE AO MÊS DE " & UCase(o.NomeMes) & "/" & o.AnoFiscal

        tituloGeral.Text = Texto_do_titulo

    End Sub

    ''' <summary>
    ''' rodapeCodigoOrcamento must already hold the budget code before Load, since nothing in this
    ''' form assigns it; the update runs first so the loaders read data after it.
    ''' </summary>
    Private Sub FrmTodasRubricas99_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ACTUALIZAR_TUDO()
        CARREGAR_TODAS_TABELAS()
    End Sub

    ''' <summary>
    ''' Requires exactly one selected revenue row; zero or several selected rows only produce the
    ''' warning.
    ''' </summary>
    Private Sub EDITAR_UMA_RECEITA()

        If (tabelaReceitas.SelectedRows.Count() = 1) Then

            ' Column 1 carries the rubric code, which the edit form receives together with the
            ' budget code.
            Dim Codigo_da_Rubrica_do_orcamento As String = (tabelaReceitas.SelectedRows(0).Cells(1).Value)

            Dim f As New FrmTodasRubricasNova
            f.rodapeCodigoRubrica.Text = Codigo_da_Rubrica_do_orcamento
            f.rodapeCodigoOrcamento.Text = rodapeCodigoOrcamento.Text
            f.ShowDialog()
            ' Reloads after the modal dialog closes whether or not anything was changed.
            CARREGAR_TODAS_TABELAS()

        Else
            Dim Mensagem As String = "Por favor seleccione uma conta para editar!"
            MessageBox.Show(Mensagem, "ANGO-GESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub EDITAR_UMA_DESPESA()

        If (tabelaDespesas.SelectedRows.Count() = 1) Then

            Dim Codigo_da_Rubrica_do_orcamento As String = (tabelaDespesas.SelectedRows(0).Cells(1).Value)

            Dim f As New FrmTodasRubricasNova
            f.rodapeCodigoRubrica.Text = Codigo_da_Rubrica_do_orcamento
            f.rodapeCodigoOrcamento.Text = rodapeCodigoOrcamento.Text
            f.ShowDialog()
            CARREGAR_TODAS_TABELAS()

        Else
            Dim Mensagem As String = "Por favor seleccione uma conta para editar!"
            MessageBox.Show(Mensagem, "ANGO-GESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' Deletes the selected revenue line after checking that exactly one row is selected, then
    ''' reloads all tables on success.
    ''' </summary>
    Private Sub EXCLUIR_RECEITA_DO_ORCAMENTO()

        If (tabelaReceitas.SelectedRows.Count() = 1) Then

            Dim Codigo_da_Rubrica_do_orcamento As String = (tabelaReceitas.SelectedRows(0).Cells(1).Value)
            Dim CodigoRubricaAexcluir As String = rodapeCodigoOrcamento.Text
            Dim bbb As New Lanrobex.RubricaDoOrcamento99(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

            ' Passes the budget code first and the rubric code from column 1 second.
            Dim consgiuExcluir As Boolean = bbb.EXCLUIR_RUBRICA(CodigoRubricaAexcluir, Codigo_da_Rubrica_do_orcamento)

            ' On failure the grids are left untouched, so the row stays visible.
            If consgiuExcluir Then
                Dim Mensagem As String = "Rubrica excluída do Orçamento!"
                MessageBox.Show(Mensagem, "ANGO-GESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                CARREGAR_TODAS_TABELAS()
            Else
                Dim Mensagem As String = "Falha ao tentar excluir a rubrica!"
                MessageBox.Show(Mensagem, "ANGO-GESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If


        Else
            Dim Mensagem As String = "Por favor seleccione uma conta para editar!"
            MessageBox.Show(Mensagem, "ANGO-GESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub
    ''' <summary>
    ''' Expense counterpart of EXCLUIR_RECEITA_DO_ORCAMENTO, reading the rubric code from
    ''' tabelaDespesas.
    ''' </summary>
    Private Sub EXCLUIR_DESPESA_DO_ORCAMENTO()

        If (tabelaDespesas.SelectedRows.Count() = 1) Then

            Dim Codigo_da_Rubrica_do_orcamento As String = (tabelaDespesas.SelectedRows(0).Cells(1).Value)
            Dim CodigoRubricaAexcluir As String = rodapeCodigoOrcamento.Text
            Dim bbb As New Lanrobex.RubricaDoOrcamento99(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

            Dim consgiuExcluir As Boolean = bbb.EXCLUIR_RUBRICA(CodigoRubricaAexcluir, Codigo_da_Rubrica_do_orcamento)

            If consgiuExcluir Then
                Dim Mensagem As String = "Rubrica excluída do Orçamento!"
                MessageBox.Show(Mensagem, "ANGO-GESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                CARREGAR_TODAS_TABELAS()
            Else
                Dim Mensagem As String = "Falha ao tentar excluir a rubrica!"
                MessageBox.Show(Mensagem, "ANGO-GESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If


        Else
            Dim Mensagem As String = "Por favor seleccione uma conta para editar!"
            MessageBox.Show(Mensagem, "ANGO-GESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' Fetches the budget totals and balances for the current budget code, writes formatted values
    ''' to the visible labels, and writes raw values to the hidden footers for later sign tests.
    ''' </summary>
    Private Sub CARREGAR_ESTATISTICA()

        Dim estatistica As New Lanrobex.RubricaEstatisticamente99(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, rodapeCodigoOrcamento.Text)


        Dim Despesas_Previstas As Double = estatistica.Total_Despesas_Previstas
        Dim Despesas_Executadas As Double = estatistica.Total_Despesas_Executadas
        Dim Receitas_Previstas As Double = estatistica.Total_Receitas_Previstas
        Dim Receitas_Executadas As Double = estatistica.Total_Receitas_Executadas

        Dim Saldo_do_orcamento As Double = estatistica.Saldo_do_Orcamento
        Dim Saldo_nas_Entradas As Double = estatistica.Saldo_nas_recitas
        Dim Saldo_nas_Saidas As Double = estatistica.Saldo_nas_Despesas

        legendaReceitasPrevistas.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(Receitas_Previstas, False, "AOA", 4)
        legendaDespesasPrevistas.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(Despesas_Previstas, False, "AOA", 4)
        legendaReceitasExecutadas.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(Receitas_Executadas, False, "AOA", 4)
        legendaDespesasExecutadas.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(Despesas_Executadas, False, "AOA", 4)
        legendaSaldo.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(Saldo_do_orcamento, False, "AOA", 4)


        ' Revenue balance is displayed negated, matching the sign flip used for the revenue
        ' deviation column.
        legendaSaldoEntradas.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(Saldo_nas_Entradas * -1, False, "AOA", 4)
        legendaSaldoSaidas.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(Saldo_nas_Saidas, False, "AOA", 4)


        ' Raw numbers are stored as text so PINTAR_RECEITAS, PINTAR_DESPESAS and the check below
        ' can convert them back to Double.
        rodapeSaldoGeral.Text = Saldo_do_orcamento
        rodapeSaldoEntrada.Text = Saldo_nas_Entradas
        rodapeSaldoSaida.Text = Saldo_nas_Saidas

        tituloReceitas.Text = "RUBRICAS DE RECEITAS (" & estatistica.Total_Receitas_Previstas & ")"

        tituloDespesas.Text = "RUBRICAS DE DESPESAS (" + estatistica.Total_Despesas_Previstas + ")"

        Dim Saldo_Geral As Double = rodapeSaldoGeral.Text

        ' Overall balance colouring: positive gives blue, negative gives red, zero gives green.
        If Not (Saldo_Geral = 0) Then
            If Saldo_Geral > 0 Then

                legendaSaldo.ForeColor = System.Drawing.Color.Blue

            Else

                legendaSaldo.ForeColor = System.Drawing.Color.Red

            End If
        Else
            legendaSaldo.ForeColor = System.Drawing.Color.Green
        End If

    End Sub

    Private Sub botaoEditar1_Click(sender As System.Object, e As System.EventArgs) Handles botaoEditar1.Click
        EDITAR_UMA_RECEITA()
    End Sub

    ''' <summary>
    ''' Asks the data layer to update every line of the current budget; a False result only shows a
    ''' message, and loading still continues afterwards.
    ''' </summary>
    Private Sub ACTUALIZAR_TUDO()
        Dim CodigoOrcamento As String = rodapeCodigoOrcamento.Text

        Dim bbb As New Lanrobex.RubricaDoOrcamento99(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        Dim consgiuActualizarGeral As Boolean = bbb.ACTUALIZAR_TODAS_RUBRICAS(CodigoOrcamento)

        If consgiuActualizarGeral = True Then

        Else
            Dim Mensagem As String = "Não foi possível actualizar tudo!"
            MessageBox.Show(Mensagem, "ANGO-GESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


    End Sub

    Private Sub tabelaReceitas_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabelaReceitas.CellDoubleClick
        EDITAR_UMA_RECEITA()
    End Sub

    Private Sub tabelaDespesas_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabelaDespesas.CellDoubleClick
        EDITAR_UMA_DESPESA()
    End Sub

    ''' <summary>
    ''' Each change to the search text triggers a new database query and a full statistics refresh.
    ''' </summary>
    Private Sub textoPesquisaDespesa_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoPesquisaDespesa.TextChanged
        CARREGAR_TABELA_DE_DESPESAS_POR_NOME()
    End Sub

    Private Sub textoPesquisaReceita_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoPesquisaReceita.TextChanged
        CARREGAR_TABELA_DE_RECEITAS_POR_NOME()
    End Sub

    ''' <summary>
    ''' Opens the detail view for the selected revenue line, passing the budget code and the
    ''' category code from column 7; no reload follows.
    ''' </summary>
    Private Sub VerRegistosToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles VerRegistosToolStripMenuItem.Click
        If (tabelaReceitas.SelectedRows.Count() = 1) Then
            Dim CodigoRubricadoOrcamento As String = rodapeCodigoOrcamento.Text
            Dim CodigoCategoriaGasto As String = tabelaReceitas.SelectedRows(0).Cells(7).Value
            Dim f As New FrtGastosDeUmOGE
            f.rodapeCodigoOrcamento.Text = CodigoRubricadoOrcamento
            f.rodapeCodigoCategoriaGasto.Text = CodigoCategoriaGasto
            f.ShowDialog()

        Else
            Dim Mensagem As String = "Por favor seleccione uma rubrica para ver detalhes!"
            MessageBox.Show(Mensagem, "ANGO-GESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub RecarregarTabelaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RecarregarTabelaToolStripMenuItem.Click
        CARREGAR_TODAS_TABELAS()
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem1.Click
        CARREGAR_TODAS_TABELAS()
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem2.Click
        EDITAR_UMA_DESPESA()
    End Sub

    ''' <summary>
    ''' Expense version of the detail view, reading column 7 of tabelaDespesas.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem3.Click
        If (tabelaDespesas.SelectedRows.Count() = 1) Then
            Dim CodigoRubricadoOrcamento As String = rodapeCodigoOrcamento.Text
            Dim CodigoCategoriaGasto As String = tabelaDespesas.SelectedRows(0).Cells(7).Value
            Dim f As New FrtGastosDeUmOGE
            f.rodapeCodigoOrcamento.Text = CodigoRubricadoOrcamento
            f.rodapeCodigoCategoriaGasto.Text = CodigoCategoriaGasto
            f.ShowDialog()

        Else
            Dim Mensagem As String = "Por favor seleccione uma rubrica para er detalhes!"
            MessageBox.Show(Mensagem, "ANGO-GESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub AdicionarRubricasToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles AdicionarRubricasToolStripMenuItem1.Click
        ADICIONAR_RUBRICA()
    End Sub

    ''' <summary>
    ''' Opens the form for adding lines to the current budget and reloads everything after it
    ''' closes.
    ''' </summary>
    Private Sub ADICIONAR_RUBRICA()
        Dim F As New F00GastosForaDaRubrica
        F.rodapeCodigoOrcamento.Text = rodapeCodigoOrcamento.Text
        F.ShowDialog()
        CARREGAR_TODAS_TABELAS()
    End Sub


    Private Sub AdicionarRubricasToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AdicionarRubricasToolStripMenuItem.Click
        ADICIONAR_RUBRICA()
    End Sub

    ''' <summary>
    ''' This menu item deletes from the expense grid.
    ''' </summary>
    Private Sub ExcluirRubricaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExcluirRubricaToolStripMenuItem.Click
        EXCLUIR_DESPESA_DO_ORCAMENTO()
    End Sub

    ''' <summary>
    ''' The menu item with suffix 1 deletes from the revenue grid.
    ''' </summary>
    Private Sub ExcluirRubricaToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ExcluirRubricaToolStripMenuItem1.Click
        EXCLUIR_RECEITA_DO_ORCAMENTO()
    End Sub
End Class
