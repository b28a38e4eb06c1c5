' On load, the form writes the month name and year from textoMes and textoAno into
' textoDataPorextenso, then fills the grid with the list that dd returns for that year and month;
' the menu item reloads only the grid.
Imports Lanrobex
Public Class Formulario_Pre_Folha_de_Salario

    Dim dd As New PreFolhaDeSalario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Private Sub CARREGAR_TABELA()

        ' The text is converted implicitly, so an empty or non-numeric year or month throws before
        ' any query runs.
        Dim ano As Integer = textoAno.Text
        Dim mes As Integer = textoMes.Text

        Dim lisOO As New List(Of PreFolhaDeSalario)
        lisOO = dd.LISTAR_FUNCIONARIOS_COM_PROCESSAMENTO_DE_SALARIOS(ano, mes)

        Tabela.DataSource = lisOO

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Formulario_Pre_Folha_de_Salario_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DEFINIR_DATA_POR_EXTENSO()
        CARREGAR_TABELA()
        CONTABILIZAR_NUMEROS_EM_SINTESE()
    End Sub

    Private Sub DEFINIR_DATA_POR_EXTENSO()

        textoDataPorextenso.Text = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(textoMes.Text) + " de " + textoAno.Text

    End Sub


    Private Sub Tabela_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Tabela.CellContentClick

    End Sub

    Private Sub CONTABILIZAR_NUMEROS_EM_SINTESE()

    End Sub

    Private Sub ProcessarTodosSaláriosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProcessarTodosSaláriosToolStripMenuItem.Click
        ' Rereads the current year and month boxes, but textoDataPorextenso keeps the values set
        ' at load.
        CARREGAR_TABELA()
    End Sub
End Class
