' Lists project categories in a grid with how many projects use each, and lets the user add or
' rename a category through an editing panel. CARREGAR_TABELA and CARREGAR_TABELA_POR_NOME fill
' the grid from CategoriaProjecto, colour it with PINTAR_TABELA_INSERCAO and then reset the
' buttons through ATENCAO_TERMINEI_A_EDICAO. ADD and editar put a name in textoNome and either the
' marker "Novo" or an existing code in rodapeCodigo. botaoSalavar_Click reads that field to choose
' insert or update, reloads the grid and stores the saved name and code in Moduloteste.
Imports Lanrobex
Public Class F0014Categorias
#Region "NOVA MATRIZ"
    ''' <summary>
    ''' Colours columns 1 to 3 of each row green when the project count in column 3 is above zero,
    ''' and black otherwise. For example, a category used by 2 projects shows green, and one with 0
    ''' stays black.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()
        Dim estilo As New DataGridViewCellStyle
        Dim COR As Color
        For A As Integer = 0 To Tabela.Rows.Count - 1
            COR = Color.Black
            If CInt(Tabela.Rows(A).Cells(3).Value) > 0 Then
                COR = Color.Green
            End If
            Tabela.Rows(A).Cells(1).Style.ForeColor = COR
            Tabela.Rows(A).Cells(2).Style.ForeColor = COR
            Tabela.Rows(A).Cells(3).Style.ForeColor = COR
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from scratch. The columns are a row number starting at 1, the category
    ''' code, its name and its project count, and each count takes one more query per category. It
    ''' ends in the idle button state, which drops any edit in progress.
    ''' </summary>
    Private Sub CARREGAR_TABELA()
        Dim conexao As New CategoriaProjecto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Tabela.Rows.Clear()
        Dim item As New List(Of CategoriaProjecto)
        item = conexao.LISTAR_TODAS_CATEGORIAS
        Dim a As Integer = 0
        For Each or1 As CategoriaProjecto In item
            a = a + 1
            Dim cod1 As String = or1.Codigo_Categoria
            Dim for1 As String = or1.Designacao
            Dim for2 As Integer = conexao.QUANTOS_PROJECTOS_TEM_ESSA_CATEGORIA(or1.Codigo_Categoria)
            Tabela.Rows.Add(a, cod1, for1, for2)
        Next
        Tabela.ClearSelection()
        PINTAR_TABELA_INSERCAO()
        ATENCAO_TERMINEI_A_EDICAO()
    End Sub
    ''' <summary>
    ''' Works the same way as CARREGAR_TABELA, but the list comes filtered by the given text. The
    ''' search box calls it on every change.
    ''' </summary>
    Private Sub CARREGAR_TABELA_POR_NOME(Nome50 As String)
        Dim conexao As New CategoriaProjecto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Tabela.Rows.Clear()
        Dim item As New List(Of CategoriaProjecto)
        item = conexao.LISTAR_TODAS_CATEGORIAS_por_nome(Nome50)
        Dim a As Integer = 0
        For Each or1 As CategoriaProjecto In item
            a = a + 1
            Dim cod1 As String = or1.Codigo_Categoria
            Dim for1 As String = or1.Designacao
            Dim for2 As Integer = conexao.QUANTOS_PROJECTOS_TEM_ESSA_CATEGORIA(or1.Codigo_Categoria)
            Tabela.Rows.Add(a, cod1, for1, for2)
        Next
        Tabela.ClearSelection()
        PINTAR_TABELA_INSERCAO()
        ATENCAO_TERMINEI_A_EDICAO()
    End Sub
#End Region

#Region "JAVA SCRIPT"
    Private Sub F0014Categorias_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The footer is visible only while the global test flag is on.
        RODAPE.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        CARREGAR_TABELA()
    End Sub
#End Region
    ''' <summary>
    ''' Edit and delete become available only when exactly one row is selected. Save is switched off
    ''' in both branches.
    ''' </summary>
    Private Sub mostrar_esconder()
        If Tabela.SelectedRows.Count = 1 Then
            botaoSalavar.Enabled = False
            botaoEditar.Enabled = True
            botaoExcluir.Enabled = True

            opcaoEditar.Enabled = True
            opcaoExcluir.Enabled = True
        Else
            botaoSalavar.Enabled = False
            botaoEditar.Enabled = False
            botaoExcluir.Enabled = False

            opcaoEditar.Enabled = False
            opcaoExcluir.Enabled = False
        End If

        opcaoAdd.Enabled = True
    End Sub
    Private Sub Tabela_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabela.CellClick
        mostrar_esconder()
    End Sub
    ''' <summary>
    ''' Sets up insert mode. The "Novo" text in rodapeCodigo is the marker that botaoSalavar_Click
    ''' checks to choose an insert over an update.
    ''' </summary>
    Private Sub ADD()
        textoNome.Text = ""
        rodapeCodigo.Text = "Novo"

        botaoEditar.Enabled = False
        botaoExcluir.Enabled = False

        botaoSalavar.Enabled = True

        Panel8.Visible = True
    End Sub
    Private Sub editar()
        If Tabela.SelectedRows.Count = 0 Then
            Exit Sub
        End If
        ' Column 2 holds the name and column 1 the code, as the loaders lay them out. The code
        ' kept in rodapeCodigo is what the update later uses to find the category.
        textoNome.Text = Tabela.SelectedRows(0).Cells(2).Value
        rodapeCodigo.Text = Tabela.SelectedRows(0).Cells(1).Value


        botaoEditar.Enabled = False
        botaoExcluir.Enabled = False

        botaoSalavar.Enabled = True

        botaoSalavar.Enabled = False
        Panel8.Visible = True


        ' This call runs after the lines above, so it decides the final state: Save is enabled,
        ' and add, delete and search are locked.
        ATENCAO_ESTOU_EDITANTO()
    End Sub
    Private Sub EXCLUIR()

    End Sub
    Private Sub ATENCAO_ESTOU_EDITANTO()
        Panel8.Visible = True

        botaoSalavar.Enabled = True
        botaoAdicionar.Enabled = False

        opcaoAdd.Enabled = False
        botaoEditar.Enabled = False
        opcaoEditar.Enabled = False

        botaoExcluir.Enabled = False
        opcaoExcluir.Enabled = False

        ' Search stays off here because its reload would call ATENCAO_TERMINEI_A_EDICAO and close
        ' the editing panel.
        textoPesquisa2.Enabled = False
    End Sub
    ''' <summary>
    ''' Sets the idle state: the panel is hidden, and only adding and searching are available until
    ''' a row is selected.
    ''' </summary>
    Private Sub ATENCAO_TERMINEI_A_EDICAO()
        Panel8.Visible = False

        botaoSalavar.Enabled = False
        botaoAdicionar.Enabled = True

        opcaoAdd.Enabled = True
        botaoEditar.Enabled = False
        opcaoEditar.Enabled = False

        botaoExcluir.Enabled = False
        opcaoExcluir.Enabled = False

        textoPesquisa2.Enabled = True
    End Sub
    Private Sub botaoSalavar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoSalavar.Click
        Dim conexao As New CategoriaProjecto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' Looks for the "Novo" marker from ADD, ignoring case. Any other text is taken as the code
        ' of an existing category to update.
        If UCase(rodapeCodigo.Text) = "NOVO" Then
            Dim retorno As String = conexao.ADICIONAR1(textoNome.Text, "Sem comentário")
            ' ADICIONAR1 returns the new code as text. A result of zero or one character is
            ' treated as a failure, and the grid is left as it was.
            If retorno.Length > 1 Then
                MessageBox.Show("Categoria registada com sucesso!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Reloading clears neither textoNome nor rodapeCodigo, so the name and code stored
                ' below still belong to the category just saved.
                CARREGAR_TABELA()
                Moduloteste.String_do_momento = textoNome.Text
                Moduloteste.Codigo_do_momento = retorno
            Else
                MessageBox.Show("A acção não foi bem sucedida!" & vbNewLine & "Revê os dados e tente novamente", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            ' The update uses the code held in rodapeCodigo and the edited name.
            Dim retorno As Boolean = conexao.ACTUALIZAR1(rodapeCodigo.Text, textoNome.Text, "Sem comentário")
            If retorno Then
                MessageBox.Show("Os dados foram gravados com sucesso!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                CARREGAR_TABELA()

                ' Hands the saved name and its code to Moduloteste, the same way the insert path
                ' does.
                Moduloteste.String_do_momento = textoNome.Text
                Moduloteste.Codigo_do_momento = rodapeCodigo.Text
            Else
                MessageBox.Show("A acção não foi bem sucedida!" & vbNewLine & "Revê os dados e tente novamente", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    Private Sub opcaoEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opcaoEditar.Click
        editar()
    End Sub
    Private Sub opcaoAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opcaoAdd.Click
        ADD()
    End Sub
    Private Sub botaoExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoExcluir.Click
        EXCLUIR()
    End Sub
    Private Sub opcaoExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opcaoExcluir.Click
        EXCLUIR()
    End Sub
    Private Sub Tabela_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabela.CellDoubleClick
        editar()
    End Sub
    Private Sub textoPesquisa2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoPesquisa2.TextChanged
        Dim nome50 As String = textoPesquisa2.Text
        ' The search text is checked by Torvalor.Validar before it reaches the query. If it is
        ' rejected, the grid keeps its current rows and the warning label is shown. Clearing the
        ' box still goes through the lookup by name.
        If Torvalor.Validar.Nao_existem_Caracteres_estranhos(nome50) Then
            CARREGAR_TABELA_POR_NOME(nome50)
            legendaValidacao.Text = "Pesquisa concluída!"
            legendaValidacao.Visible = False
        Else
            legendaValidacao.Text = "Digitou caracteres que não são permitidos!"
            legendaValidacao.Visible = True
        End If
    End Sub
    Private Sub botaoAdicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoAdicionar.Click
        ADD()
    End Sub
End Class
