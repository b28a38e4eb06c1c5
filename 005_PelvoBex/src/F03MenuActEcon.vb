' Lists economic activities in the Tabela grid, each a CAE code with its designation, and lets the
' user add, recode and rename them through input boxes. Loading, the refresh menu item and every
' successful save fill the grid from the full list, while typing in textoFiltro refills it from an
' approximate name match. Each action builds its own ActividadesEconomicas over the dalbenia
' connection string, so no data object is shared between calls. The grid is the only state the
' handlers share, and the edit items read the row the user has selected in it.
Imports Lanrobex


Public Class F03MenuActEcon

    '**************************************************************************************
    Private Sub PINTAR_TABELA_INSERCAO()

    End Sub


    '*************************************************************************************
    Private Sub CARREGAR_TABELA_GERAL()

        '_______________________________________
        Dim LISTA As New List(Of ActividadesEconomicas)
        ' A fresh ActividadesEconomicas is opened with the dalbenia connection string on every
        ' load, so the grid always reflects the database at the time of the call.
        Dim gestor As New ActividadesEconomicas(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        LISTA = gestor.Listar_Todas_Categorias

        Dim TotalLinhas As Integer = 0
        ' Clearing first keeps repeated loads, such as after a save or refresh, from appending
        ' duplicate rows.
        Me.Tabela.Rows.Clear()

        TotalLinhas = 0
        Dim conta As Double = 0
        '..........................
        For Each obj As ActividadesEconomicas In LISTA
            ' The running count is the row number shown in the first column, so the third activity
            ' gets 3, passed with a length of 2 to the converter.
            TotalLinhas = TotalLinhas + 1
            '......................................................
            Dim NUMERO As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(TotalLinhas, 2)
            '...........................
            Dim CAE As String = obj.Codigo_CAE
            ' Each grid row receives three values in order: row number, CAE code, then
            ' designation, so column index 1 holds the code and index 2 the designation.
            Dim DESIGNACAO As String = obj.Designacao
            '______________________________________
            Me.Tabela.Rows.Add(NUMERO, CAE, DESIGNACAO)
        Next
        '..........................
        Me.Tabela.ClearSelection()
        ' Selection is cleared before this call, so after any load no row is selected until the
        ' user picks one.
        PINTAR_TABELA_INSERCAO()
    End Sub

    '*****************************************************************************************
    Private Sub CARREGAR_TABELA_POR_NOME()
        '_______________________________________

        Dim LISTA As New List(Of ActividadesEconomicas)
        Dim gestor As New ActividadesEconomicas(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        ' Runs on every keystroke in textoFiltro, so each change issues a new query with the whole
        ' current text.
        LISTA = gestor.Listar_Todas_Categorias_Por_Nome_Aproximado(Me.textoFiltro.Text)

        Dim TotalLinhas As Integer = 0
        Me.Tabela.Rows.Clear()

        TotalLinhas = 0
        ' The grid is filled the same way as the full load, numbering rows from 1 within the
        ' filtered result.
        Dim conta As Double = 0
        '..........................
        For Each obj As ActividadesEconomicas In LISTA
            TotalLinhas = TotalLinhas + 1
            '......................................................
            Dim NUMERO As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(TotalLinhas, 2)
            '...........................
            Dim CAE As String = obj.Codigo_CAE
            Dim DESIGNACAO As String = obj.Designacao
            '______________________________________
            Me.Tabela.Rows.Add(NUMERO, CAE, DESIGNACAO)
        Next
        '..........................
        Me.Tabela.ClearSelection()
        PINTAR_TABELA_INSERCAO()

    End Sub

    '*****************************************************************************************

    Private Sub F03MenuActEcon_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '.........................
        CARREGAR_TABELA_GERAL()
    End Sub

    '*****************************************************************************************
    Private Sub textoFiltro_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoFiltro.TextChanged
        '.........................
        CARREGAR_TABELA_POR_NOME()
    End Sub
    '*****************************************************************************************
    Private Sub botaoAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoAdd.Click
        '.....................................
        ADICIONAR_NOVA()
    End Sub


    '*****************************************************************************************

    Private Sub ADICIONAR_NOVA()

        Dim RESULTADO As String
        ' InputBox returns an empty string when cancelled, and both values are passed on unchecked
        ' to the data layer.
        Dim Designacao As String = InputBox("Por favor digite o nome da actividade:", "JALNEVAN/Edição do CAE")
        Dim CODIGO = InputBox("Por favor digite o côdigo da actividade:", "JALNEVAN/Edição do CAE")

        Dim gestor As New ActividadesEconomicas(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        ' The result is converted to text and judged only by its length, not by its content.
        RESULTADO = CStr(gestor.ADICIONAR(CODIGO, Designacao))

        ' A result longer than three characters counts as success, so a three-character result
        ' takes the error branch.
        If RESULTADO.Length > 3 Then
            Dim MENSAGEM As String = "ACTIVIDADE ADICIONADA COM SUCESSO!"
            MessageBox.Show(MENSAGEM, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' After a successful add the full list is reloaded, dropping any filter shown before.
            CARREGAR_TABELA_GERAL()
        Else
            Dim MENSAGEM As String = "A operação não foi bem sucedida!" & vbCrLf & "Porque informou um valor inválido."
            MessageBox.Show(MENSAGEM, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
            '_________________________________________________
        End If

    End Sub

    '***********************************************************************

    Private Sub EditarCôdigoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditarCôdigoToolStripMenuItem.Click

        ' Without a selected row the handler returns before asking for input.
        If Me.Tabela.SelectedRows.Count = 0 Then Exit Sub
        ' The current value is read from column index 2 of the first selected row, which holds the
        ' designation added per row.
        Dim CAE_ACTUAL As String = Me.Tabela.SelectedRows(0).Cells(2).Value()
        Dim CAE_NOVO As String = InputBox("Por favor digite o novo Côdigo:", "JALNEVAN/Edição do CAE")
        '............................................
        Dim gestor As New ActividadesEconomicas(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' Arguments go new value first, then the current one, the reverse of the order used by
        ' ACTUALIZAR_DESIGNACAO below.
        Dim RESULTADO = gestor.ACTUALIZAR_CODIGO(CAE_NOVO, CAE_ACTUAL)

        If RESULTADO = True Then
            MessageBox.Show("DADOS GRAVADOS COM SUCESSO", "JALNEVAN/Validação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' A successful save reloads the unfiltered list even if textoFiltro still holds text.
            CARREGAR_TABELA_GERAL()

        Else
            MessageBox.Show("Os dados não foram gravados", "JALNEVAN/Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    '***********************************************************
    Private Sub EDITARNOMEToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EDITARNOMEToolStripMenuItem.Click

        If Me.Tabela.SelectedRows.Count = 0 Then Exit Sub
        ' Column index 1 is the CAE code, used as the key for the rename.
        Dim CAE_ACTUAL As String = Me.Tabela.SelectedRows(0).Cells(1).Value()
        '...........................
        Dim DESIGNACAO_NOVA As String = InputBox("Por favor digite a nova descrição da actividade:", "JALNEVAN/Edição do CAE")
        '............................................
        Dim gestor As New ActividadesEconomicas(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The code goes first and the new designation second; an empty string from a cancelled
        ' InputBox is still sent.
        Dim RESULTADO = gestor.ACTUALIZAR_DESIGNACAO(CAE_ACTUAL, DESIGNACAO_NOVA)

        If RESULTADO = True Then
            MessageBox.Show("DADOS GRAVADOS COM SUCESSO", "JALNEVAN/Validação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' As with the code edit, success reloads the full list rather than the filtered one.
            CARREGAR_TABELA_GERAL()

        Else
            MessageBox.Show("Os dados não foram gravados", "JALNEVAN/Validação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    '**************************************************************

    Private Sub opcaoAddNova_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opcaoAddNova.Click
        ' The menu option and botaoAdd share the same add routine, so both behave identically.
        ADICIONAR_NOVA()
    End Sub

    '*****************************************************************************************

    Private Sub ActualizarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActualizarToolStripMenuItem.Click

        '.........................
        CARREGAR_TABELA_GERAL()
    End Sub
End Class
