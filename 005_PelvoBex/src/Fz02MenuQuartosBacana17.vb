' A Windows Forms menu that shows one tile per room returned by the room data object, laid into a
' scrolling panel. On load it fills both base combos and then builds the tiles. Changing either
' base, the date, the full-trips checkbox or the ordering, or clicking reload, rebuilds the whole
' panel. Two buttons open the room-category and room forms as modal dialogs.
Imports Lanrobex
Public Class Fz02MenuQuartosBacana17
    ''' <summary>
    ''' These objects are built with the same connection string from VARIAVEIS_DE_CONEXAO.dalbenia.
    ''' cc supplies base names and codes, and ss supplies the room list.
    ''' </summary>
    Dim cc As New Agencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim ss As New Quarto14(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim CABINE As New AssentoDaViagem(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Both combos get "Todas" first, then the same base names in the same order. An entry of
    ''' "Todas" is read by CARREGAR_TABELA_GERAL as no base filter.
    ''' </summary>
    Private Sub LISTAR_BASES()
        comboBasepartida.Items.Clear()
        comboBaseChegada.Items.Clear()
        comboBasepartida.Items.Add("Todas")
        comboBaseChegada.Items.Add("Todas")
        For Each BASE In cc.LISTAR_NOMES_DE_BASES()
            comboBasepartida.Items.Add(BASE)
            comboBaseChegada.Items.Add(BASE)
        Next
    End Sub
    ''' <summary>
    ''' Builds a single tile with the given room code in its footer. The tile is docked to fill the
    ''' room panel.
    ''' </summary>
    Private Sub CRIAR_UM_QUARTO(ByVal IdQuarto50 As String)
        Dim FZNOVO As New FzMeuQuartosBacana17
        FZNOVO.rodapeCodigoQuarto.Text = IdQuarto50
        FZNOVO.Dock = DockStyle.Fill
        painelCaixaDeQuartos.Controls.Add(FZNOVO)

    End Sub
    Private Sub PINTAR_TABELA_INSERCAO()
    End Sub

    ''' <summary>
    ''' Rebuilds the room panel. It runs from Load and from every filter and reload handler, so any
    ''' change starts again from a fresh room list.
    ''' </summary>
    Private Sub CARREGAR_TABELA_GERAL()
        Dim DataEmCurso As Date = textoData.Value
        Dim data_A_USAR As String = Microsoft.VisualBasic.Left(CStr(DataEmCurso), 10)
        Dim CodigoBaseP As String = "Todas"
        Dim CodigoBaseD As String = "Todas"
        Dim BP, BC As String
        BP = comboBasepartida.Text
        BC = comboBaseChegada.Text
        If UCase(BP) <> "TODAS" And UCase(BP) <> "TODOS" Then
            CodigoBaseP = cc.BUSCAR_CODIGO_DE_UMA_AGENCIA_POR_NOME1(BP)
        End If
        If UCase(BC) <> "TODAS" And UCase(BC) <> "TODOS" Then
            CodigoBaseD = cc.BUSCAR_CODIGO_DE_UMA_AGENCIA_POR_NOME1(BC)
        End If

        Dim SELECAO_DE_LOTADOS As Boolean = selectorViagensLotadas.Checked
        Dim FILTRO1 As String = DEFINIR_FILTRO()
        Dim lista As New List(Of Quarto14)
        ' The room list comes from this call, which replaces the empty list created on the line
        ' above.
        lista = ss.LISTAR_TODOS_QUARTOS("", "")
        ' This runs on the panel before any tile is added in this pass.
        LIMPAR_CONTENTOR(painelCaixaDeQuartos)
        Dim contador As Integer = 0
        Dim total As Double = 0
        For Each prod In lista
            contador = contador + 1
            Dim c As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contador, 2)
            Dim BU As String = prod.CodigoQuarto
            ' Tiles are added in list order, one per room, each with its CodigoQuarto in the
            ' footer. Unlike CRIAR_UM_QUARTO, these tiles are not docked.
            Dim FZNOVO As New FzMeuQuartosBacana17
            FZNOVO.rodapeCodigoQuarto.Text = BU
            painelCaixaDeQuartos.Controls.Add(FZNOVO)
        Next
        PINTAR_TABELA_INSERCAO()
        PREPARAR_VISIBILIDADE_DOS_BOTOES2()
    End Sub

    Private Sub Fz02MenuQuartosBacana17_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' AutoScroll lets the panel scroll once the tiles overflow it. LISTAR_BASES runs before
        ' the first load so the combos already hold their entries.
        painelCaixaDeQuartos.AutoScroll = True
        LISTAR_BASES()
        CARREGAR_TABELA_GERAL()
    End Sub
    Private Sub PREPARAR_VISIBILIDADE_DOS_BOTOES2()
    End Sub

    Private Sub tabelaProdutos_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)
        PREPARAR_VISIBILIDADE_DOS_BOTOES2()
    End Sub

    Private Sub opcaoRecarregar_Click(sender As System.Object, e As System.EventArgs) Handles opcaoRecarregar.Click
        CARREGAR_TABELA_GERAL()
    End Sub

    Private Sub botaoAddNovo_Click(sender As System.Object, e As System.EventArgs) Handles botaoAddNovo.Click
        ADICIONAR_NOVA_FACTURA()
    End Sub

    Private Sub tabelaProdutos_CellDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)
        ADICIONAR_NOVA_FACTURA()

    End Sub
    ''' <summary>
    ''' Matches the exact combo text, so any other text, including empty, falls back to Designacao
    ''' ascending. For example, "Preço - Decrescente" returns " ORDER BY S.PrecoDeVenda Desc". The
    ''' leading space lets the clause be appended to a query.
    ''' </summary>
    Private Function DEFINIR_FILTRO() As String
        Dim O As String = ""
        If comboOrdenacao.Text = "Nome - Crescente" Then
            O = " ORDER BY S.Designacao Asc"
        ElseIf comboOrdenacao.Text = "Nome - Decrescente" Then
            O = " ORDER BY S.Designacao Desc"
        ElseIf comboOrdenacao.Text = "Preço - Crescente" Then
            O = " ORDER BY S.PrecoDeVenda Asc"
        ElseIf comboOrdenacao.Text = "Preço - Decrescente" Then
            O = " ORDER BY S.PrecoDeVenda Desc"
        ElseIf comboOrdenacao.Text = "Data - Crescente" Then
            O = " ORDER BY S.DataRegisto Asc"
        ElseIf comboOrdenacao.Text = "Data - Decrescente" Then
            O = " ORDER BY S.DataRegisto Desc"
        Else
            O = " ORDER BY S.Designacao Asc"
        End If
        Return O
    End Function

  

    Private Sub comboOrdenacao_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboOrdenacao.SelectedIndexChanged
        CARREGAR_TABELA_GERAL()
    End Sub

    Private Sub ADICIONAR_NOVA_FACTURA()

    End Sub

    Private Sub comboBasepartida_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboBasepartida.SelectedIndexChanged
        CARREGAR_TABELA_GERAL()
    End Sub

    Private Sub comboBaseChegada_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboBaseChegada.SelectedIndexChanged
        CARREGAR_TABELA_GERAL()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ADICIONAR_NOVA_FACTURA()

    End Sub

 
    Private Sub selectorViagensLotadas_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles selectorViagensLotadas.CheckedChanged
        CARREGAR_TABELA_GERAL()

    End Sub

    Private Sub textoData_ValueChanged(sender As System.Object, e As System.EventArgs) Handles textoData.ValueChanged
        CARREGAR_TABELA_GERAL()
    End Sub

  

    ''' <summary>
    ''' Opens the category form modally with "Novo" in its footer. ShowDialog blocks this form until
    ''' that dialog closes.
    ''' </summary>
    Private Sub botaoMenuCategoria_Click(sender As System.Object, e As System.EventArgs) Handles botaoMenuCategoria.Click
        Dim NC As New F09CategoriaQuarto
        NC.rodapeCodigoCategoria.Text = "Novo"
        NC.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the room form modally. This handler does not rebuild the panel when the dialog closes.
    ''' </summary>
    Private Sub botaoMenuQuartos_Click(sender As System.Object, e As System.EventArgs) Handles botaoMenuQuartos.Click
        Dim F As New F17Quarto
        F.ShowDialog()
    End Sub
End Class
