' Lists inventory records in a grid and drives them from this form: loading, colouring by progress
' and confirmation, creating, editing, annulling and opening detail dialogs. CARREGAR_TABELA
' fetches the list through Lanrobex.Inventario, fills nine columns and then calls
' PINTAR_TABELA_INSERCAO, which reads the raw rate in column 7 and the confirmed flag in column 8.
' Dialogs receive the inventory code from column 1 through a footer label on the opened form.
' After creating, editing or annulling, the grid is reloaded so colours and row numbers stay
' current. Edit, annul and the per-row view actions require exactly one selected row.
Imports Lanrobex

Public Class Fz01Inventario

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Form-level Funcionario object; the methods below declare their own local vv of type
    ''' Inventario, which hides this field inside them.
    ''' </summary>
    Dim vv As New Funcionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    ''' <summary>
    ''' Sets the text colour of every cell in each row from that row's values and rewrites each
    ''' cell's background with the background already on cell 0. On an empty grid the loop runs from
    ''' 0 to -1 and does nothing.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()
        Dim styleVermelho As New DataGridViewCellStyle
        Dim alturaGrelha As Integer = Tabela_Funcionario.Rows.Count - 1
        Dim taxaExecussao As Integer = 0
        Dim ValorString As String = ""
        Dim IDdaLinha As String = ""
        Dim corConfirmado As Boolean
        For u As Integer = 0 To alturaGrelha Step 1
            Dim corLetra As Color = System.Drawing.Color.Black
            Dim corFundo As Color = Tabela_Funcionario.Rows(u).Cells(0).Style.BackColor
            ' Column 7 holds the unformatted execution rate, so the thresholds compare plain
            ' numbers rather than the "%" text shown in column 5.
            taxaExecussao = CInt(CDbl(Tabela_Funcionario.Rows(u).Cells(7).Value))
            ValorString = CBool(Tabela_Funcionario.Rows(u).Cells(8).Value)
            ' Thresholds: 100 or more is blue, 50 to 99 is green, below 50 is red; for example, a
            ' rate of 60 gives green.
            If taxaExecussao >= 100 Then
                corLetra = System.Drawing.Color.Blue
            ElseIf taxaExecussao >= 50 Then
                corLetra = System.Drawing.Color.Green
            Else
                corLetra = System.Drawing.Color.Red
            End If

            ' An unconfirmed row is red whatever its rate, so a rate of 120 on an unconfirmed
            ' inventory still shows red; RUBRICAR's message relies on this to point the user at
            ' the open inventory.
            If CBool(ValorString) = False Then
                corLetra = System.Drawing.Color.Red
            End If

            Tabela_Funcionario.Rows(u).Cells(0).Style.ForeColor = corLetra
            Tabela_Funcionario.Rows(u).Cells(1).Style.ForeColor = corLetra
            Tabela_Funcionario.Rows(u).Cells(2).Style.ForeColor = corLetra
            Tabela_Funcionario.Rows(u).Cells(3).Style.ForeColor = corLetra
            Tabela_Funcionario.Rows(u).Cells(4).Style.ForeColor = corLetra
            Tabela_Funcionario.Rows(u).Cells(5).Style.ForeColor = corLetra


            Tabela_Funcionario.Rows(u).Cells(6).Style.ForeColor = corLetra
            Tabela_Funcionario.Rows(u).Cells(7).Style.ForeColor = corLetra
            Tabela_Funcionario.Rows(u).Cells(8).Style.ForeColor = corLetra

            Tabela_Funcionario.Rows(u).Cells(0).Style.BackColor = corFundo
            Tabela_Funcionario.Rows(u).Cells(1).Style.BackColor = corFundo
            Tabela_Funcionario.Rows(u).Cells(2).Style.BackColor = corFundo
            Tabela_Funcionario.Rows(u).Cells(3).Style.BackColor = corFundo
            Tabela_Funcionario.Rows(u).Cells(4).Style.BackColor = corFundo
            Tabela_Funcionario.Rows(u).Cells(5).Style.BackColor = corFundo


            Tabela_Funcionario.Rows(u).Cells(6).Style.BackColor = corFundo
            Tabela_Funcionario.Rows(u).Cells(7).Style.BackColor = corFundo
            Tabela_Funcionario.Rows(u).Cells(8).Style.BackColor = corFundo
        Next

    End Sub

    ''' <summary>
    ''' Rebuilds the grid from scratch: clears the rows, asks LISTAR23 for the list, adds one row
    ''' per record and then paints and deselects.
    ''' </summary>
    Private Sub CARREGAR_TABELA()
        ' State flag passed straight to LISTAR23, which decides what the list contains.
        Dim umaNOVAvariavel As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.B1_Colectar_INSS
        Tabela_Funcionario.Rows.Clear()

        Dim LISTAFuncionario As New List(Of Lanrobex.Inventario)
        Dim vv As New Lanrobex.Inventario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)


        LISTAFuncionario = vv.LISTAR23(umaNOVAvariavel)
        Dim indiceFuncionario As Integer = 0
        For Each linha As Lanrobex.Inventario In LISTAFuncionario
            indiceFuncionario = indiceFuncionario + 1
            ' Row number counts from 1 in list order and is passed to the converter with a length
            ' of 2; it is for display only, while column 1 holds the inventory code that the
            ' actions use.
            Dim Id As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(indiceFuncionario, 2)
            Dim IDjalnevan As String = linha.CodigoInventario
            Dim Nome As String = linha.Descricao
            Dim dataPagamento As String = linha.DataRegisto
            Dim ValorParaPagar As Integer = linha.TotalProdutos
            Dim taxaExecussao As Integer = linha.TaxaExecussao
            Dim concluido As Boolean = linha.Confirmado
            Dim Estadoconcluido As Boolean = linha.Confirmado
            Dim ValorString As String = ""


            ' Column 5 gets the rate formatted with "%" for display, while the same rate goes into
            ' column 7 untouched for PINTAR_TABELA_INSERCAO.
            ValorString = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(taxaExecussao, True, "%", 4)


            Dim historico As String = linha.Historico
            Tabela_Funcionario.Rows.Add(Id, IDjalnevan, Nome, dataPagamento, ValorParaPagar, ValorString, historico, taxaExecussao, Estadoconcluido)
        Next
        ' Painting must follow the fill because it reads cells 7 and 8 of the rows just added.
        PINTAR_TABELA_INSERCAO()
        ' Leaves no row selected after a reload, so edit, annul and view actions report a missing
        ' selection until the user picks a row.
        Tabela_Funcionario.ClearSelection()

    End Sub

    ''' <summary>
    ''' Opens the editor only when the first selected cell lies in column 6; it needs at least one
    ''' selected cell to read.
    ''' </summary>
    Private Sub alterar()
        Dim indice As Integer = Tabela_Funcionario.SelectedCells(0).RowIndex()
        Dim COLUNA_NOME As Integer = 6
        Dim COLUNA_CODIGO_JALNEVAN As Integer = 5

        If Tabela_Funcionario.SelectedCells(0).ColumnIndex() = COLUNA_NOME Then
            EDITAR_PROCESSAMENTO()
        End If
    End Sub

    ''' <summary>
    ''' Allows a new inventory only when the count of unconfirmed inventories is zero or less;
    ''' otherwise it shows an error and opens nothing.
    ''' </summary>
    Private Sub RUBRICAR()
        Dim vv As New Lanrobex.Inventario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim totalNaoconcluidos As Integer = vv.QUANTOS_INVENTARIOS_NAO_CONFIRMADOS_EXISTEM

        If totalNaoconcluidos <= 0 Then
            Dim janela As New FrmCriarInventario
            ' The text "Novo" in the footer is how the create dialog is told to start a new
            ' inventory rather than load an existing code.
            janela.rodapeCodigoInventario.Text = "Novo"
            janela.ShowDialog()
            ' Reloads after the modal dialog closes so a newly saved inventory appears.
            CARREGAR_TABELA()
        Else
            Dim texto As String = "Não pode criar m novo inventário, quando existe um que não foi concluído!"
            Dim texto1 As String = "Recomendamos que conclua primeiro o inventário pintado à vermelho."
            Dim Notificao As String = texto & vbNewLine & texto1
            MessageBox.Show(Notificao, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub REcarregarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles REcarregarToolStripMenuItem.Click
        CARREGAR_TABELA()
    End Sub

    ''' <summary>
    ''' Shows the top footer only when the test flag is set, shows the hours-control flag as text
    ''' and then loads the grid.
    ''' </summary>
    Private Sub Fz01Inventario_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        rodapeCima.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Dim estadoControlaHoras As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.Controlar_Horas
        rodapeControlaHoras.Text = estadoControlaHoras.ToString()
        CARREGAR_TABELA()
    End Sub

    Private Sub botaoRubricar2_Click(sender As Object, e As EventArgs) Handles botaoRubricar2.Click
        RUBRICAR()
    End Sub

    Private Sub AdicionarTodosFuncionáriosNoLivroToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdicionarTodosFuncionáriosNoLivroToolStripMenuItem.Click
        RUBRICAR()
    End Sub

    ''' <summary>
    ''' Opens the create dialog for the selected inventory's code only if column 8 says it is not
    ''' confirmed; confirmed inventories are refused with a message.
    ''' </summary>
    Private Sub EDITAR_PROCESSAMENTO()
        If Tabela_Funcionario.SelectedRows.Count = 1 Then

            Dim ConcluiFIlhote As Boolean = CBool(Tabela_Funcionario.SelectedRows(0).Cells(8).Value)

            If ConcluiFIlhote = False Then
                Dim codigo As String = Tabela_Funcionario.SelectedRows(0).Cells(1).Value
                Dim janela As New FrmCriarInventario
                janela.rodapeCodigoInventario.Text = codigo
                janela.ShowDialog()
                CARREGAR_TABELA()
            Else
                Dim notificacao As String = "Este inventário já foi concluído e não pode mais ser editado"
                MessageBox.Show(notificacao, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If

        Else
            MessageBox.Show("Por favor, seleccione uma linha!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub botaoEditar_Click(sender As Object, e As EventArgs) Handles botaoEditar.Click
        EDITAR_PROCESSAMENTO()
    End Sub
    ''' <summary>
    ''' Uses the current selection, not the double-clicked cell's position, to decide which
    ''' inventory to edit.
    ''' </summary>
    Private Sub Tabela_Funcionario_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Tabela_Funcionario.CellDoubleClick
        EDITAR_PROCESSAMENTO()
    End Sub

    ''' <summary>
    ''' After a Yes answer, permanently deletes the selected inventory by its code from column 1;
    ''' unlike editing, it does not look at the confirmed flag in column 8.
    ''' </summary>
    Private Sub CANCELAR_PROCESSO()
        If Tabela_Funcionario.SelectedRows.Count = 1 Then
            Dim texto As String = "Anular o inventário não tem retrocesso!" & vbNewLine & "E notamos que está prestes a anular um registo."

            Dim texto1 As String = "Tem certeza de que deseja anular?"
            Dim Notificacao As String = texto & vbNewLine & vbNewLine & texto1

            If MessageBox.Show(Notificacao, "Confirmação de anulação!", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
                Dim codigoIInventario As String = Tabela_Funcionario.SelectedRows(0).Cells(1).Value
                Dim vv As New Inventario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                Dim testeEX2 As Boolean = vv.EXCLUIRDEFINITIVAMENTE(codigoIInventario)
                If testeEX2 Then
                    Dim notificacao2 As String = "O Inventário foi anulado!"
                    MessageBox.Show(notificacao2, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("Não foi possível anular o inventário!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                ' Reload runs whether or not the deletion succeeded, so the grid always reflects
                ' the database afterwards.
                CARREGAR_TABELA()
            End If
        Else
            Dim Notificacao As String = "Por favor seleccione um registo!"

            MessageBox.Show(Notificacao, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub botaoExcluir_Click(sender As Object, e As EventArgs) Handles botaoExcluir.Click
        CANCELAR_PROCESSO()
    End Sub

    Private Sub botaoEditar2_Click(sender As Object, e As EventArgs) Handles botaoEditar2.Click
        EDITAR_PROCESSAMENTO()
    End Sub

    Private Sub botaoFolha2_Click(sender As Object, e As EventArgs) Handles botaoFolha2.Click

    End Sub

    Private Sub botaoExcluir2_Click(sender As Object, e As EventArgs) Handles botaoExcluir2.Click
        CANCELAR_PROCESSO()
    End Sub

    ''' <summary>
    ''' Opens the monthly attendance dialog for the selected code, with document footer "1", kept
    ''' out of the taskbar.
    ''' </summary>
    Private Sub botaoTituloVencimento_Click(sender As Object, e As EventArgs) Handles botaoTituloVencimento.Click
        If Tabela_Funcionario.SelectedRows.Count = 1 Then
            Dim conteudo_Da_Idlinha As String = Tabela_Funcionario.SelectedRows(0).Cells(1).Value

            Dim janeladoFormulario As New FrmPresencasMensais
            janeladoFormulario.rodapeDocumento.Text = "1"
            janeladoFormulario.ShowInTaskbar = False
            janeladoFormulario.rodapeCodigoProcessamento.Text = conteudo_Da_Idlinha
            janeladoFormulario.ShowDialog()
        Else
            Dim Notificacao As String = "Por favor seleccione um registo!"
            MessageBox.Show(Notificacao, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Opens the manual inventory dialog with "Tudo" instead of a code, so it needs no selected row
    ''' and sets no model.
    ''' </summary>
    Private Sub botaoVerHistorico_Click(sender As Object, e As EventArgs) Handles botaoVerHistorico.Click
        Dim jl As New FrtInventarioManual
        jl.rodapeCodigoInventario.Text = "Tudo"
        jl.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the manual inventory dialog for the selected code with model "1"; VER_pre_INVENTARIO
    ''' differs only by passing "2".
    ''' </summary>
    Private Sub VER_INVENTARIO()
        If Tabela_Funcionario.SelectedRows.Count = 1 Then
            Dim CODIGO_INVENTARIO As String = Tabela_Funcionario.SelectedRows(0).Cells(1).Value
            Dim jl As New FrtInventarioManual
            jl.rodapeCodigoInventario.Text = CODIGO_INVENTARIO
            jl.rodapeModelo.Text = "1"
            jl.ShowDialog()
        Else
            MessageBox.Show("Por favor, seleccione um registo!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub VER_pre_INVENTARIO()
        If Tabela_Funcionario.SelectedRows.Count = 1 Then
            Dim CODIGO_INVENTARIO As String = Tabela_Funcionario.SelectedRows(0).Cells(1).Value
            Dim jl As New FrtInventarioManual
            jl.rodapeCodigoInventario.Text = CODIGO_INVENTARIO
            jl.rodapeModelo.Text = "2"
            jl.ShowDialog()
        Else
            MessageBox.Show("Por favor, seleccione um registo!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub botaoVerPreInventario_Click(sender As Object, e As EventArgs) Handles botaoVerPreInventario.Click
        VER_pre_INVENTARIO()
    End Sub

    Private Sub botaoVerInventario_Click(sender As Object, e As EventArgs) Handles botaoVerInventario.Click
        VER_INVENTARIO()
    End Sub
End Class
