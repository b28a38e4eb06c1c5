' Adds a raw material to a package's production. The grid lists raw materials with quantities, and
' the footer holds the package code, its factory and that factory's parent sub-account. Clicking a
' row stores the material's sub-account in the footer, where "Vazio" means none is chosen. Adding
' deducts a whole quantity from stock lots and posts the returned value between the two
' sub-accounts, then reloads the grid and footer.
Imports Lanrobex

Public Class F18AddMatPriNumPacote
    Private dd As New MateriaPrimaContador(dalbenia.String_de_Conexao)
    Private pp As New Pacote(dalbenia.String_de_Conexao)
    Private ff As New Fabrica(dalbenia.String_de_Conexao)
    Private est As New EstoqueOperacoes(dalbenia.String_de_Conexao)
    Private lu As New LancamentoUniversal(dalbenia.String_de_Conexao)
    Private mp As New MateriaPrima(dalbenia.String_de_Conexao)

    Private Sub LISTAR_MATERIAS_PRIMAS()
        Dim listadd As New List(Of MateriaPrimaContador)
        listadd = dd.LISTAR()
        TabelaDeMatPri.Rows.Clear()
        ' The loop variable reuses the name dd, hiding the field inside the loop, and each row
        ' gets Designacao then Quantidade.
        For Each dd As MateriaPrimaContador In listadd
            TabelaDeMatPri.Rows.Add(New Object() {dd.Designacao, dd.Quantidade})

        Next

    End Sub
    Private Sub CARREGAR_TODOS_DETALHES()
        LISTAR_MATERIAS_PRIMAS()

        ' The package code is read from the footer, so it must be filled in before the form loads.
        Dim CODBF As String = Me.rodapeCodigoPacote.Text
        Dim CODF As String = pp.BUSCAR_O_CODIGO_DA_FABRICA(CODBF)
        Dim FAB As New Fabrica(dalbenia.String_de_Conexao)
        FAB = ff.Buscar(CODF)
        Me.rodapeContaDeProducao.Text = FAB.SubContaPai
        Me.rodapeCodigoFabrica.Text = CODF


    End Sub

    Private Sub F18AddMatPriNumPacote_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CARREGAR_TODOS_DETALHES()
    End Sub


    Private Sub ADICIOnar_mat_pri_na_producao()
        ' Button4 only calls this when exactly one row is selected, so SelectedRows(0) exists.
        Dim Nome As String = TabelaDeMatPri.SelectedRows(0).Cells(0).Value
        Dim CODMP As String = mp.BUSCAR_CODIGO_DE_UMA_MAT_PRIMA_POR_NOME(Nome)
        ' The quantity must be a whole number.
        Dim QTD As Integer
        If Not Integer.TryParse(TextBox1.Text, QTD) Then
            MessageBox.Show("Por favor indique uma quantidade válida!", "Validação de dados", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim CBF As String = rodapeCodigoPacote.Text
        ' The value this call returns becomes the amount of the accounting entry.
        Dim VALOR As Double = est.DESCONTAR_MATERIA_PRIMA_NOS_LOTES_com_RETORNO(CODMP, CBF, QTD)
        Dim SUBDEBITADO As String = Me.rodapeContaDeMatPri.Text
        Dim SUBCRIDITADO As String = Me.rodapeContaDeProducao.Text
        Dim HISTORICO As String = "100 histórico"
        Dim OK As Boolean = True
        ' The production sub-account goes first and the material sub-account second.
        lu.UM_PARA_UM(SUBCRIDITADO, SUBDEBITADO, VALOR, HISTORICO, OK, USER_NAME)
        CARREGAR_TODOS_DETALHES()
        ' Resetting to "Vazio" makes Button4 refuse another addition until a row is clicked again.
        Me.rodapeContaDeMatPri.Text = "Vazio"

    End Sub


    Private Sub TabelaDeMatPri_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TabelaDeMatPri.CellClick
        If TabelaDeMatPri.SelectedRows.Count = 1 Then
            Dim nome As String = TabelaDeMatPri.SelectedRows(0).Cells(0).Value
            Dim codigo As String = mp.BUSCAR_Sub_conta_DE_UMA_MAT_PRIMA_POR_NOME(nome)
            Me.rodapeContaDeMatPri.Text = codigo
        End If

    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        If TabelaDeMatPri.SelectedRows.Count = 1 Then

            If rodapeContaDeMatPri.Text <> "Vazio" Then
                ADICIOnar_mat_pri_na_producao()
            Else
                MessageBox.Show("Por favor seleccione a matéria -prima!", "Validação de dados", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If
        Else
            MessageBox.Show("Por favor seleccione a matéria -prima!", "Validação de dados", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If


    End Sub
End Class
