' Shows a ranking of clients in a grid, either by amount billed or by number of purchases, for a
' date range, a product or service category and a row limit taken from the form's controls. Every
' path goes through LISTAR_VENDAS_POR_CLIENTES, which picks one of two loaders from the text of
' rodapeTipoMaisouMenos. Each loader reads the filters, asks the shared fb helper for a list of
' TopCompradoresAJUDA and refills TABELA2. Form load, the reload button and menu item, Enter in
' the total box, date changes and category changes all trigger a reload.
Imports PelvoBex.ListasGenericas
Imports Bunifu
Imports System.Windows.Forms
Imports PelvoBex.SIGE_INTERESSADOS
Imports System.Data.SqlClient


Public Class FzMenuRankingVendas
    ''' <summary>
    ''' Single query helper built once per form with the connection string; both loaders call it.
    ''' </summary>
    Dim fb As New TopCompradoresAJUDA(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private Sub PINTAR_TABELA_INSERCAO()

    End Sub
    ''' <summary>
    ''' Loads clients ranked by billed value; the helper's query receives the category, dates, zero
    ''' flag, limit and the raw sort text from rodapeOrdenacaoSQL.
    ''' </summary>
    Private Sub QUE_MAIS_FACTURAM()
        Dim TIPO_TABELA As String = "Produto"
        ' Only these four upper-cased spellings select services, so "serviços" becomes "SERVIÇOS"
        ' and maps to "Serviço"; any other text, including empty, stays "Produto".
        If UCase(comboCategoria.Text) = "SERVIÇO" Or UCase(comboCategoria.Text) = "SERVIÇOS" Or UCase(comboCategoria.Text) = "SERVICO" Or UCase(comboCategoria.Text) = "SERVICOS" Then
            TIPO_TABELA = "Serviço"
        End If

        ' Whether zero rows are requested follows the same flag that shows the rodape panel on
        ' load.
        Dim MOSTRAR_ZEROS As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Dim inicio As Date = textoDataInicio.Value.Date
        Dim fim As Date = textoDataFim.Value.Date
        ' CInt throws on empty or non-numeric text. A validation message is then shown and the
        ' grid is left as it was.
        Dim totalMostrar As Integer
        Try
            totalMostrar = CInt(textoTotalaMostrar.Text)
        Catch ex As Exception
            MessageBox.Show("Por favor indique um total válido!", "Validação",
                     MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        Dim Ordenacao As String = rodapeOrdenacaoSQL.Text

        ' Clearing happens only after the total is parsed, so a bad total leaves the previous
        ' results on screen.
        Me.TABELA2.Rows.Clear()
        Dim LISTA_MOSTRAR As New List(Of TopCompradoresAJUDA)

        LISTA_MOSTRAR = fb.LISTAR_CLIENTES_QUE_MAIS_FACTURAM_PRODUTOS(TIPO_TABELA, inicio, fim, MOSTRAR_ZEROS, totalMostrar, Ordenacao)

        Dim contador As Integer = 0
        Dim contador2 As Integer = 0

        ' Rank numbers start at 1 and follow the order the helper returns, so the ranking depends
        ' on its sorting.
        For Each itens As TopCompradoresAJUDA In LISTA_MOSTRAR
            contador += 1
            Dim a001 As String = itens.NomeDoCliente
            ' With a culture using comma grouping, 1234.5 becomes "1,234.50 KZ" and 0.5 becomes
            ' ".50 KZ", because the # placeholders print no leading zero; any plain space from the
            ' culture's grouping is turned into a dot.
            Dim valor As String = itens.ValorFacturado.ToString("#,###.00").Replace(" ", ".") & " KZ"
            Dim b001 As String = valor
            Dim c001 As String = itens.NifDoCliente
            ' --
            Me.TABELA2.Rows.Add(contador, a001, c001, b001)
        Next
        PINTAR_TABELA_INSERCAO()
        Me.TABELA2.ClearSelection()
    End Sub
    ''' <summary>
    ''' Same flow as QUE_MAIS_FACTURAM but ranks by visits; ValorFacturado here carries the purchase
    ''' count.
    ''' </summary>
    Private Sub QUE_MAIS_VISITAM()
        Dim TIPO_TABELA As String = "Produto"
        If UCase(comboCategoria.Text) = "SERVIÇO" Or UCase(comboCategoria.Text) = "SERVIÇOS" Or UCase(comboCategoria.Text) = "SERVICO" Or UCase(comboCategoria.Text) = "SERVICOS" Then
            TIPO_TABELA = "Serviço"
        End If
        Dim MOSTRAR_ZEROS As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Dim inicio As Date = textoDataInicio.Value.Date
        Dim fim As Date = textoDataFim.Value.Date
        Dim totalMostrar As Integer
        Try
            totalMostrar = CInt(textoTotalaMostrar.Text)
        Catch ex As Exception
            MessageBox.Show("Por favor indique um total válido!", "Validação",
                     MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        Dim Ordenacao As String = rodapeOrdenacaoSQL.Text

        Me.TABELA2.Rows.Clear()
        Dim LISTA_MOSTRAR As New List(Of TopCompradoresAJUDA)

        LISTA_MOSTRAR = fb.LISTAR_CLIENTES_QUE_MAIS_NOS_VISITAM_EM_PRODUTOS(TIPO_TABELA, inicio, fim, MOSTRAR_ZEROS, totalMostrar, Ordenacao)

        Dim contador As Integer = 0
        Dim contador2 As Integer = 0

        For Each itens As TopCompradoresAJUDA In LISTA_MOSTRAR
            contador += 1
            Dim a001 As String = itens.NomeDoCliente
            ' Uses default string conversion, so a count of 7 shows as "(7) Compras" with no
            ' number formatting.
            Dim b001 As String = "(" & itens.ValorFacturado & ")" & " Compras"
            Dim c001 As String = itens.NifDoCliente
            ' --
            Me.TABELA2.Rows.Add(contador, a001, c001, b001)
        Next
        PINTAR_TABELA_INSERCAO()
        Me.TABELA2.ClearSelection()

    End Sub
    ''' <summary>
    ''' "QUANTIDADE" ranks by purchase count and "QUALIDADE" by billed value, compared
    ''' case-insensitively; any other text leaves the grid untouched.
    ''' </summary>
    Private Sub LISTAR_VENDAS_POR_CLIENTES()
        Dim TIPOZINHO As String = UCase(rodapeTipoMaisouMenos.Text)
        If TIPOZINHO = "QUANTIDADE" Then
            QUE_MAIS_VISITAM()
        ElseIf TIPOZINHO = "QUALIDADE" Then
            QUE_MAIS_FACTURAM()
        Else

        End If
    End Sub

    Private Sub FzMenuRankingVendas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The rodape panel holds the mode and sort texts, so they are visible only when the test
        ' flag is on.
        rodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        If NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda Then
            Me.TABELA2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else

        End If
        LISTAR_VENDAS_POR_CLIENTES()
    End Sub

    Private Sub botaoAdicionar_Click(sender As Object, e As EventArgs) Handles botaoAdicionar.Click
        LISTAR_VENDAS_POR_CLIENTES()
    End Sub

    Private Sub DemonstraçãoSoCálculoSalarialToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DemonstraçãoSoCálculoSalarialToolStripMenuItem.Click
        ' Only checks that exactly one row is selected; otherwise a warning is shown.
        If Me.TABELA2.SelectedRows.Count = 1 Then
        Else
            MessageBox.Show("Por favor seleccione um funcionário!", "Validação",
                     MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub AddNovoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddNovoToolStripMenuItem.Click

    End Sub

    Private Sub itemRecarregarTabela_Click(sender As Object, e As EventArgs) Handles itemRecarregarTabela.Click
        LISTAR_VENDAS_POR_CLIENTES()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The report form gets the filter texts as displayed, not parsed values, so an invalid
        ' total reaches it unchecked.
        Dim FORMULARIO As New F02RelatRankingVendaClientes
        FORMULARIO.rodapeData1.Text = textoDataInicio.Text
        FORMULARIO.rodapeData2.Text = textoDataFim.Text
        FORMULARIO.rodapeTotal.Text = textoTotalaMostrar.Text
        FORMULARIO.rodapeTipo.Text = rodapeTipoMaisouMenos.Text
        FORMULARIO.rodapeOrdenacao.Text = rodapeOrdenacaoSQL.Text
        FORMULARIO.Show()
    End Sub

    Private Sub textoTotalaMostrar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles textoTotalaMostrar.KeyPress
        ' Character 13 is Enter, so typing a total reloads only on confirmation, not on every key.
        If Asc(e.KeyChar) = 13 Then
            LISTAR_VENDAS_POR_CLIENTES()
        End If
    End Sub

    ''' <summary>
    ''' Each date change reloads immediately, so editing both dates runs the query twice.
    ''' </summary>
    Private Sub textoDataInicio_ValueChanged(sender As Object, e As EventArgs) Handles textoDataInicio.ValueChanged
        LISTAR_VENDAS_POR_CLIENTES()
    End Sub

    Private Sub textoDataFim_ValueChanged(sender As Object, e As EventArgs) Handles textoDataFim.ValueChanged
        LISTAR_VENDAS_POR_CLIENTES()
    End Sub

    Private Sub comboCategoria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboCategoria.SelectedIndexChanged
        ' Only this handler catches load errors and shows their message; failures from the other
        ' triggers are not caught here.
        Try
            LISTAR_VENDAS_POR_CLIENTES()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Erro",
                     MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
End Class
