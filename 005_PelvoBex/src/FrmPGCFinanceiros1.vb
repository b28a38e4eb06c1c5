' Builds a three-level TreeView of groups, classes and accounts from the Listar methods of Grupo,
' Classe23 and Conta23, and shows a matching user control in Panel5 when a node is selected.
' Selection runs from TreeView1_AfterSelect through Mostrar_detalhes_do_Node_Seleccionado, which
' takes the code before the first hyphen of the node text, to SELECCIONAR_CONTA_A_USAR, which
' picks a loader by node depth. Each loader calls LIMPAR_CONTENTOR on Panel5 before adding its own
' control. The tree is rebuilt on form load and from the refresh menu item.
Imports Lanrobex

Public Class FrmPGCFinanceiros1

    Dim rr As New Classe(dalbenia.String_de_Conexao)

    Dim ff As New SubContaFILHO(dalbenia.String_de_Conexao)
    Dim nnn As New SubContaNETO(dalbenia.String_de_Conexao)

    Dim ccc As New Conta(dalbenia.String_de_Conexao)
    Dim ppp As New SubContaPAI(dalbenia.String_de_Conexao)

    Private Sub CARREGAR_CONTAS()

        ' Clearing first keeps the positional indexes classer and conter in step with node
        ' positions, because child nodes are later reached by index rather than by key.
        TreeView1.Nodes.Clear()

        Dim rootImageIndex As Integer = 0
        Dim leafImageIndex As Integer = 1

        'apresenta todos os grupos

        Dim Lista_de_grupos As New List(Of Grupo)
        Lista_de_grupos = Grupo.Listar
        ' Starts at -1 and is incremented right after each group is added, so it holds the index
        ' of the group just added; conter does the same for classes within the current group.
        Dim classer As Integer = -1
        For Each Grupo In Lista_de_grupos
            Dim Dsc = Grupo.Nome
            ' The node key is the object's ToString text; group nodes use image 0 both normally
            ' and when selected, while deeper nodes switch to image 1 when selected.
            TreeView1.Nodes.Add(Grupo.ToString(), Dsc, rootImageIndex, 0)

            classer = classer + 1

            'apresenta as classes

            Dim Lista_de_classes As New List(Of Classe23)
            ' Listar takes no group argument, so every group receives the same full list of
            ' classes, and in the same way every class receives the full list of accounts at the
            ' inner loop.
            Lista_de_classes = Classe23.Listar
            Dim conter As Integer = -1
            For Each Classe23 In Lista_de_classes
                Dim Dsc23 = Classe23.Nome
                TreeView1.Nodes(classer).Nodes.Add(Classe23.ToString(), Dsc23, rootImageIndex, leafImageIndex)

                conter = conter + 1

                'apresenta as contas 

                Dim Lista_de_contas As New List(Of Conta23)
                Lista_de_contas = Conta23.Listar
                Dim subconter As Integer = -1
                For Each Conta23 In Lista_de_contas
                    Dim Dsc23ss = Conta23.Nome
                    Dim Dsc23s = Conta23.Nome
                    TreeView1.Nodes(classer).Nodes(conter).Nodes.Add(Conta23.ToString(), Dsc23s, rootImageIndex, leafImageIndex)
                    subconter = subconter + 1
                Next

            Next

        Next



    End Sub

    Private Sub FrmPGCFinanceiros1_Load(ByVal Sender As System.Object, ByVal e As EventArgs) Handles MyBase.Load

        CARREGAR_CONTAS()

    End Sub


    Private Sub Mostrar_detalhes_do_Node_Seleccionado()
        Dim letra, texto, classeOu As String

        Dim nivel As Integer

        Try
            ' With no node selected this throws, and the handler below then shows the "no account
            ' selected" message.
            nivel = TreeView1.SelectedNode.Level


            classeOu = TreeView1.SelectedNode.Text

            texto = ""
            letra = ""

            Dim i As Integer = 0

            ' Collects characters up to the first hyphen, so text "61-Vendas" gives texto "61".
            ' Text with no hyphen reads past its end and raises an exception whose message the
            ' handler shows.
            While letra <> "-"
                letra = classeOu.Chars(i)

                If letra <> "-" Then
                    texto = texto + letra
                End If
                i = i + 1
            End While

            legendaContaVisada.Text = classeOu

            SELECCIONAR_CONTA_A_USAR(nivel, texto)

        Catch ex As Exception
            If TreeView1.SelectedNode Is Nothing Then
                MessageBox.Show("Não foi seleccionado alguma conta")
            Else
                MessageBox.Show(ex.Message)
            End If
        End Try

    End Sub

    Private Sub CARREGAR_CONTAS_DE_UMA_CLASSE(ByVal Classe50 As Integer)
        LIMPAR_CONTENTOR(Panel5)
        Dim userControol As New FzContas
        userControol.rodapeClasse.Text = Classe50
        Panel5.Controls.Add(userControol)

    End Sub

    Private Sub CARREGAR_SUB_CONTAS_PAI_DE_UMA_CONTA(ByVal Cnota50 As Integer)
        LIMPAR_CONTENTOR(Panel5)
        Dim userControol As New FzSubContasPai
        userControol.rodapeConta.Text = Cnota50
        Panel5.Controls.Add(userControol)

    End Sub

    Private Sub CARREGAR_SUB_CONTA_FILHO_DEU_UMA_SUB_CONTA_PAI(ByVal Sub_conta_Pai50 As String)
        LIMPAR_CONTENTOR(Panel5)
        Dim userControol As New Fz09SubContasFilho
        userControol.rodapeSubContaPai.Text = Sub_conta_Pai50
        Panel5.Controls.Add(userControol)

    End Sub

    Private Sub CARREGAR_SUB_CONTAS_NETOS(ByVal Sub_Conta_Pai50 As String)
        LIMPAR_CONTENTOR(Panel5)
        Dim userControol As New Fz09SubContasNeto
        userControol.textoSubContaFilho.Text = Sub_Conta_Pai50
        Panel5.Controls.Add(userControol)

    End Sub

    Private Sub CARREGAR_SUB_CONTAS_BISNETO_PARANADA(ByVal Sub_Conta_Pai50 As String)
        LIMPAR_CONTENTOR(Panel5)
        Dim userControol As New Fz09SubContasNeto
        userControol.textoSubContaFilho.Text = Sub_Conta_Pai50
        ' Uses the same control as the level-3 loader, but unbinds its product grid before it is
        ' displayed.
        userControol.tabelaProdutos.DataSource = Nothing
        Panel5.Controls.Add(userControol)

    End Sub

    Private Sub SELECCIONAR_CONTA_A_USAR(ByVal Nivel50 As Integer, ByVal Conta_ou_Sub_Conta50 As String)
        Dim Nivel As Integer
        Dim Conta_ou_Sub_Conta As String


        Nivel = Nivel50
        Conta_ou_Sub_Conta = Conta_ou_Sub_Conta50


        ''verifica as subcontas

        Select Case Nivel
            Case 0
                ' The prefix string is converted implicitly to the Integer parameter. A
                ' non-numeric prefix raises an exception that reaches the handler in
                ' Mostrar_detalhes_do_Node_Seleccionado, and the same applies to case 1.
                CARREGAR_CONTAS_DE_UMA_CLASSE(Conta_ou_Sub_Conta) 'apresenta todas as contas da clase selccionada


                ''apresenta as sub conta pai de uma certa conta
            Case 1
                CARREGAR_SUB_CONTAS_PAI_DE_UMA_CONTA(Conta_ou_Sub_Conta)

                '' apresenta as sub conta filho de uma certa sub conta pai
            Case 2
                CARREGAR_SUB_CONTA_FILHO_DEU_UMA_SUB_CONTA_PAI(Conta_ou_Sub_Conta)

                '' apresenta as subconta neto de uma certa sub conta filho
            Case 3
                CARREGAR_SUB_CONTAS_NETOS(Conta_ou_Sub_Conta)
                ''apresenta as subconta bisneto de uma certa subconta neto
            Case 4
                CARREGAR_SUB_CONTAS_BISNETO_PARANADA(Conta_ou_Sub_Conta)
        End Select


    End Sub


    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect

        ' Runs on each selection change and replaces the control shown in Panel5 with one for the
        ' new node.
        Mostrar_detalhes_do_Node_Seleccionado()


    End Sub

    Private Sub ActualizarOPGCToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ActualizarOPGCToolStripMenuItem.Click
        ' Rebuilds the whole tree from the current lists.
        CARREGAR_CONTAS()
    End Sub
End Class
