''' <summary>
''' Lists the expense categories for the chosen class filter that are not yet part of the budget
''' whose code sits in the footer, and lets the user add one of them to that budget. Carregar_Tabela
''' rebuilds the grid, and the add routine acts on the selected row. Form load, the reload button
''' and a filter change all go through Carregar_Tabela. The two add buttons and a double-click all
''' go through the add routine, which reloads the grid after a successful add so the added category
''' drops out of the list.
''' </summary>
Public Class F00GastosForaDaRubrica
    ''' <summary>
    ''' ff supplies the category list read by Carregar_Tabela.
    ''' </summary>
    Private ff As New Lanrobex.CategoriaGasto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private gg As New Lanrobex.CategoriaGasto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private cc As New Lanrobex.ClasseGasto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)


    Private Sub Carregar_Tabela()
        Dim objz As New Lanrobex.RubricaDoOrcamento99(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim linha As Integer
        Dim codOrcamento As String
        codOrcamento = (rodapeCodigoOrcamento.Text)
        ' Clearing first keeps repeated reloads from stacking duplicate rows.
        tabela2.Rows.Clear()
        '==================================================================
        'CARREGAR A LISTA DE RUBRICAS EXISTENTES NA BASE DE DADOS
        '==================================================================
        Dim lista As New List(Of Lanrobex.CategoriaGasto)
        ' The combo text narrows the categories by class, and the second argument is always passed
        ' as "Todas".
        lista = ff.LISTAR_CATEGORIAS_RESUMIDAMENTE11(Me.comboClasseFiltro.Text, "Todas")
        linha = 0
        For Each item In lista
            Dim resultado As Boolean = (objz.ESTA_RUBRICA_ESTA_NESTE_ORCAMENTO(codOrcamento, item.CodigoCategoria))
            ' Categories already in the budget are skipped, and linha counts only the rows shown.
            ' For example, if the second of three categories is already in the budget, the two
            ' remaining rows are numbered 1 and 2.
            If resultado = False Then 'true para pegar quando existe e false para pegar aqueles que não existem

                linha = linha + 1
                Dim id As String = item.CodigoCategoria
                Dim desginacao As String
                Dim nomeClasse As String = item.NomeClasseGasto      'NATUREZA
                desginacao = item.Designacao 'NOME DA CONTA
                Dim natureza As String = item.Natureza  'CLASSE
                Dim eh_padrao As Boolean = CBool(item.Eh_Padrao)
                Dim Qtd_Detalhes1 As Integer
                Dim Qtd_Detalhes2 As Integer
                Dim Nc_Qtd As New Lanrobex.CategoriaGasto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                Dim Qtd_Rubricas As Integer

                ' A new query object is made for each displayed row, so each shown category costs
                ' two extra lookups.
                Qtd_Detalhes1 = Nc_Qtd.QUANTAS_LIGACOES_TEM_COM_GASTOS(id)
                Qtd_Detalhes2 = Nc_Qtd.QUANTAS_LIGACOES_TEM_COM_RUBRICAS(id)
                ' The last column shows links to expenses plus links to budget lines, for example
                ' 3 + 2 = 5.
                Qtd_Rubricas = Qtd_Detalhes1 + Qtd_Detalhes2
                tabela2.Rows.Add( _
                                linha,
                                id,
                                desginacao,
                                nomeClasse,
                                natureza,
                                eh_padrao,
                                Qtd_Rubricas
                                )

            End If
        Next

        ' With no row preselected, the add routine refuses to act until the user picks exactly one
        ' row.
        Me.tabela2.ClearSelection()
    End Sub
    Private Sub ADICIONAR_ESTA_RUBRICA_NO_ORCAMENTO()
        If Me.tabela2.SelectedRows.Count = 1 Then
            ' Cell 1 holds the category code, as placed by Carregar_Tabela, so reordering the grid
            ' columns would break this read.
            Dim Id_RUBRICA As String = Me.tabela2.SelectedRows(0).Cells(1).Value
            Dim codOrcamento As String = rodapeCodigoOrcamento.Text
            Dim doo As New Lanrobex.RubricaDoOrcamento99(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim resultado As String = doo.ADICIONAR14(codOrcamento, Id_RUBRICA, EU2.USER_NAME)
            ' A non-empty result counts as success and an empty one as failure.
            If resultado <> "" Then
                Dim msg As String = "Rubrica adicionada no Orçamento!"
                MessageBox.Show(msg, "Confirmação de exclusão!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Reloading removes the category just added, because it is now in the budget.
                Carregar_Tabela()
            Else
                Dim msg As String = "Não foi possível concluir a operação!"
                MessageBox.Show(msg, "Confirmação de exclusão!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Else
            Dim msg1 As String = "Por favor, seleccione um registo para editar!"
            MessageBox.Show(msg1, "Confirmação de exclusão!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub F00GastosForaDaRubrica_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The footer's visibility follows the test-mode flag, but its budget code is read either
        ' way.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Carregar_Tabela()
    End Sub
    Private Sub notaoRecarregar2_Click(sender As System.Object, e As System.EventArgs) Handles notaoRecarregar2.Click
        Carregar_Tabela()
    End Sub
    Private Sub botaoEditar_Click(sender As System.Object, e As System.EventArgs) Handles botaoEditar.Click
        ADICIONAR_ESTA_RUBRICA_NO_ORCAMENTO()
    End Sub

    Private Sub botaoEditar2_Click(sender As System.Object, e As System.EventArgs) Handles botaoEditar2.Click
        ADICIONAR_ESTA_RUBRICA_NO_ORCAMENTO()
    End Sub

    Private Sub tabela2_CellDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabela2.CellDoubleClick
        ADICIONAR_ESTA_RUBRICA_NO_ORCAMENTO()
    End Sub

    Private Sub comboClasseFiltro_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboClasseFiltro.SelectedIndexChanged
        ' Any error raised while reloading is swallowed, so the grid can be left cleared or only
        ' partly filled.
        Try
            Carregar_Tabela()
        Catch ex As Exception

        End Try
    End Sub
End Class
