' Lists the items returned by Material.LISTAR_CATEGORIAS_DE_CLIENTES in a grid, filters them in
' memory by the search box, and opens dialogs to add, edit, delete or add stock to the selected
' row. Every action reads the item code from grid column 1 and calls CARREGAR_TABELA_GERAL
' afterwards, so the grid and the button states are rebuilt after each change. Edit, delete and
' stock actions rely on exactly one selected row, and PREPARAR_VISIBILIDADE_DOS_BOTOES2 keeps
' their controls enabled only in that state.
Imports System.Data.OleDb
Imports Lanrobex
Imports Torvalor


Public Class Fz02MenuPaca
    ''' <summary>
    ''' Connected with the same connection string as Controle, but used only by ADICIONAR_ESTOQUE
    ''' for stock updates.
    ''' </summary>
    Dim Controle_Local As New Material(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Used for listing (CARREGAR_TABELA_GERAL) and deletion (EXCLUIR_PRODUTO).
    ''' </summary>
    Dim Controle As New Material(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Private Sub PINTAR_TABELA_INSERCAO()

        Dim formatoLinhas_GRAY As New DataGridViewCellStyle()

        For contador = 0 To tabelaProdutos.Rows.Count - 1
        Next
    End Sub

    ''' <summary>
    ''' Only whether the argument is empty matters: it decides whether to filter, and the filter
    ''' itself uses the search box text.
    ''' </summary>
    Private Sub CARREGAR_TABELA_GERAL(Filtro_Estatico_com_espaco_e_AND50 As String)

        Dim lista As New List(Of Material)
        lista = Controle.LISTAR_CATEGORIAS_DE_CLIENTES()
        If Filtro_Estatico_com_espaco_e_AND50 <> "" Then
            ' The test is a case-insensitive substring test on Designacao, and items whose
            ' Designacao is Nothing are dropped. If the box is cleared, the argument is still
            ' non-empty, so IndexOf("") returns 0 and every item with a Designacao is kept.
            lista = lista.FindAll(Function(m) m.Designacao IsNot Nothing AndAlso m.Designacao.IndexOf(textoPesquisa.Text, StringComparison.OrdinalIgnoreCase) >= 0)
        End If

        'remover todos os registos da "tabelaProdutos"
        tabelaProdutos.Rows.Clear()

        Dim contador = 0
        Dim Stock_total = 0.0

        For Each x In lista
            contador += 1

            'Gerando sequencia numerica proprio
            Dim sequencia = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contador, 2)
            'Gerando sequencia numerica proprio

            Dim codigo_Categoria = x.Codigo_Categoria
            Dim Designacao = x.Designacao
            Dim Estoque_Actual = x.Estoque_Actual
            Dim Preco_de_Venda = x.Preco_de_Venda.ToString("#,###.00, KZ")


            ' Column 1 holds the code that the edit, delete and stock actions later read back as
            ' the row's ID.
            tabelaProdutos.Rows.Add(sequencia, codigo_Categoria, Designacao, Preco_de_Venda, Estoque_Actual)
        Next

        PINTAR_TABELA_INSERCAO()

        'Esta instrucao retira a seleccao da primeira linha e ajuda ao processo de desabilitacao de botoes

        tabelaProdutos.ClearSelection()
        ' Runs after ClearSelection, so every reload leaves the row-dependent buttons disabled
        ' until a row is clicked again.
        PREPARAR_VISIBILIDADE_DOS_BOTOES2()

    End Sub

    Private Sub Fz02MenuPaca_Load(sender As Object, e As EventArgs) Handles Me.Load
        CARREGAR_TABELA_GERAL("")
    End Sub

    ''' <summary>
    ''' Enables these six controls only when exactly one row is selected; zero or several selected
    ''' rows disable them all.
    ''' </summary>
    Private Sub PREPARAR_VISIBILIDADE_DOS_BOTOES2()
        If (tabelaProdutos.SelectedRows.Count = 1) Then
            botaoEditar.Enabled = True
            botaoExcluir.Enabled = True
            botaoEditarProduto.Enabled = True
            botaoExcluirIten.Enabled = True
            botaoEstoque.Enabled = True
            itemAddEstoque.Enabled = True
        Else
            botaoEditar.Enabled = False
            botaoExcluir.Enabled = False
            botaoEditarProduto.Enabled = False
            botaoExcluirIten.Enabled = False
            botaoEstoque.Enabled = False
            itemAddEstoque.Enabled = False
        End If
    End Sub

    Private Sub tabelaProdutos_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles tabelaProdutos.CellClick
        PREPARAR_VISIBILIDADE_DOS_BOTOES2()
    End Sub

    Private Sub opcaoRecarregar_Click(sender As Object, e As EventArgs) Handles opcaoRecarregar.Click
        CARREGAR_TABELA_GERAL("")
    End Sub

    ''' <summary>
    ''' The "Novo" text in the footer field is what the dialog receives in place of an item code.
    ''' </summary>
    Private Sub ADD_NOVO_RESUMIDO()
        Dim [Interface] As New frm013PecaMecanica()

        [Interface].rodapeCodigoCategoria.Text = "Novo"
        ' ShowDialog blocks until the dialog closes, so the reload below picks up whatever it
        ' saved.
        [Interface].ShowDialog()

        CARREGAR_TABELA_GERAL("")
    End Sub

    Private Sub EDITAR_RESUMIDO()
        ' Also guards the double-click path, which is not tied to the button enabling.
        If tabelaProdutos.SelectedRows.Count = 0 Then Exit Sub
        Dim ID As String = CStr(tabelaProdutos.SelectedRows(0).Cells(1).Value)
        Dim [Interface] As New frm013PecaMecanica()

        [Interface].rodapeCodigoCategoria.Text = ID
        [Interface].ShowDialog()

        CARREGAR_TABELA_GERAL("")
    End Sub

    Private Sub EDITAR_COMPLETO()

    End Sub


    Private Sub EXCLUIR_PRODUTO()
        Dim MENSAGEM_DE_ERRO_EXCLUSAO As String
        If (tabelaProdutos.SelectedRows.Count = 1) Then
            ' Nothing is deleted unless the user answers Yes; on failure the grid is left as it
            ' was.
            Dim dialogo_exclusao_produto As DialogResult = MessageBox.Show("Tem certeza de que deseja excluír este produto?", "Confirmação de exclusão de produtos!", MessageBoxButtons.YesNo)
            If (dialogo_exclusao_produto = Windows.Forms.DialogResult.Yes) Then
                Dim idProd As String = tabelaProdutos.SelectedRows(0).Cells(1).Value.ToString
                Dim resposta_Exclusao As String = Controle.EXCLUIR(idProd)
                If (resposta_Exclusao) Then
                    MENSAGEM_DE_ERRO_EXCLUSAO = "O registo foi excluído com sucesso!"
                    MessageBox.Show(MENSAGEM_DE_ERRO_EXCLUSAO, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    CARREGAR_TABELA_GERAL("")
                Else
                    MENSAGEM_DE_ERRO_EXCLUSAO = "Não foi possível excluir o registo!" & vbNewLine & _
                                                "Por favor tente novamente."
                    MessageBox.Show(MENSAGEM_DE_ERRO_EXCLUSAO, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
        Else
            MessageBox.Show("Você deve seleccionar o produto alvo!")
        End If
    End Sub

    Private Sub botaoNovo_Click(sender As Object, e As EventArgs) Handles botaoNovo.Click
        ADD_NOVO_RESUMIDO()
    End Sub

    Private Sub botaoAddNovo_Click(sender As Object, e As EventArgs) Handles botaoAddNovo.Click
        ADD_NOVO_RESUMIDO()
    End Sub

    Private Sub botaoEditarProduto_Click(sender As Object, e As EventArgs) Handles botaoEditarProduto.Click
        EDITAR_RESUMIDO()
    End Sub

    Private Sub botaoEditar_Click(sender As Object, e As EventArgs) Handles botaoEditar.Click
        EDITAR_RESUMIDO()
    End Sub

    Private Sub botaoExcluir_Click(sender As Object, e As EventArgs) Handles botaoExcluir.Click
        EXCLUIR_PRODUTO()

    End Sub

    Private Sub botaoExcluirIten_Click(sender As Object, e As EventArgs) Handles botaoExcluirIten.Click
        EXCLUIR_PRODUTO()
    End Sub

    Private Sub tabelaProdutos_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles tabelaProdutos.CellDoubleClick
        EDITAR_RESUMIDO()
    End Sub

    ''' <summary>
    ''' Fires on every keystroke, so each character typed reloads and refilters the full list.
    ''' </summary>
    Private Sub textoPesquisa_TextChanged(sender As Object, e As EventArgs) Handles textoPesquisa.TextChanged
        Dim Texto_de_pesquisa As String = textoPesquisa.Text
        Dim Filtro_Estatico_com_espaco_e_AND50 As String = " and S.Designacao LIKE '%" & Texto_de_pesquisa & "%'"
        CARREGAR_TABELA_GERAL(Filtro_Estatico_com_espaco_e_AND50)
    End Sub


    Private Sub botaoInventarioPecas_Click(sender As Object, e As EventArgs) Handles botaoInventarioPecas.Click
        Dim Inventario_Interface As New frmInventarioPecas
        Inventario_Interface.ShowDialog()
    End Sub

    ''' <summary>
    ''' The control that calls this is enabled only with one selected row, which SelectedRows(0)
    ''' below depends on.
    ''' </summary>
    Private Sub ADICIONAR_ESTOQUE()
        Dim Resposta_Quantidade As String = InputBox("INFORME A QUANTIDADE")
        ' Cancelling the input box or typing non-numeric text leaves stock unchanged without any
        ' message.
        If Not IsNumeric(Resposta_Quantidade) Then Exit Sub
        ' CInt rounds non-integer input, using banker's rounding: "2.5" becomes 2 and "3.5"
        ' becomes 4.
        Dim Estoque_Adicional As Integer = CInt(Resposta_Quantidade)
        Dim ID = tabelaProdutos.SelectedRows(0).Cells(1).Value.ToString
        ' The quantity is passed as text, for example "5" to add five units to the item whose code
        ' is in column 1.
        Dim resposta_ACTUALIZAR_ESTOQUE As Boolean = Controle_Local.ACTUALIZAR_ESTOQUE(ID, CStr(Estoque_Adicional))
        If (resposta_ACTUALIZAR_ESTOQUE) Then
            Dim MENSAGEM_DE_ERRO_EXCLUSAO = "o Estoque foi alterado (+)"
            MessageBox.Show(MENSAGEM_DE_ERRO_EXCLUSAO, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            CARREGAR_TABELA_GERAL("")
        Else
            Dim MENSAGEM_DE_ERRO = "Não foi possível alterar o estoque!" & vbNewLine & _
                                "Por favor tente novamente."
            MessageBox.Show(MENSAGEM_DE_ERRO, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub itemAddEstoque_Click(sender As Object, e As EventArgs) Handles itemAddEstoque.Click
        ADICIONAR_ESTOQUE()
    End Sub

    Private Sub botaoEstoque_Click(sender As Object, e As EventArgs) Handles botaoEstoque.Click
        ADICIONAR_ESTOQUE()
    End Sub

End Class
