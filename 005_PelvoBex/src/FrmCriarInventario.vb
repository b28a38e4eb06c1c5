' Shows the inventory's lines in a grid, where counted quantities are typed and then written back.
' LISTAR is the single refresh: it switches the buttons between create mode and count mode,
' reloads every line, and recounts confirmed lines into rodapeProcessados. Confirming and
' concluding both read that count and the grid's row count.
Imports Lanrobex

''' <summary>
''' One stock count. "Novo" in rodapeCodigoInventario creates the inventory with every product in it
''' (Inventario); any other text is the code of an unfinished one. The counted quantities typed in
''' correct the stock line by line (ProdutosDoInventario.ACTUALIZAR_STOCK); concluding confirms it.
''' </summary>
Public Class FrmCriarInventario

    ''' <summary>
    ''' Each call builds a fresh accessor on the shared connection string, so no state is kept
    ''' between calls.
    ''' </summary>
    Private Function LINHAS() As ProdutosDoInventario
        Return New ProdutosDoInventario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    End Function

    Private Function INVENTARIOS() As Inventario
        Return New Inventario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    End Function

    Private Sub LISTAR()
        Dim Novo As Boolean = rodapeCodigoInventario.Text = "Novo"
        botaoCriar.Enabled = Novo
        textoDescricao.Enabled = Novo
        botaoConfirmar.Enabled = Not Novo
        botaoConcluir.Enabled = Not Novo
        tabela.Rows.Clear()
        If Novo Then Exit Sub
        Dim Processados As Integer = 0
        For Each P In LINHAS().LISTAR_PRODUTOS_DESTE_INVENTARIO(rodapeCodigoInventario.Text)
            ' Unconfirmed lines start with an empty count, so confirming skips them until a number
            ' is typed.
            Dim Contada As Object = If(P.FoiConfirmado, CObj(P.EstoqueActual), Nothing)
            tabela.Rows.Add(P.CodigoItemDoInventario, P.CodigoProduto, P.NomeProduto, P.EstoqueAnterior, Contada, P.PrecoDeCompra, P.Dataexpiracao, P.FoiConfirmado)
            ' Confirmed lines are locked, so a count cannot be sent twice.
            tabela.Rows(tabela.Rows.Count - 1).ReadOnly = P.FoiConfirmado
            If P.FoiConfirmado Then Processados += 1
        Next
        rodapeProcessados.Text = Processados
    End Sub

    Private Sub FrmCriarInventario_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LISTAR()
    End Sub

    Private Sub botaoCriar_Click(sender As Object, e As EventArgs) Handles botaoCriar.Click
        ' The returned code replaces "Novo", so the LISTAR below switches to count mode and loads
        ' the new lines.
        rodapeCodigoInventario.Text = INVENTARIOS().ADICIONAR23(Now.Date, textoDescricao.Text, "Inventário de " & Now.Date.ToShortDateString, USER_NAME)
        LISTAR()
    End Sub

    ''' <summary>Each line with a counted quantity, not yet confirmed, sets the product's stock to it.</summary>
    Private Sub botaoConfirmar_Click(sender As Object, e As EventArgs) Handles botaoConfirmar.Click
        ' Commits the cell still being edited, or its typed count would be missed.
        tabela.EndEdit()
        For Each Linha As DataGridViewRow In tabela.Rows
            Dim Contada As Object = Linha.Cells(colunaContada.Index).Value
            ' "12" is written, while "" or "abc" is skipped; a decimal count is rounded by CInt.
            If CBool(Linha.Cells(colunaConfirmado.Index).Value) OrElse Not IsNumeric(Contada) Then Continue For
            LINHAS().ACTUALIZAR_STOCK(rodapeCodigoInventario.Text, CStr(Linha.Cells(colunaCodigo.Index).Value), CStr(Linha.Cells(colunaItem.Index).Value),
                                      CDbl(Linha.Cells(colunaPreco.Index).Value), CDate(Linha.Cells(colunaExpiracao.Index).Value),
                                      CInt(Linha.Cells(colunaAnterior.Index).Value), CInt(Contada), USER_NAME)
        Next
        ' Must run before the statistics so both counts include this pass, for example 40 rows
        ' with 3 earlier and 5 new confirmations gives 40 and 8.
        LISTAR()
        INVENTARIOS().ACTUALIZAR_SO_ESTATISTICA(rodapeCodigoInventario.Text, tabela.Rows.Count, CInt(rodapeProcessados.Text))
    End Sub

    Private Sub botaoConcluir_Click(sender As Object, e As EventArgs) Handles botaoConcluir.Click
        INVENTARIOS().ACTUALIZAR_CONFIRMANDO(rodapeCodigoInventario.Text, tabela.Rows.Count, CInt(rodapeProcessados.Text))
        Close()
    End Sub
End Class
