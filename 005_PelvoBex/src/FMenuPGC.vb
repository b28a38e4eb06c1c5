' Builds a five-level account tree (class, account, parent sub-account, child, grandchild) from
' the data-access fields when the form loads and when the refresh menu item is clicked. Selecting
' a node reads the code before the first "-" in its text and dispatches on the node's depth. Each
' dispatch empties Panel5 and adds one new details control seeded with that code. All five
' data-access objects share one connection string, and only the tree loader uses them.
Imports Lanrobex
Public Class FMenuPGC
    Dim rr As New Classe(dalbenia.String_de_Conexao)
    Dim ff As New SubContaFILHO(dalbenia.String_de_Conexao)
    Dim nnn As New SubContaNETO(dalbenia.String_de_Conexao)
    Dim ccc As New Conta(dalbenia.String_de_Conexao)
    Dim ppp As New SubContaPAI(dalbenia.String_de_Conexao)

    ''' <summary>
    ''' Each level lists names under its parent's code, looks up each name's code, and adds a node
    ''' whose text is code-name. New nodes are reached by counters that track the index of the last
    ''' node added at each level. Each counter is reset to -1 for every new parent and incremented
    ''' right after the Add, so the next deeper Add finds the right node.
    ''' </summary>
    Private Sub CARREGAR_CONTAS()
        Dim imagem_de_classe = 0
        Dim imagem_de_Conta = 1
        ' Clearing first means a refresh replaces the tree rather than appending a second copy.
        TreeView1.Nodes.Clear()

        Dim listaClasse As New List(Of String)
        listaClasse = rr.LISTAR_NOMES_DE_CLASSES()
        Dim contadorCLasse = -1
        'Percorrer a lista
        Dim porcentagem As Integer = 0
        For Each C In listaClasse
            ' The bar rises by 10 per class, so four classes end at 40. A ProgressBar rejects a
            ' Value above its Maximum.
            porcentagem = porcentagem + 10
            ProgressBar1.Value = porcentagem

            Dim codigo_classe As Integer = CInt(rr.BUSCAR_CLASSE_POR_DESIGNACAO(C))
            Dim classe_designacao = CStr(codigo_classe & "-" & C.ToString)
            ' The key is the plain name and the text is code-name, so code 3 with name "Vendas"
            ' shows "3-Vendas".
            TreeView1.Nodes.Add(C.ToString, classe_designacao, imagem_de_classe, 0)
            contadorCLasse = contadorCLasse + 1

            Dim listaContas As New List(Of String)
            listaContas = ccc.LISTAR_NOMES_DE_CONTAS(codigo_classe)
            Dim contadorSubcontas_Pai = -1
            For Each c1 In listaContas
                ' Accounts are looked up by name alone, while the deeper levels below also pass
                ' their parent's code. That keeps a repeated name under different parents tied to
                ' the right code.
                Dim codigo_conta = ccc.BUSCAR_CONTA_DE_UMA_CONTA_POR_DESIGNACAO(c1)
                Dim conta_designacao = CStr(codigo_conta & "-" & c1.ToString)
                TreeView1.Nodes(contadorCLasse).Nodes.Add(c1.ToString, conta_designacao, imagem_de_classe, imagem_de_Conta)
                contadorSubcontas_Pai = contadorSubcontas_Pai + 1
                Dim listaSubcontas_Pai As New List(Of String)
                listaSubcontas_Pai = ppp.LISTAR_NOMES_DE_SUB_CONTAS_PAI(codigo_conta)
                Dim contadorSubcontasFilhos = -1
                For Each s1 In listaSubcontas_Pai
                    Dim cod_sub_contai_pai = ppp.BUSCAR_CONTA_POR_DESIGNACAO(s1, codigo_conta)
                    Dim subconta_designacao = CStr(cod_sub_contai_pai & "-" & s1.ToString)
                    TreeView1.Nodes(contadorCLasse).Nodes(contadorSubcontas_Pai).Nodes.Add(s1.ToString, subconta_designacao, imagem_de_classe, imagem_de_Conta)
                    contadorSubcontasFilhos = contadorSubcontasFilhos + 1
                    Dim listaSubcontaFilhos As New List(Of String)
                    listaSubcontaFilhos = ff.LISTAR_NOMES(cod_sub_contai_pai)
                    Dim contador2 = -1
                    For Each cc In listaSubcontaFilhos
                        Dim codigo_subconta_filho = ff.BUSCAR_CONTA_POR_DESIGNACAO(cc, cod_sub_contai_pai)
                        Dim designacao_subconta_FIlho = CStr(codigo_subconta_filho & "-" & cc.ToString)
                        TreeView1.Nodes(contadorCLasse).Nodes(contadorSubcontas_Pai).Nodes(contadorSubcontasFilhos).Nodes.Add(cc.ToString, designacao_subconta_FIlho, imagem_de_classe, imagem_de_Conta)
                        contador2 = contador2 + 1
                        Dim listaSubcontaNeto As New List(Of String)
                        listaSubcontaNeto = nnn.LISTAR_NOMES(codigo_subconta_filho)
                        Dim contador3 = -1
                        For Each n In listaSubcontaNeto
                            Dim cod_subcota_neto = nnn.BUSCAR_CONTA_POR_DESIGNACAO(n, codigo_subconta_filho)
                            Dim designacao_do_Neto = CStr(cod_subcota_neto & "-" & n.ToString)
                            ' Grandchild nodes are keyed by their code, while the other levels use
                            ' the name.
                            TreeView1.Nodes(contadorCLasse).Nodes(contadorSubcontas_Pai).Nodes(contadorSubcontasFilhos).Nodes(contador2).Nodes.Add(cod_subcota_neto.ToString, designacao_do_Neto, imagem_de_classe, imagem_de_Conta)
                            contador3 = contador3 + 1
                        Next
                    Next
                Next
            Next
        Next
    End Sub

    Private Sub FMenuPGC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CARREGAR_CONTAS()
    End Sub

    ''' <summary>
    ''' Reads the selected node's depth and code prefix, shows the full text in the caption, then
    ''' dispatches. With no selection, reading SelectedNode throws, and the Catch reports that no
    ''' account was chosen.
    ''' </summary>
    Private Sub Mostrar_detalhes_do_Node_Seleccionado()
        Try
            Dim nivel = TreeView1.SelectedNode.Level
            Dim t As String = TreeView1.SelectedNode.Text
            Dim TT = ""
            Dim ee As String = ""
            Dim index As Integer = 0
            ' Collects the characters before the first "-" in the node text, which CARREGAR_CONTAS
            ' builds as code-name. For example, "31-Clientes" gives "31". Text with no "-" runs
            ' past the end, throws, and is reported in the Catch below.
            Do While ee <> "-"
                ee = t(index)
                If (ee <> "-") Then
                    TT = TT + ee
                End If
                index = index + 1
            Loop
            legendaContaVisada.Text = t
            SELECCIONAR_CONTA_A_USAR(CInt(nivel), CStr(TT))
        Catch ex As Exception
            If TreeView1.SelectedNode Is Nothing Then
                MessageBox.Show("Não foi seleccionado alguma conta")
            Else
                MessageBox.Show(ex.Message)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Every panel loader calls LIMPAR_PAINEL_DE_DETALHES first, so Panel5 holds one details
    ''' control at a time. The selected code reaches that control through one of its text labels.
    ''' </summary>
    Private Sub CARREGAR_CONTAS_DE_UMA_CLASSE(ByVal Classe50 As Integer)
        LIMPAR_PAINEL_DE_DETALHES()
        Dim f16 As New FzContas
        f16.rodapeClasse.Text = CStr(Classe50)
        Panel5.Controls.Add(f16)
    End Sub

    Private Sub LIMPAR_PAINEL_DE_DETALHES()
        ' Disposing a child control removes it from its parent's Controls, so index 0 is always
        ' the next remaining control and the loop ends when none are left.
        Do While Panel5.Controls.Count > 0
            Panel5.Controls(0).Dispose()
        Loop
    End Sub

    Private Sub CARREGAR_SUB_CONTAS_PAI_DE_UMA_CONTA(ByVal Cnota50 As Integer)
        LIMPAR_PAINEL_DE_DETALHES()
        Dim f16 As New FzSubContasPai
        f16.rodapeConta.Text = CStr(Cnota50)
        Panel5.Controls.Add(f16)
    End Sub

    Private Sub CARREGAR_SUB_CONTA_FILHO_DEU_UMA_SUB_CONTA_PAI(ByVal Sub_conta_Pai50 As String)
        LIMPAR_PAINEL_DE_DETALHES()
        Dim f16 As New Fz09SubContasFilho
        f16.rodapeSubContaPai.Text = Sub_conta_Pai50
        Panel5.Controls.Add(f16)
    End Sub
    Private Sub CARREGAR_SUB_CONTAS_NETOS(ByVal Sub_Conta_Pai50 As String)
        LIMPAR_PAINEL_DE_DETALHES()
        Dim f16 As New Fz09SubContasNeto
        f16.textoSubContaFilho.Text = Sub_Conta_Pai50
        Panel5.Controls.Add(f16)

    End Sub
    ''' <summary>
    ''' Depth-4 nodes reuse the grandchild details control and clear its tabelaProdutos data source.
    ''' </summary>
    Private Sub CARREGAR_SUB_CONTAS_BISNETO_PARANADA(ByVal Sub_Conta_Pai50 As String)
        LIMPAR_PAINEL_DE_DETALHES()
        Dim f16 As New Fz09SubContasNeto
        f16.textoSubContaFilho.Text = Sub_Conta_Pai50
        f16.tabelaProdutos.DataSource = Nothing
        Panel5.Controls.Add(f16)
    End Sub


    Private Sub SELECCIONAR_CONTA_A_USAR(ByVal Nivel50 As Integer, ByVal Conta_ou_Sub_Conta50 As String)
        ' Depths 0 and 1 convert the code with CInt, which throws on a non-numeric prefix; that
        ' error surfaces in the Catch of the caller. Depths 2 to 4 pass the text unchanged, and
        ' any other depth leaves the panel as it was.
        Select Case Nivel50
            Case 0
                CARREGAR_CONTAS_DE_UMA_CLASSE(CInt(Conta_ou_Sub_Conta50))
            Case 1
                CARREGAR_SUB_CONTAS_PAI_DE_UMA_CONTA(CInt(Conta_ou_Sub_Conta50))
            Case 2
                CARREGAR_SUB_CONTA_FILHO_DEU_UMA_SUB_CONTA_PAI(Conta_ou_Sub_Conta50)
            Case 3
                CARREGAR_SUB_CONTAS_NETOS(Conta_ou_Sub_Conta50)
            Case 4
                CARREGAR_SUB_CONTAS_BISNETO_PARANADA(Conta_ou_Sub_Conta50)
        End Select
    End Sub

    ''' <summary>
    ''' Any change of selection refreshes the details panel, so the panel always matches the
    ''' highlighted node.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles TreeView1.AfterSelect
        Mostrar_detalhes_do_Node_Seleccionado()
    End Sub

    Private Sub ActualizarOPGCToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ActualizarOPGCToolStripMenuItem.Click
        CARREGAR_CONTAS()
    End Sub
End Class
