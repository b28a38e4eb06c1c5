''' <summary>
''' Shows a three-level account tree and responds to node selection. On load, CARREGAR_CONTAS adds
''' each entry of Grupo.Listar as a root, both Classe23 entries under every root and both Conta23
''' entries under every second-level node, reaching each parent through running indices that track
''' the node just added. After a selection, the node text up to its first hyphen and the node depth
''' go to SELECCIONAR_CONTA_A_USAR, which calls the depth 0, 1 or 2 handler; each handler only shows
''' a message naming its level. Text without a hyphen raises an exception before the caption
''' updates, and the handler swallows any exception.
''' </summary>
Public Class FrmPGCFinanceiros


#Region "PROCEDIMENTOS PRIVADOS DE CARACTER INTERNO NESTE FORMULARIO"

    Private Sub CARREGAR_CONTAS()
        TreeView1.Nodes.Clear()
        Dim Contador1 As Integer = 0
        Dim Contador2 As Integer = 1
        Dim Lista0 As List(Of Grupo)
        Lista0 = New List(Of Grupo)
        Lista0 = Grupo.Listar
        Dim Indice As Integer
        Indice = -1

        For Each Item0 In Lista0
            Dim Nome As String
            Nome = Item0.Nome
            TreeView1.Nodes.Add(Item0.ToString, Nome, Contador1, 0)
            Indice = Indice + 1
            Dim Lista1 As List(Of Classe23)
            Lista1 = New List(Of Classe23)
            Lista1 = Classe23.Listar()
            Dim Indice1 As Integer
            Indice1 = -1
            For Each Item1 In Lista1
                Dim Nome1 As String
                Nome1 = Item1.Nome
                TreeView1.Nodes(Indice).Nodes.Add(Item1.ToString, Nome1, Contador1, Contador2)
                Indice1 = Indice1 + 1

                Dim Lista2 As List(Of Conta23)
                Lista2 = New List(Of Conta23)
                Lista2 = Conta23.Listar()
                Dim Indice2 As Integer
                Indice2 = -1

                For Each Item2 In Lista2
                    Dim Nome2 As String
                    Nome2 = Item2.Nome
                    Dim DescricaodoNode As String
                    DescricaodoNode = Item2.Nome
                    TreeView1.Nodes(Indice).Nodes(Indice1).Nodes.Add(Item2.ToString, DescricaodoNode, Contador1, Contador2)
                    Indice2 = Indice2 + 1

                Next
            Next
        Next

    End Sub
    Private Sub Mostrar_detalhes_do_Node_Seleccionado()
        Try
            Dim Level As Integer
            Level = TreeView1.SelectedNode.Level

            Dim Nome_do_Node_Seleccionado As String
            Nome_do_Node_Seleccionado = TreeView1.SelectedNode.Text

            Dim vrx As String = ""
            Dim Char1 As String = ""

            Dim Contador1 As Integer = 0
            Do While Char1 <> "-"
                Char1 = Nome_do_Node_Seleccionado(Contador1)
                If Char1 <> "-" Then
                    vrx = vrx & Char1
                End If
                Contador1 = Contador1 + 1

            Loop

            legendaContaVisada.Text = Nome_do_Node_Seleccionado
            SELECCIONAR_CONTA_A_USAR(Level, vrx)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub SELECCIONAR_CONTA_A_USAR(ByVal Nivel50 As Integer, ByVal Conta_ou_Sub_Conta50 As String)
        Select Case Nivel50
            Case 0
                CARREGAR_CONTAS_DE_UMA_CLASSE(Conta_ou_Sub_Conta50)
            Case 1
                CARREGAR_SUB_CONTAS_PAI_DE_UMA_CONTA(Conta_ou_Sub_Conta50)
            Case 2
                CARREGAR_SUB_CONTA_FILHO_DEU_UMA_SUB_CONTA_PAI(Conta_ou_Sub_Conta50)
            Case Else
                MessageBox.Show("Nível acima de 2")
        End Select
    End Sub

#End Region

#Region "PROCEDIMENTOS QUE FAZEM A SUA INSERÇÃO NO ECRÃ A PARTIR DA FOLHA PRINCIPAL"
    Private Sub CARREGAR_CONTAS_DE_UMA_CLASSE(ByVal Classe50 As Integer)

        MessageBox.Show("Nível 0")

    End Sub

    Private Sub CARREGAR_SUB_CONTAS_PAI_DE_UMA_CONTA(ByVal Cnota50 As Integer)
        MessageBox.Show("Nível 1")


    End Sub

    Private Sub CARREGAR_SUB_CONTA_FILHO_DEU_UMA_SUB_CONTA_PAI(ByVal Sub_conta_Pai50 As String)
        MessageBox.Show("Nível 2")
    End Sub

#End Region

#Region "EVENTOS QUE LIDAM COM A ENTRADA DO UTILIZADOR AQUI"

    Private Sub FrmPGCFinanceiros_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        CARREGAR_CONTAS()
    End Sub

    Private Sub TreeView1_AfterSelect(sender As System.Object, e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        Mostrar_detalhes_do_Node_Seleccionado()
    End Sub

#End Region
End Class
