' Sets up the products-and-services grid: on load it applies test-mode visibility, hides columns,
' optionally auto-sizes columns, fills the category combo and loads the table. CARREGAR_CATGORIAS
' runs before the table load, so the category filter is filled first.
' QUANDO_SELECCIONAR_UM_PRODUTO enables the action controls only while exactly one row is
' selected. PINTAR_TABELA_INSERCAO colours each row from its stock, expiry, promotion and
' convenience columns.
Imports PelvoBex.NAVEGANDO
Imports System.Windows.Forms.DataVisualization.Charting
Imports Torvalor.UniversalForms
Partial Public Class Fz02MenuProdutosServicados
    Inherits System.Windows.Forms.UserControl

    Private Sub Fz02MenuProdutosServicados_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The footer is shown only when the test-mode flag is set.
        rodape.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        PREPARAR_VISIBILIDADE_DOS_BOTOES1()
        CONTROLAR_COLUNAS_DA_TABELA()
        Dim nivelD = NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_Nivel_de_categorias
        ' DisplayedCells sizes columns to the rows currently visible, not to every row.
        If NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda = True Then
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        End If
        CARREGAR_CATGORIAS()
        ' Runs after CARREGAR_CATGORIAS, with two empty arguments.
        CARREGAR_TABELA_GERAL12_RESUMIDO("", "")
    End Sub

    Private Sub QUANDO_SELECCIONAR_UM_PRODUTO()
        ' Zero selected rows and multi-row selections both disable every action control.
        If (tabelaProdutos.SelectedRows.Count = 1) Then
            ' Column 11 holds the promotion text ("Sim" or "Não"), as COLOCAR_EM_PROMOCAO reads it.
            Dim selecionadoPromocao As Boolean = (UCase(tabelaProdutos.SelectedRows(0).Cells(11).Value) = "SIM")
            ' The button label names the opposite of the row's current promotion state.
            If selecionadoPromocao = True Then
                botaoPromocao.Text = "Terminar promoção"
            Else
                botaoPromocao.Text = "Colocar em promoção"
            End If
            ACTIVAR_OU_DESACTIVAR_BOTOES(True)
        Else
            ACTIVAR_OU_DESACTIVAR_BOTOES(False)
        End If
    End Sub
    ''' <summary>
    ''' One flag enables or disables all eleven selection-dependent controls together.
    ''' </summary>
    Private Sub ACTIVAR_OU_DESACTIVAR_BOTOES(ByVal Mostrar50 As Boolean)
        botaoEditar.Enabled = Mostrar50
        botaoExcluir.Enabled = Mostrar50
        botaoDesactivar1.Enabled = Mostrar50
        botaoEditarProduto.Enabled = Mostrar50
        ExcluirDefinitivamenteToolStripMenuItem.Enabled = Mostrar50
        opcaoAdicionar.Enabled = Mostrar50
        opcaoFicha.Enabled = Mostrar50
        botaoExcluirIten.Enabled = Mostrar50
        itemBaixaDeEstoque.Enabled = Mostrar50
        botaoPromocao.Enabled = Mostrar50
        botaoEstadoDeVencimento.Enabled = Mostrar50
    End Sub
    Private Sub PREPARAR_VISIBILIDADE_DOS_BOTOES1()
    End Sub
    Private Sub CONTROLAR_COLUNAS_DA_TABELA()

        If NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = False Then
            ' Hiding columns 1 and 10 only affects display; the colouring still reads column 10.
            tabelaProdutos.Columns(1).Visible = False
            tabelaProdutos.Columns(10).Visible = False
        End If
    End Sub
    Private Sub CARREGAR_CATGORIAS()

        Dim categorias As New ProdutoMicroCategoria22(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' Clearing first means repeated calls don't duplicate entries.
        comboMicroCategoria.Items.Clear()
        Dim listaCategorias As New List(Of String)
        ' The "all" entry sits at index 0, so real category names start at index 1.
        comboMicroCategoria.Items.Add("Todas categorias")
        listaCategorias = categorias.LISTAR_NOME_DE_CATEGORIA()
        For Each c As String In listaCategorias
            comboMicroCategoria.Items.Add(c)
        Next
    End Sub
    Private Sub PINTAR_TABELA_INSERCAO()
        Dim layout As DataGridViewCellStyle = New DataGridViewCellStyle
        Dim total = tabelaProdutos.Rows.Count
        ' The row count is read once before the loop; an empty grid skips the loop.
        For i = 0 To total - 1
            Dim promocaoP = 10
            Dim colunaVencimento = 9
            Dim coveniente = 11
            Dim cor = Color.Black
            Dim promocao As String = tabelaProdutos.Rows(i).Cells(promocaoP).Value
            Dim valorStock As String = tabelaProdutos.Rows(i).Cells(4).Value
            Dim vencimentoRegra As String = tabelaProdutos.Rows(i).Cells(colunaVencimento).Value
            Dim conveniencia As String = tabelaProdutos.Rows(i).Cells(coveniente).Value
            Dim heProteccao As Boolean = False
            ' Column 4 must hold text such as "12 Un". Stripping " Un" leaves "12", which converts
            ' implicitly to 12.
            Dim valorAtual As Integer = valorStock.Replace(" Un", "")


            ' Precedence: exact uppercase "SIM" in column 10 gives red. Otherwise "Expirado" in
            ' column 9 gives purple whatever the stock. Otherwise stock above zero gives green,
            ' else black.
            If promocao = "SIM" Then
                cor = Color.Red
            Else
                If valorAtual > 0 Then
                    If vencimentoRegra = "Expirado" Then
                        cor = Color.Purple
                    Else
                        cor = Color.Green
                    End If
                Else : cor = Color.Black
                    If vencimentoRegra = "Expirado" Then
                        cor = Color.Purple
                    Else : cor = Color.Black
                    End If
                End If

            End If
            ' Column 11 is compared case-insensitively and overrides the earlier colour. For
            ' example, stock "0 Un", column 10 "Não" and column 11 "sim" end up blue, not black.
            If UCase(conveniencia) = "SIM" Then cor = Color.Blue
            If heProteccao = True Then cor = Color.Yellow
            ' Cells 0 through 12 are coloured, so the grid needs at least 13 columns.
            tabelaProdutos.Rows(i).Cells(0).Style.ForeColor = cor
            tabelaProdutos.Rows(i).Cells(1).Style.ForeColor = cor
            tabelaProdutos.Rows(i).Cells(2).Style.ForeColor = cor
            tabelaProdutos.Rows(i).Cells(3).Style.ForeColor = cor
            tabelaProdutos.Rows(i).Cells(4).Style.ForeColor = cor
            tabelaProdutos.Rows(i).Cells(5).Style.ForeColor = cor
            tabelaProdutos.Rows(i).Cells(6).Style.ForeColor = cor
            tabelaProdutos.Rows(i).Cells(7).Style.ForeColor = cor
            tabelaProdutos.Rows(i).Cells(8).Style.ForeColor = cor
            tabelaProdutos.Rows(i).Cells(9).Style.ForeColor = cor
            tabelaProdutos.Rows(i).Cells(10).Style.ForeColor = cor
            tabelaProdutos.Rows(i).Cells(11).Style.ForeColor = cor
            tabelaProdutos.Rows(i).Cells(12).Style.ForeColor = cor

        Next
    End Sub


End Class
