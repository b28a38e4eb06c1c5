' Lists every received kilapi with its amount, date, residual value and state in the Tabela2 grid,
' and lets the user open details or a payment window for the selected row.
' CARREGAR_TABELA_COMPLETA is the single loading path. It runs on Load, on the reload option, and
' after the details or payment dialog closes, so the grid shows changes made in those dialogs.
' Each reload clears the selection and then recomputes button state. Cell clicks also recompute
' button state, which keeps the detail controls enabled only while exactly one row is selected.
Imports System.Data.OleDb
Imports LivroDePontosJalnevanEP
Imports BasicFrame_local = Lanrobex

Public Class Fz02FornecedoresKilapieiros
    ''' <summary>
    ''' All grid data comes from this object's LISTAR_TODOS_KILAPI_DADOS. It is built once per form
    ''' with the connection string from VARIAVEIS_DE_CONEXAO.dalbenia.
    ''' </summary>
    Private fff As New BasicFrame_local.KilapiRecebidoRESUMO02(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)


    Private Sub PINTAR_TABELA()

        Dim contadorDeLinhas As Integer = Tabela2.Rows().Count
        For i As Integer = 0 To contadorDeLinhas - 1
            Dim percentagem As String = CStr(Tabela2.Rows(i).Cells(6).Value)
            Dim replacedCentage As String = percentagem.Replace("%", "")
            Dim finalpercentagem As String = CStr(CDbl(replacedCentage))
            Dim COR_ATRIBUIDO As Color

            If CDbl(finalpercentagem) > 99 Then
                COR_ATRIBUIDO = Color.Blue
            ElseIf CDbl(finalpercentagem) > 60 Then
                COR_ATRIBUIDO = Color.Green
            Else
                COR_ATRIBUIDO = Color.Red
            End If


            Tabela2.Rows(i).Cells(0).Style().ForeColor = COR_ATRIBUIDO
            Tabela2.Rows(i).Cells(1).Style().ForeColor = COR_ATRIBUIDO
            Tabela2.Rows(i).Cells(2).Style().ForeColor = COR_ATRIBUIDO
            Tabela2.Rows(i).Cells(3).Style().ForeColor = COR_ATRIBUIDO
            Tabela2.Rows(i).Cells(4).Style().ForeColor = COR_ATRIBUIDO
            Tabela2.Rows(i).Cells(5).Style().ForeColor = COR_ATRIBUIDO
            Tabela2.Rows(i).Cells(6).Style().ForeColor = COR_ATRIBUIDO
            Tabela2.Rows(i).Cells(7).Style().ForeColor = COR_ATRIBUIDO


        Next
    End Sub
    Private Sub VER_DETALHES()
        If Tabela2.SelectedRows.Count = 0 Then Exit Sub
        ' Cells(1) holds the kilapi id, the second value passed to Rows.Add. The name
        ' id_fornecedor does not match that content. The value reaches the details form through
        ' the text of its rodapeCodigoKilapi label.
        Dim id_fornecedor As String = Tabela2.SelectedRows(0).Cells(1).Value.ToString
        Dim F As New FDetalheDeKilapisRecebidos()
        F.rodapeCodigoKilapi.Text = id_fornecedor
        F.ShowDialog()
        ' ShowDialog blocks, so this reload runs after the details window is closed and shows the
        ' changes made there.
        CARREGAR_TABELA_COMPLETA()
    End Sub
    ''' <summary>
    ''' Rebuilds the whole grid. The row order is the order of the returned list. Column 0 gets a
    ''' running number that starts at 1 and does not come from the data.
    ''' </summary>
    Private Sub CARREGAR_TABELA_COMPLETA()
        Dim Salvar As New List(Of BasicFrame_local.KilapiRecebidoRESUMO02)
        Salvar = fff.LISTAR_TODOS_KILAPI_DADOS()

        Tabela2.Rows.Clear()
        Dim contador As Integer = 0

        For Each kil As BasicFrame_local.KilapiRecebidoRESUMO02 In Salvar
            contador += 1
            Dim ID_KILAPIRECEBIDO As String = kil.Id_kIL
            Dim NOME_DO_FORNECEDOR As String = kil.NOME_CLI
            ' The "0" digit keeps a leading zero, so 1234.5 gives "1,234.50 KZ" and 0.5 gives "0.50
            ' KZ". Separators follow the current culture.
            Dim VALOR_DO_FORNECEDOR As String = kil.DIVIDA.ToString("#,##0.00 KZ")
            Dim Vl_residual As String = kil.Vl_Residual.ToString("#,##0.00 KZ")
            Dim FX As String = CStr(kil.DATA_REC)
            Dim ESTADO As String = kil.Estado()

            ' Image 0 is used only when the state is exactly "Não Pago". Any other text, including
            ' empty text, gets image 1. The chosen image fills column 6 and the state text fills
            ' column 7.
            Dim CONTROLAR_NEGRITO_DA_ICONE As Integer = 1
            If ESTADO = "Não Pago" Then CONTROLAR_NEGRITO_DA_ICONE = 0


            Tabela2.Rows.Add(contador, ID_KILAPIRECEBIDO, NOME_DO_FORNECEDOR, VALOR_DO_FORNECEDOR, FX, Vl_residual, ImageList1.Images(CONTROLAR_NEGRITO_DA_ICONE), ESTADO)
        Next
        ' Clearing the selection leaves no row selected, so the following call disables both
        ' detail controls after every reload.
        Me.Tabela2.ClearSelection()
        PREPARAR_VISIBILIDADE_DOS_BOTOES()
    End Sub
    ''' <summary>
    ''' One selected row enables the controls. Zero or several selected rows disable them.
    ''' </summary>
    Private Sub PREPARAR_VISIBILIDADE_DOS_BOTOES()
        If Tabela2.SelectedRows.Count = 1 Then
            botaoVerDetalhes.Enabled = True
            opcaoVerDetalhes.Enabled = True
        Else
            botaoVerDetalhes.Enabled = False
            opcaoVerDetalhes.Enabled = False
        End If
    End Sub
    Private Sub Fz02FornecedoresKilapieiros_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' When this flag is set, column widths follow only the rows currently on screen.
        If NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda Then
            Tabela2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        End If

        CARREGAR_TABELA_COMPLETA()
    End Sub
    Private Sub Tabela2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Tabela2.CellClick
        PREPARAR_VISIBILIDADE_DOS_BOTOES()
    End Sub
    Private Sub IR_PARA_CONTAS_A_PAGAR_RELATORIO()
        Dim F As New FrtContasReceberAndPagar
        F.rodapeNomeRelatorio.Text = "COPA"
        F.rodapeUsername.Text = "Todos"
        F.ShowDialog()
    End Sub
    Private Sub botaoImprimirLista_Click(sender As Object, e As EventArgs) Handles botaoImprimirLista.Click
        IR_PARA_CONTAS_A_PAGAR_RELATORIO()
    End Sub
    Private Sub botaoVerDetalhes_Click(sender As Object, e As EventArgs) Handles botaoVerDetalhes.Click
        VER_DETALHES()
    End Sub
    Private Sub opcaoRecarregar_Click_1(sender As Object, e As EventArgs) Handles opcaoRecarregar.Click
        CARREGAR_TABELA_COMPLETA()
    End Sub

    Private Sub opcaoVerDetalhes_Click(sender As Object, e As EventArgs) Handles opcaoVerDetalhes.Click
        VER_DETALHES()
    End Sub

    ''' <summary>
    ''' Shares VER_DETALHES with the button and the menu option, so it does nothing when no row is
    ''' selected.
    ''' </summary>
    Private Sub Tabela2_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Tabela2.CellDoubleClick
        VER_DETALHES()
    End Sub


    ''' <summary>
    ''' Follows the same pattern as VER_DETALHES: it passes the id from column 1 and reloads after
    ''' the modal payment form closes, so an updated state and residual value appear at once.
    ''' </summary>
    Private Sub PAGAR_DIVIDA()
        If Tabela2.SelectedRows.Count = 0 Then Exit Sub
        Dim id_fornecedor As String = Tabela2.SelectedRows(0).Cells(1).Value.ToString
        Dim fg As New FrmPagarKilapi222()
        fg.rodapeIdKilapi.Text = id_fornecedor
        fg.ShowDialog()
        CARREGAR_TABELA_COMPLETA()


    End Sub

    ''' <summary>
    ''' Both the menu item and botaoPagar route here, so the selection check lives in one place.
    ''' </summary>
    Private Sub itemEfectuarPagamento_Click(sender As Object, e As EventArgs) Handles itemEfectuarPagamento.Click
        PAGAR_DIVIDA()
    End Sub

    Private Sub botaoPagar_Click(sender As Object, e As EventArgs) Handles botaoPagar.Click
        PAGAR_DIVIDA()
    End Sub
End Class
