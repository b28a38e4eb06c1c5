''' <summary>
''' A ranking of the best-selling products or services is shown in TABELA2, filtered by category,
''' date range, row count and an ordering text. Loading the form, the button, the menu item, Enter
''' in the row-count box, either date picker and the category combo all run the same reload routine.
''' That routine reads the controls, asks the shared dd object for the ranked list and rebuilds the
''' grid. Button1 copies the current filter texts into a new report form.
''' </summary>
Public Class FzMenuRankingProdutos
    ''' <summary>
    ''' One query object, built once with the connection string, serves every reload of this form.
    ''' </summary>
    Dim dd As New Lanrobex.RankingProdutosVendidos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)


    Private Sub PINTAR_TABELA_INSERCAO()

    End Sub

    Private Sub LISTAR_VENDAS_POR_CLIENTES()

        Dim CategoriaProdOuServ As String
        ' UCase makes the category match ignore case, so "Produto" and "produtos" both reach the
        ' products branch.
        CategoriaProdOuServ = UCase(ComboBox1.Text)

        Dim ESTAMOS_EM_TESTE As Boolean
        ESTAMOS_EM_TESTE = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        Dim DATAON As DateTime
        Dim DATAFIM As DateTime
        ' Start is set to 00:00:01 and end to 23:59:59, so picking the 5th to the 7th covers all
        ' three days.
        DATAON = Torvalor.Tempo.CRIAR_DATA_COMPLETA_COM_UMA_DATA(textoDataInicio.Value.Date, 0, 0, 1)


        DATAFIM = Torvalor.Tempo.CRIAR_DATA_COMPLETA_COM_UMA_DATA(textoDataFim.Value.Date, 23, 59, 59)

        ' CInt overwrites this 1. On empty or non-numeric text a message is shown and the reload
        ' ends, leaving the grid as it was. While the designer builds the panel (ComboBox1's text
        ' is set before this box's), the reload just ends.
        Dim Linhas As Integer
        Linhas = 1

        'obtem o valor de linhas que devera mostar na tabela
        Try
            Linhas = CInt(textoTotalaMostrar.Text)
        Catch ex As Exception
            If Me.IsHandleCreated Then MessageBox.Show("Por favor, indique um número de linhas válido")
            Exit Sub
        End Try


        Dim TEXTO_CONDICAO_SQL As String
        ' This text goes unchanged to both query methods, and Button1 hands the same text to the
        ' report form.
        TEXTO_CONDICAO_SQL = rodapeOrdenacaoSQL.Text


        TABELA2.Rows.Clear()
        Dim LISTA_DE_PRODUTOS As New List(Of Lanrobex.RankingProdutosVendidos)

        If CategoriaProdOuServ = "PRODUTOS" Or CategoriaProdOuServ = "PRODUTO" Then

            Label4.ForeColor = Color.Black
            LISTA_DE_PRODUTOS = dd.LISTAR_PRODUTOS_MAIS_VENDIDOS(ESTAMOS_EM_TESTE, Linhas, TEXTO_CONDICAO_SQL, DATAON, DATAFIM)

        ElseIf CategoriaProdOuServ = "SERVIÇOS" Or CategoriaProdOuServ = "SERVIÇO" Then

            Label4.ForeColor = Color.Black
            LISTA_DE_PRODUTOS = dd.LISTAR_SERVICOS_MAIS_VENDIDOS(ESTAMOS_EM_TESTE, Linhas, TEXTO_CONDICAO_SQL, DATAON, DATAFIM)


        ElseIf CategoriaProdOuServ = "TODOS" Or CategoriaProdOuServ = "TODO" Then

            ' The list stays empty here, so the loop below adds no rows.
            MessageBox.Show("OPÇÃO INDISPONÍVEL")
            Label4.ForeColor = Color.Red

        Else
            MessageBox.Show("Por favor, escolha um Item (Produto/Serviço)")
            Label4.ForeColor = Color.Red

        End If

        Dim CONTADOR As Integer
        CONTADOR = 0

        Dim PRODUTO As Integer
        Dim CODIGOP As String
        Dim NOMEP As String
        Dim QTD As String

        PRODUTO = 0

        For Each PROD As Lanrobex.RankingProdutosVendidos In LISTA_DE_PRODUTOS

            ' The counter gives the rank column, starting at 1 for the first item returned.
            CONTADOR = CONTADOR + 1

            NOMEP = PROD.Nome_Produto
            ' A quantity of 12 is shown as "12 Unidades".
            QTD = PROD.QuantidadeVendida & " Unidades"
            CODIGOP = PROD.Codigo_Produto


            TABELA2.Rows.Add(CONTADOR, CODIGOP, NOMEP, QTD)
        Next

        PINTAR_TABELA_INSERCAO()

        ' Clearing the selection leaves no row highlighted after the refill.
        TABELA2.ClearSelection()

    End Sub

    ''' <summary>
    ''' The footer with the ordering text is visible only in test mode, and the first fill runs once
    ''' the layout is set.
    ''' </summary>
    Private Sub FzMenuRankingProdutos_Load(sender As Object, e As EventArgs) Handles Me.Load

        If NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True Then
            rodape.Visible = True
        Else
            rodape.Visible = False
        End If

        If NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda Then
            TABELA2.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        End If

        LISTAR_VENDAS_POR_CLIENTES()
    End Sub

    Private Sub botaoAdicionar_Click(sender As Object, e As EventArgs) Handles botaoAdicionar.Click
        LISTAR_VENDAS_POR_CLIENTES()
    End Sub

    Private Sub DemonstraçãoSoCálculoSalarialToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DemonstraçãoSoCálculoSalarialToolStripMenuItem.Click


    End Sub

    Private Sub AddNovoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddNovoToolStripMenuItem.Click


    End Sub

    Private Sub itemRecarregarTabela_Click(sender As Object, e As EventArgs) Handles itemRecarregarTabela.Click
        LISTAR_VENDAS_POR_CLIENTES()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The report form gets text copies of the current filters, so later changes here do not
        ' affect a report already open.
        Dim VENDER As New F02RelatorioRankingProd

        VENDER.rodapeData1.Text = textoDataInicio.Text
        VENDER.rodapeData2.Text = textoDataFim.Text
        VENDER.rodapeCodigoTipoProdutoOuServico.Text = ComboBox1.Text
        VENDER.rodapeTotal.Text = textoTotalaMostrar.Text
        VENDER.rodapeOrdenacao.Text = rodapeOrdenacaoSQL.Text

        VENDER.Show()
    End Sub

    Private Sub textoTotalaMostrar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles textoTotalaMostrar.KeyPress
        ' Only Enter triggers a reload; other keys are typed into the box as usual.
        If e.KeyChar = ChrW(Keys.Return) Then
            LISTAR_VENDAS_POR_CLIENTES()
        End If
    End Sub

    Private Sub textoDataInicio_ValueChanged(sender As Object, e As EventArgs) Handles textoDataInicio.ValueChanged
        LISTAR_VENDAS_POR_CLIENTES()
    End Sub

    Private Sub textoDataFim_ValueChanged(sender As Object, e As EventArgs) Handles textoDataFim.ValueChanged
        LISTAR_VENDAS_POR_CLIENTES()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Errors from the reload are shown as a message instead of escaping the handler, and stay
        ' silent while the form has no window handle yet.
        Try
            LISTAR_VENDAS_POR_CLIENTES()
        Catch ex As Exception
            If Me.IsHandleCreated Then MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
