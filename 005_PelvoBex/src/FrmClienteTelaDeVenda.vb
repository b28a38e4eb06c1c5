''' <summary>
''' Lets the user pick a client for a sale from a grid filled with Cliente2 records for the entity
''' in rodapeEntidade. Typing in textoPesquisa reloads the grid filtered by name. Choosing a row by
''' button or double-click stores its code and name in Moduloteste.Codigo_do_momento and
''' String_do_momento and closes the form, so the caller reads those values after the form closes.
''' Adding or editing opens F001CliForne modally, and the full list is reloaded once that form
''' returns.
''' </summary>
Public Class FrmClienteTelaDeVenda

    ''' <summary>
    ''' Only columns 0 to 3 are set to black, so the Estado column keeps the grid's default style.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()
        Dim estilo As New DataGridViewCellStyle
        For i As Integer = 0 To tabela2.Rows.Count - 1 Step 1
            tabela2.Rows(i).Cells(0).Style.ForeColor = Color.Black
            tabela2.Rows(i).Cells(1).Style.ForeColor = Color.Black
            tabela2.Rows(i).Cells(2).Style.ForeColor = Color.Black
            tabela2.Rows(i).Cells(3).Style.ForeColor = Color.Black
        Next
    End Sub
    ''' <summary>
    ''' Columns are number, code, name, NIF and a fixed "Activo". UCase drops "Consumidor Final" in
    ''' any letter case. Contador counts only shown rows, so with clients A, Consumidor Final and B
    ''' the rows are numbered 1 and 2.
    ''' </summary>
    Private Sub CARREGAR_TABELA_COMPLETA()
        Dim Entidade As String = rodapeEntidade.Text
        tabela2.Rows.Clear()
        Dim LISTACLIENTE As New List(Of Cliente2)
        LISTACLIENTE = Cliente2.LISTAR_CLINTES(Entidade)
        Dim Contador As Integer = 0
        For Each detalhe As Cliente2 In LISTACLIENTE
            Dim v1 As String = detalhe.Codigo_Cliente
            Dim Nome50 As String = detalhe.Nome_Cliente
            Dim NIF As String = detalhe.NIF
            Dim Estado As String = "Activo"
            If UCase(Nome50) <> "CONSUMIDOR FINAL" Then
                Contador += 1
                tabela2.Rows.Add(Contador, v1, Nome50, NIF, Estado)
            End If
        Next
        ' With nothing selected, SELECCIONAR and editar_este_item show their error until the user
        ' picks a row.
        tabela2.ClearSelection()
        PINTAR_TABELA_INSERCAO()
    End Sub
    ''' <summary>
    ''' Same layout, numbering and exclusion as CARREGAR_TABELA_COMPLETA, but the list comes from
    ''' LISTAR_CLINTES_POR_NOME.
    ''' </summary>
    Private Sub CARREGAR_TABELA_POR_NOME(Nome50 As String)
        Dim Entidade As String = rodapeEntidade.Text
        tabela2.Rows.Clear()
        Dim LISTACLIENTE As New List(Of Cliente2)
        LISTACLIENTE = Cliente2.LISTAR_CLINTES_POR_NOME(Entidade, Nome50)
        Dim Contador As Integer = 0
        For Each detalhe As Cliente2 In LISTACLIENTE
            Dim v1 As String = detalhe.Codigo_Cliente
            Dim Nome501 As String = detalhe.Nome_Cliente
            Dim NIF As String = detalhe.NIF
            Dim Estado As String = "Activo"
            If UCase(Nome501) <> "CONSUMIDOR FINAL" Then
                Contador += 1
                tabela2.Rows.Add(Contador, v1, Nome501, NIF, Estado)
            End If
        Next
        tabela2.ClearSelection()
        PINTAR_TABELA_INSERCAO()
    End Sub
    Private Sub FrmClienteTelaDeVenda_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The footer holding rodapeEntidade is shown only when the test flag is set.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        CARREGAR_TABELA_COMPLETA()
    End Sub

    Private Sub SELECCIONAR()
        ' Exactly one selected row is required. Cells(1) and Cells(2) are the code and name
        ' columns filled by the loaders.
        If (tabela2.SelectedRows.Count = 1) Then
            Dim Codigo_Cliente As String = tabela2.SelectedRows(0).Cells(1).Value
            Dim Designacao_Cliente As String = tabela2.SelectedRows(0).Cells(2).Value
            Moduloteste.String_do_momento = Designacao_Cliente
            Moduloteste.Codigo_do_momento = Codigo_Cliente
            Me.Close()

        Else
            MessageBox.Show("Por favor, seleccione um Cliente!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub ADICIONAR_NOVO()
        Dim FORMULARIO As New F001CliForne
        ' The entity is fixed to "Cliente" here, unlike editing, which passes this form's own
        ' entity. "Novo" in place of a code marks a new record.
        FORMULARIO.rodapeEntidade.Text = "Cliente"
        FORMULARIO.rodapeCodigoCliente.Text = "Novo"
        FORMULARIO.ShowInTaskbar = False
        FORMULARIO.ShowDialog()
        ' The full reload discards any search text still in textoPesquisa.
        CARREGAR_TABELA_COMPLETA()
    End Sub
    Private Sub botaoAdicionar_Click(sender As System.Object, e As System.EventArgs) Handles botaoAdicionar.Click
        SELECCIONAR()
    End Sub

    Private Sub tabela2_CellDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabela2.CellDoubleClick
        SELECCIONAR()
    End Sub

    Private Sub opcaoRecarregar_Click(sender As System.Object, e As System.EventArgs) Handles opcaoRecarregar.Click
        CARREGAR_TABELA_COMPLETA()
    End Sub
    Private Sub editar_este_item()
        Dim TITULO As String = "ANGO GESTÃO/Notificação"
        Dim Mensagem As String = "Por favor, seleccione um registo!"
        If (tabela2.SelectedRows.Count = 1) Then
            Dim v1 As String = tabela2.SelectedRows(0).Cells(1).Value
            Dim FORMULARIO As New F001CliForne
            FORMULARIO.rodapeCodigoCliente.Text = v1
            FORMULARIO.rodapeEntidade.Text = rodapeEntidade.Text
            ' ShowDialog blocks, so the reload below sees any saved changes.
            FORMULARIO.ShowDialog()
            CARREGAR_TABELA_COMPLETA()
        Else
            MessageBox.Show(Mensagem, TITULO, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub botaoEditar_Click(sender As System.Object, e As System.EventArgs) Handles botaoEditar.Click
        ' The grid is reloaded in full here even when no row was selected and only the error was
        ' shown.
        editar_este_item()
        CARREGAR_TABELA_COMPLETA()
    End Sub

    Private Sub textoPesquisa_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoPesquisa.TextChanged
        ' Each keystroke runs a new query for the current text.
        CARREGAR_TABELA_POR_NOME(textoPesquisa.Text)
    End Sub

    ''' <summary>
    ''' Button2 and botaoAdicionarNovo both open the new-client form.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ADICIONAR_NOVO()
    End Sub

    Private Sub botaoAdicionarNovo_Click(sender As System.Object, e As System.EventArgs) Handles botaoAdicionarNovo.Click
        ADICIONAR_NOVO()
    End Sub
End Class
