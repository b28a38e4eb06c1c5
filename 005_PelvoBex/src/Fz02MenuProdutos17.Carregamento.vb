' Sets up a product list user control: on load it hides the footer and two grid columns, fills the
' micro-category combo, and then calls CARREGAR_TABELA_GERAL12_RESUMIDO with two empty strings.
' PINTAR_TABELA_INSERCAO colours each grid row from its stock, expiry and state cells, and
' ACTIVAR_OU_DESACTIVAR_BOTOES switches the product action controls on or off as a group.
Imports Bunifu
Imports Bunifu.Framework.UI
Imports Bunifu.Framework.Lib
Imports Torvalor.UniversalForms
Imports LivroDePontosJalnevanEP.Validacoes_da_EF
Imports FacturacaoElectronica.sqlgestao
Imports FacturacaoElectronica.Stocks
Imports Lanrobex.Controlador_Monetario
Imports Lanrobex.Controlador_de_Fechamento
Imports Torvalor.UsuarioEnlaces
Imports Lanrobex.CustomerDetails
Imports Lanrobex.Controlador_De_Artigos_RH

Partial Public Class Fz02MenuProdutos17
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The column hiding and the category fill run before the grid load.
    ''' </summary>
    Private Sub Fz02MenuProdutos17_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        rodape.Visible = False
        CONTROLAR_COLUNAS_DA_TABELA()
        Dim cop_DE_BASE As Integer = 1

        CARREGAR_CATGORIAS()

        CARREGAR_TABELA_GERAL12_RESUMIDO("", "")

    End Sub
    ''' <summary>
    ''' A single flag drives the Enabled state of all twelve buttons and menu items, so they are
    ''' always switched together.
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
        botaoEstadoDeVencimento.Enabled = Mostrar50
    End Sub
    ''' <summary>
    ''' Columns are addressed by zero-based position, so the grid needs at least 11 columns. Column
    ''' 10 stays hidden but is still read and painted by PINTAR_TABELA_INSERCAO.
    ''' </summary>
    Private Sub CONTROLAR_COLUNAS_DA_TABELA()

        tabelaProdutos.Columns(1).Visible = False

        tabelaProdutos.Columns(10).Visible = False
    End Sub

    ''' <summary>
    ''' The combo is cleared first, so repeated calls do not duplicate entries. "Todas categorias"
    ''' always sits at index 0, and the category names follow from index 1.
    ''' </summary>
    Private Sub CARREGAR_CATGORIAS()
        Dim cat As New ProdutoMicroCategoria22(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        comboMicroCategoria.Items.Clear()
        Dim lista_de_dados As New List(Of String)
        comboMicroCategoria.Items.Add("Todas categorias")
        lista_de_dados = cat.LISTAR_NOME_DE_CATEGORIA()
        For Each s As String In lista_de_dados
            comboMicroCategoria.Items.Add(s)
        Next
    End Sub
    Private Sub PINTAR_TABELA_INSERCAO()
        Dim estilo_de_linha As New DataGridViewCellStyle


        For cop = 0 To tabelaProdutos.Rows.Count - 1

            Dim Estado_de_vencimento As String = ""
            Dim Selector_de_Vencimento As String = ""
            Dim Unidades_em_stock As String = ""
            Dim estado_do_artigo As String = ""

            Dim pos_coluna_KGS As Integer = 9
            Dim pos_coluna_Vencimento_produto As Integer = 10
            Dim Posicao_de_estados_de_Vencimento As Integer = 11

            Dim cor_S As Color = Color.Black

            ' Cells are read by fixed position: 4 holds stock, 9 holds the article state, 10 holds
            ' the expiry selector, and 11 holds the expiry state.
            Selector_de_Vencimento = tabelaProdutos.Rows(cop).Cells(pos_coluna_Vencimento_produto).Value
            Unidades_em_stock = tabelaProdutos.Rows(cop).Cells(4).Value
            estado_do_artigo = tabelaProdutos.Rows(cop).Cells(pos_coluna_KGS).Value
            Estado_de_vencimento = tabelaProdutos.Rows(cop).Cells(Posicao_de_estados_de_Vencimento).Value

            Dim actualizarEstado As Boolean = False

            ' Stock text such as "12 Un" becomes "12" and is then implicitly converted to 12. Text
            ' that is still non-numeric makes the conversion throw.
            Dim quantidade As Integer = Unidades_em_stock.Replace(" Un", "")


            ' The first rule that matches wins. "SIM" in column 10 gives red. Otherwise, stock
            ' above zero gives green, or purple when the state is "Expirado". Zero or less gives
            ' black, or purple when expired. Example: "3 Un", "Expirado", "NAO" gives purple.
            If Selector_de_Vencimento = "SIM" Then
                cor_S = Color.Red
            ElseIf quantidade > 0 Then
                If estado_do_artigo = "Expirado" Then
                    cor_S = Color.Purple
                Else
                    cor_S = Color.Green
                End If
            Else
                cor_S = Color.Black
                If estado_do_artigo = "Expirado" Then
                    cor_S = Color.Purple
                Else
                    cor_S = Color.Black
                End If

            End If

            ' Column 11 is compared case-insensitively, so "sim" also overrides every earlier
            ' colour with blue. Column 10 is compared case-sensitively.
            If UCase(Estado_de_vencimento) = "SIM" Then
                cor_S = Color.Blue
            End If

            If actualizarEstado = True Then
                cor_S = Color.Yellow
            End If

            ' The colour goes to cells 0 through 12, so each row needs at least 13 cells.
            tabelaProdutos.Rows(cop).Cells(0).Style.ForeColor = cor_S
            tabelaProdutos.Rows(cop).Cells(1).Style.ForeColor = cor_S
            tabelaProdutos.Rows(cop).Cells(2).Style.ForeColor = cor_S
            tabelaProdutos.Rows(cop).Cells(3).Style.ForeColor = cor_S
            tabelaProdutos.Rows(cop).Cells(4).Style.ForeColor = cor_S
            tabelaProdutos.Rows(cop).Cells(5).Style.ForeColor = cor_S
            tabelaProdutos.Rows(cop).Cells(6).Style.ForeColor = cor_S
            tabelaProdutos.Rows(cop).Cells(7).Style.ForeColor = cor_S
            tabelaProdutos.Rows(cop).Cells(8).Style.ForeColor = cor_S
            tabelaProdutos.Rows(cop).Cells(9).Style.ForeColor = cor_S
            tabelaProdutos.Rows(cop).Cells(10).Style.ForeColor = cor_S
            tabelaProdutos.Rows(cop).Cells(11).Style.ForeColor = cor_S
            tabelaProdutos.Rows(cop).Cells(12).Style.ForeColor = cor_S
        Next
    End Sub
End Class
