' Sets up the product menu control on load and keeps its item actions in step with the grid
' selection. On load, the footer and columns 1 and 10 are shown only in test mode, columns may be
' sized to the displayed cells, and then categories load before the grid is filled with empty
' filters. Selecting a row enables the actions and relabels the promotion button from that row.
Imports PelvoBex.NAVEGANDO
Imports PelvoBex.REGISTO_TEMPORARIO

Partial Public Class Fz02MenuProdutos
    Inherits System.Windows.Forms.UserControl

    Private Sub Fz02MenuProdutos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rodape.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        PREPARAR_VISIBILIDADE_DOS_BOTOES1()

        CONTROLAR_COLUNAS_DA_TABELA()
        Dim AQUI_NO_PRODUTO = NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_Nivel_de_categorias
        If NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda Then tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells

        CARREGAR_CATGORIAS()

        CARREGAR_TABELA_GERAL12_RESUMIDO("", "")
    End Sub

    Private Sub QUANDO_SELECCIONAR_UM_PRODUTO()

        ' Both zero rows and a multi-row selection disable the actions, so each action always
        ' works on one product.
        If tabelaProdutos.SelectedRows.Count = 1 Then
            ' Column 11 holds the promotion text ("Sim" or "Não"), and the menu text follows it.
            Dim EM_PROMOCAO = UCase(tabelaProdutos.SelectedRows(0).Cells(11).Value) = "SIM"
            ' Case is ignored, so "sim" also counts as in promotion; any other text gives the
            ' "Colocar" label.
            If EM_PROMOCAO Then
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
    ''' One flag drives every item-level button and menu entry, including the add and record-card
    ''' ones.
    ''' </summary>
    Private Sub ACTIVAR_OU_DESACTIVAR_BOTOES(ByVal Mostrar50 As Boolean)
        botaoEditar.Enabled = Mostrar50
        botaoExcluir.Enabled = Mostrar50
        botaoDesactivar1.Enabled = Mostrar50
        botaoAdicionar.Enabled = Mostrar50
        botaoFicha.Enabled = Mostrar50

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
        ' Columns are hidden by position, so adding or reordering grid columns changes which ones
        ' these lines hide.
        If NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = False Then
            tabelaProdutos.Columns(1).Visible = False
            tabelaProdutos.Columns(10).Visible = False

        End If

    End Sub

End Class
