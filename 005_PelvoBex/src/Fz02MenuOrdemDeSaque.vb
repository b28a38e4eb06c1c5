' Lists withdrawal/payment orders for a chosen year, month and nature in a grid, and routes grid
' and menu actions to dialogs that add, edit, pay, preview or delete an order. The footer labels
' rodapeAno and rodapeMes hold the active period, and every reload parses them, so they must hold
' numbers before CARREGAR_TABELA_GERAL runs. Each reload rebuilds the grid rows, recolours them,
' clears the selection and re-evaluates which buttons are enabled. Edit, delete and pay each read
' the order code from column 1 and the executed flag from column 6 of the single selected row, and
' refuse orders already executed.
Imports Lanrobex
Imports Torvalor
Imports Bunifu
Imports System.Windows.Forms
Public Class Fz02MenuOrdemDeSaque
    ''' <summary>
    ''' Both fields are built on the same connection string; gg is used only for listing and zz only
    ''' for deletion.
    ''' </summary>
    Dim gg As New OrdemDeSaque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim zz As New OrdemDeSaque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Colours the text of columns 0 to 6 of each row blue when its column 6 (the executed flag) is
    ''' true, and black otherwise; it relies on the column order set in CARREGAR_TABELA_GERAL.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()
        Dim estilo As New DataGridViewCellStyle
        Dim i As Integer
        Dim Cor As Color
        Dim estado As Boolean

        For i = 0 To tabelaProdutos.Rows.Count - 1
            Cor = Color.Black

            estado = tabelaProdutos.Rows(i).Cells(6).Value

            '---------------
            If (estado) Then
                Cor = Color.Blue
            Else
                Cor = Color.Black
            End If

            tabelaProdutos.Rows(i).Cells(0).Style.ForeColor = Cor
            tabelaProdutos.Rows(i).Cells(1).Style.ForeColor = Cor
            tabelaProdutos.Rows(i).Cells(2).Style.ForeColor = Cor
            tabelaProdutos.Rows(i).Cells(3).Style.ForeColor = Cor
            tabelaProdutos.Rows(i).Cells(4).Style.ForeColor = Cor
            tabelaProdutos.Rows(i).Cells(5).Style.ForeColor = Cor
            tabelaProdutos.Rows(i).Cells(6).Style.ForeColor = Cor
        Next
    End Sub

    ''' <summary>
    ''' Appends every year returned by AnoEconomico.LISTAR_NOMES to comboAno without clearing it
    ''' first, so calling it more than once would duplicate entries; only the Load handler calls it.
    ''' </summary>
    Private Sub LISTAR_ANOS_ECONOMICOS()

        Dim a As New AnoEconomico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim numero As Integer
        Dim listaDeNumero As New List(Of Integer)
        listaDeNumero = a.LISTAR_NOMES

        For Each numero In listaDeNumero
            comboAno.Items.Add(numero)
        Next
    End Sub

    ''' <summary>
    ''' Opens the order dialog for the one selected row, with its code in rodapeSaque, and reloads
    ''' the grid after the dialog closes, whatever the user did in it.
    ''' </summary>
    Private Sub EDITAR_GASTO()

        If (Me.tabelaProdutos.SelectedRows.Count = 1) Then
            Dim CodigoOrdemSaque As String = Me.tabelaProdutos.SelectedRows(0).Cells(1).Value
            ' The flag is turned into text and then compared with False, so only rows whose column
            ' 6 reads as false reach the dialog; executed orders get the refusal message instead.
            Dim estado As String = UCase(Me.tabelaProdutos.SelectedRows(0).Cells(6).Value)

            If (estado = False) Then
                Dim Saque As New FrmOrdemDeSaque
                Saque.rodapeSaque.Text = CodigoOrdemSaque

                Saque.ShowDialog()
                Saque.Dispose()
                Me.CARREGAR_TABELA_GERAL()
            Else
                Dim MenssagemDeTitulo As String = "ANTENÇÃO!" & vbNewLine & vbNewLine
                Dim MenssagemDeInformacao1 As String = "Esta ordem de pagamento já foi executada," & vbNewLine
                Dim MenssagemDeInformacao2 As String = "Portanto, não poderá ser editada."
                Dim MensagemDeAccao As String = MenssagemDeTitulo & MenssagemDeInformacao1 & MenssagemDeInformacao2

                MessageBox.Show(MensagemDeAccao, "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Por favor seleccione um registo para editar!", "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' The text "Novo" in rodapeSaque is what tells the shared order dialog to create an order
    ''' instead of loading an existing code.
    ''' </summary>
    Private Sub ADICIONAR_NOVO()
        Dim Saque As New FrmOrdemDeSaque
        Saque.rodapeSaque.Text = "Novo"
        Saque.ShowDialog()
        Saque.Dispose()
        Me.CARREGAR_TABELA_GERAL()
    End Sub

    ''' <summary>
    ''' Deletes the selected order only when exactly one row is selected, the order is not executed
    ''' and the user answers Yes.
    ''' </summary>
    Private Sub EXCLUIR_GASTO()
        If (Me.tabelaProdutos.SelectedRows.Count = 1) Then
            Dim CodigoOrdemSaque As String = Me.tabelaProdutos.SelectedRows(0).Cells(1).Value
            Dim estado As String = UCase(Me.tabelaProdutos.SelectedRows(0).Cells(6).Value)

            If (estado = False) Then

                Dim dia As Date = Now()
                Dim proximoDia As Date = dia.Date

                Dim DataDeHoje As Date = proximoDia.Date


                Dim MenssagemDeTitulo As String = "" & EU2.Adjectivo & "Está prestes a eliminar"
                Dim MensssagemDeInformacao1 As String = "permanentemente uma ordem de pagamento." & vbNewLine
                Dim MensssagemDeInformacao2 As String = "Tem certeza de que deseja continuar?"
                Dim MensagemDeAccao As String = MenssagemDeTitulo & MensssagemDeInformacao1 & MensssagemDeInformacao2

                ' The grid is reloaded only when EXCLUIR_PARA_DEFINITIVAMENTE reports success; on
                ' failure the rows stay as they were and a warning asks the user to retry.
                If MessageBox.Show(MensagemDeAccao, "Confirmação de restauro!", MessageBoxButtons.YesNo) = DialogResult.Yes Then

                    Dim Eliminar As Boolean = zz.EXCLUIR_PARA_DEFINITIVAMENTE(CodigoOrdemSaque)
                    If Eliminar = True Then

                        Dim MenssagemDeTitulo_ As String = "O LANÇAMENTO FOI EXCLUÍDO!"
                        MessageBox.Show(MenssagemDeTitulo_, "JALNEVAN/Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        CARREGAR_TABELA_GERAL()
                    Else

                        Dim MenssagemDeTitulo_ As String = "Não foi possível excluir o lançamento!" & vbNewLine & "Seleccione-o e tente novamente."
                        MessageBox.Show(MenssagemDeTitulo_, "JALNEVAN/Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                End If
            Else
                Dim MenssagemDeTitulo As String = "ANTENÇÃO!" & vbNewLine & vbNewLine
                Dim MenssagemDeInformacao1 As String = "Esta ordem de pagamento já foi executada," & vbNewLine
                Dim MenssagemDeInformacao2 As String = "Portanto, não poderá ser eliminada."
                Dim MensagemDeAccao As String = MenssagemDeTitulo & MenssagemDeInformacao1 & MenssagemDeInformacao2

                MessageBox.Show(MensagemDeAccao, "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim MessagemDeInformacao As String = "Por favor seleccione um registo para Excluir!"
            MessageBox.Show(MessagemDeInformacao, "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Maps the nature combo case-insensitively to the listing filter: "receitas" gives "Entrada",
    ''' "despesas" gives "Saída", and any other text, including empty, gives "Todas".
    ''' </summary>
    Private Sub CARREGAR_TABELA_GERAL()

        Dim tipo As String = comboNatureza.Text

        If (UCase(comboNatureza.Text) = "RECEITAS") Then

            tipo = "Entrada"

        ElseIf (UCase(comboNatureza.Text) = "DESPESAS") Then

            tipo = "Saída"
        Else
            tipo = "Todas"
        End If

        ' The footer texts are converted implicitly to Integer, so a non-numeric label raises an
        ' exception here; a month of 0 asks for the whole year, as the comboMes handler notes.
        Dim ano As Integer = rodapeAno.Text
        Dim mes As Integer = rodapeMes.Text
        Dim listaDeSaques As New List(Of OrdemDeSaque)

        listaDeSaques = gg.LISTAR_TODOS_GASTOS(tipo, ano, mes)

        ' The old rows are removed before the new list is added, so the grid never mixes periods.
        Me.tabelaProdutos.Rows.Clear()
        Dim i As Integer = 0

        Dim e As OrdemDeSaque

        For Each e In listaDeSaques
            i += 1

            ' The running counter starts at 1 for the first order and is passed with a length of
            ' 2.
            Dim contador As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(i, 2)
            Dim Codigo As String = e.CodigoOrdemSaque
            Dim data As String = e.DataRegisto
            Dim Valor As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(CDbl(e.ValorSaque), False, NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.ApelidoDaMoeda, 4)
            Dim descricao As String = e.DestinoDoSaque
            Dim executada As Boolean = e.Executada
            Dim estado As String = e.Estado

            ' Column order here is fixed: 0 counter, 1 code, 2 date, 3 formatted value, 4
            ' destination, 5 status text, 6 executed flag; the edit, delete, pay, preview and
            ' colouring code all read cells by these indexes.
            Me.tabelaProdutos.Rows.Add({contador, Codigo, data, Valor, descricao, estado, executada})
        Next

        PINTAR_TABELA_INSERCAO()
        ' Clearing the selection leaves no selected row, so the next call always disables edit and
        ' delete until the user picks a row.
        Me.tabelaProdutos.ClearSelection()
        Me.PREPARAR_VISIBILIDADE_DOS_BOTOES1()
    End Sub

    ''' <summary>
    ''' The footers are set to the current year and month before the first load because
    ''' CARREGAR_TABELA_GERAL parses them; comboAno shows the current year even before its items are
    ''' filled.
    ''' </summary>
    Private Sub Fz02MenuOrdemDeSaque_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Me.rodapeAno.Text = Now.Year
        Me.rodapeMes.Text = Now.Month

        Me.comboAno.Text = Now.Year()
        Me.LISTAR_ANOS_ECONOMICOS()

        ' When this screen setting is on, columns start sized to their displayed cells, the same
        ' mode the selectorAjustarTela switch turns on.
        If (NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda = True) Then
            Me.tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        End If

        Me.CARREGAR_TABELA_GERAL()
        Me.CONTROLO_DE_VISIBILIDADE()
    End Sub

    Private Sub CONTROLO_DE_VISIBILIDADE()

    End Sub

    ''' <summary>
    ''' Edit and delete, on both the buttons and the menu items, are enabled only while exactly one
    ''' row is selected; it runs after every reload and every cell click.
    ''' </summary>
    Private Sub PREPARAR_VISIBILIDADE_DOS_BOTOES1()
        If (Me.tabelaProdutos.SelectedRows.Count = 1) Then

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


    Private Sub RecarregarTabelaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RecarregarTabelaToolStripMenuItem.Click
        Me.CARREGAR_TABELA_GERAL()
    End Sub



    Private Sub botaoExcluir_Click(sender As System.Object, e As System.EventArgs) Handles botaoExcluir.Click
        EXCLUIR_GASTO()
    End Sub

    Private Sub botaoEditar_Click(sender As System.Object, e As System.EventArgs) Handles botaoEditar.Click
        EDITAR_GASTO()
    End Sub


    Private Sub tabelaProdutos_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabelaProdutos.CellClick
        PREPARAR_VISIBILIDADE_DOS_BOTOES1()
    End Sub

    Private Sub itemEditarregisto_Click(sender As System.Object, e As System.EventArgs) Handles itemEditarregisto.Click
        EDITAR_GASTO()
    End Sub

    Private Sub itemExcluirRegisto_Click(sender As System.Object, e As System.EventArgs) Handles itemExcluirRegisto.Click
        EXCLUIR_GASTO()
    End Sub

    Private Sub botaoRelatorios_Click(sender As System.Object, e As System.EventArgs) Handles botaoRelatorios.Click
        Dim frm As New FrtSaqueMapa
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Switches the grid between sizing columns to their displayed cells and leaving widths
    ''' unchanged.
    ''' </summary>
    Private Sub selectorAjustarTela_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles selectorAjustarTela.CheckedChanged

        If (selectorAjustarTela.Checked = True) Then
            Me.tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else
            Me.tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        End If
    End Sub

    ''' <summary>
    ''' The chosen year is copied to the footer first because the reload reads the year from there,
    ''' not from the combo.
    ''' </summary>
    Private Sub comboAno_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboAno.SelectedIndexChanged
        rodapeAno.Text = comboAno.Text
        CARREGAR_TABELA_GERAL()
    End Sub

    Private Sub comboMes_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboMes.SelectedIndexChanged

        ' A name that is not a month gives 0, the whole year. An error raised while reloading is
        ' shown.
        Try
            ' The month name becomes its number, which goes to the footer read by the reload.
            Dim numeroDoMes As Integer = Soldevan.BUSCAR_NUMERO_APARTIR_DO_NOME(comboMes.Text)
            rodapeMes.Text = numeroDoMes
            CARREGAR_TABELA_GERAL()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub comboNatureza_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboNatureza.SelectedIndexChanged
        CARREGAR_TABELA_GERAL()
    End Sub


    Private Sub tabelaProdutos_CellDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabelaProdutos.CellDoubleClick
        EDITAR_GASTO()
    End Sub


    Private Sub botaoAddDespesa_Click(sender As System.Object, e As System.EventArgs) Handles botaoAddDespesa.Click
        ADICIONAR_NOVO()
    End Sub

    Private Sub itemNovaReceita_Click(sender As System.Object, e As System.EventArgs) Handles itemNovaReceita.Click
        ADICIONAR_NOVO()
    End Sub

    ''' <summary>
    ''' Opens the printable order sheet for the selected code; with no single row selected it does
    ''' nothing and shows no message.
    ''' </summary>
    Private Sub PreVisualizarToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PreVisualizarToolStripMenuItem.Click
        If (Me.tabelaProdutos.SelectedRows.Count = 1) Then
            Dim CodigoOrdemSaque As String = Me.tabelaProdutos.SelectedRows(0).Cells(1).Value

            Dim TalaoSaque As New FrtOrdemSaqueFicha
            TalaoSaque.rodapeCodigoSaque.Text = CodigoOrdemSaque
            TalaoSaque.ShowDialog()
            TalaoSaque.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Opens the payment dialog for the selected order only when it is not yet executed, then
    ''' reloads the grid so a newly paid order turns blue through the column 6 flag.
    ''' </summary>
    Private Sub EXECUTAR_ORDEM_DE_SAQUE()


        If (Me.tabelaProdutos.SelectedRows.Count = 1) Then
            Dim CodigoOrdemSaque As String = Me.tabelaProdutos.SelectedRows(0).Cells(1).Value
            Dim estado As String = UCase(Me.tabelaProdutos.SelectedRows(0).Cells(6).Value)

            If (estado = False) Then
                Dim Pagar As New FrmOrdemDeSaquePagamento
                Pagar.rodapeCodigoOrdemSaque.Text = CodigoOrdemSaque
                Pagar.ShowDialog()
                Pagar.Dispose()
                Me.CARREGAR_TABELA_GERAL()
            Else
                Dim MenssagemDeTitulo As String = "ANTENÇÃO!" & vbNewLine & vbNewLine
                Dim MenssagemDeInformacao1 As String = "Esta ordem de pagamento já foi executada," & vbNewLine
                Dim MenssagemDeInformacao2 As String = "Portanto, não poderá ser executada de novo."
                Dim MensagemDeAccao As String = MenssagemDeTitulo & MenssagemDeInformacao1 & MenssagemDeInformacao2

                MessageBox.Show(MensagemDeAccao, "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Por favor seleccione um registo!", "Resposta", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' Both payment buttons run the same routine, just as the double-click, edit and add entries
    ''' share theirs.
    ''' </summary>
    Private Sub botaoOrdemDeSaque_Click(sender As System.Object, e As System.EventArgs) Handles botaoOrdemDeSaque.Click
        EXECUTAR_ORDEM_DE_SAQUE()
    End Sub

    Private Sub botaoOrdemDeSaque2_Click(sender As System.Object, e As System.EventArgs) Handles botaoOrdemDeSaque2.Click
        EXECUTAR_ORDEM_DE_SAQUE()
    End Sub
End Class
