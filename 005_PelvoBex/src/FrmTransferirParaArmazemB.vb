''' <summary>
''' Moves a quantity of one product out of its lot-based stock, where the product is identified by
''' the code already placed in rodapeCodigoProduto. On load, the form fills its labels with the
''' lot-based and static stock figures, then runs CALCULAR to preview the outcome. Each edit of the
''' requested quantity reruns that preview. Confirming calls TRANSFERIR, which checks the request
''' against the lot stock, asks EstoqueSuper to reduce stock, opens F02RelatBaixaDeEstoqueSuper for
''' the same product and closes. rodapeCodigoProduto must be set before the form is shown, because
''' Load reads it.
''' </summary>
Public Class FrmTransferirParaArmazemB

    Private Sub TRANSFERIR()

        Dim ControleEstoqueSuper As New Lanrobex.EstoqueSuper(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim codigoDoProduto As String

        Dim estoqueExistente As Integer = 0

        ' Text that is not numeric leaves the value at 0, so an empty field counts as no stock.
        If IsNumeric(Me.rodapeQuantidadeExistenteA1.Text) Then
            estoqueExistente = Me.rodapeQuantidadeExistenteA1.Text
        End If

        Dim quantidadeNecessaria As Integer = 0
        If IsNumeric(Me.textoQuantidadeNecessaria.Text) Then
            quantidadeNecessaria = Me.textoQuantidadeNecessaria.Text
        End If

        Dim convencao As String = EU2.USER_NAME
        codigoDoProduto = rodapeCodigoProduto.Text

        ' For example, with 10 in lot stock, a request of 4 passes, while a request of 0 or 11
        ' shows "Estoque insuficiente!" and nothing is changed.
        If quantidadeNecessaria > 0 AndAlso estoqueExistente >= quantidadeNecessaria Then
            Dim estoqueActualizocomSucesso As Boolean
            ' The user name from EU2.USER_NAME is passed along with the code and quantity, and the
            ' returned Boolean alone decides which message follows.
            estoqueActualizocomSucesso = ControleEstoqueSuper.REDUZIR_PRODUTOS_NO_STOCK_TRANSFERINDO(codigoDoProduto, quantidadeNecessaria, convencao)
            If estoqueActualizocomSucesso Then
                MessageBox.Show("" & "TRANSFERÊNCIA REALIZADA COM SUCESSO!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)


                Dim codigoDoProdutoRecibo As String
                codigoDoProdutoRecibo = rodapeCodigoProduto.Text
                ' The receipt form gets the same product code with selectorTudo checked. It is
                ' shown modally and disposed before this form closes.
                Dim transf As New F02RelatBaixaDeEstoqueSuper

                transf.rodapeCodigoProduto.Text = codigoDoProdutoRecibo
                transf.selectorTudo.Checked = True
                transf.ShowDialog()
                transf.Dispose()


                Me.Close()

            Else

                MessageBox.Show("" & "Falha ao transferir o produto!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If
        Else

            MessageBox.Show("" & "Estoque insuficiente!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If


    End Sub


    Private Sub FrmTransferirParaArmazemB_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' If the name lookup throws, the exception is swallowed and the label keeps its current
        ' text, while stock loading below still runs.
        Try
            Dim NOME_DO_PRODUTO As String
            Dim ControleDeProdutos17 As New Lanrobex.Produto17(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            NOME_DO_PRODUTO = ControleDeProdutos17.BUSCAR_NOME_DE_UM_PRODUTO_POR_CODIGO(Me.rodapeCodigoProduto.Text)
            legendaNomeProduto.Text = NOME_DO_PRODUTO

        Catch ex As Exception

        End Try

        Dim EstoqueDinamicoDosLotes As Integer
        Dim estoqueDoProduto As Integer

        Dim ControleEstoqueSuper As New Lanrobex.EstoqueSuper(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim ControleProduto As New Lanrobex.Produto17(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)


        EstoqueDinamicoDosLotes = ControleEstoqueSuper.BUSCAR_ESTOQUE_DINAMICO_DOS_LOTES(Me.rodapeCodigoProduto.Text)
        estoqueDoProduto = ControleProduto.BUSCAR_ESTOQUE_ESTATICO(Me.rodapeCodigoProduto.Text)


        ' The lot stock is written both to the footer field that TRANSFERIR and CALCULAR read and
        ' to the visible label.
        Me.rodapeQuantidadeExistenteA1.Text = EstoqueDinamicoDosLotes
        Me.legendaQuantidadeExistenteA1.Text = EstoqueDinamicoDosLotes
        Me.legendaQuantidadeExistenteA2.Text = estoqueDoProduto
        Me.rodapeQuantidadeActualB.Text = estoqueDoProduto
        ' This starting value is replaced at once by the CALCULAR call below.
        Me.legendaQuantidadeNovaA2.Text = estoqueDoProduto

        CALCULAR()

    End Sub

    Private Sub CALCULAR()

        Dim quantidadeDoEstoque As Integer = 0
        If IsNumeric(Me.rodapeQuantidadeExistenteA1.Text) Then quantidadeDoEstoque = Me.rodapeQuantidadeExistenteA1.Text
        Dim quantidadePedidaPeloCliente As Integer = 0
        If IsNumeric(Me.textoQuantidadeNecessaria.Text) Then quantidadePedidaPeloCliente = Me.textoQuantidadeNecessaria.Text
        Dim quantidadeDisponivelDoEstoque As Integer = 0
        If IsNumeric(Me.legendaQuantidadeExistenteA1.Text) Then quantidadeDisponivelDoEstoque = Me.legendaQuantidadeExistenteA1.Text
        Dim estoqueTotalB As Integer = 0
        If IsNumeric(Me.rodapeQuantidadeActualB.Text) Then estoqueTotalB = Me.rodapeQuantidadeActualB.Text

        ' For example, with static stock 50, lot stock 10 and a request of 4, the labels show 54
        ' and 6. A request above lot stock shows a negative remainder.
        Dim CalculoB_A1_B As Integer = estoqueTotalB + quantidadePedidaPeloCliente
        Dim CalculoA1_A1 As Integer = quantidadeDisponivelDoEstoque - quantidadePedidaPeloCliente

        Me.legendaQuantidadeNovaA2.Text = CalculoB_A1_B
        Me.LegendaQuantidadeArmazemFica.Text = CalculoA1_A1

    End Sub

    Private Sub textoQuantidadeNecessaria_TextChanged(sender As Object, e As EventArgs)
        CALCULAR()
    End Sub

    Private Sub botaoNovo_Click(sender As Object, e As EventArgs) Handles botaoNovo.Click
        TRANSFERIR()
    End Sub

    ''' <summary>
    ''' Closes without touching stock.
    ''' </summary>
    Private Sub botaoExcluir_Click(sender As Object, e As EventArgs) Handles botaoExcluir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reruns the preview on every keystroke, and non-numeric text counts as 0.
    ''' </summary>
    Private Sub textoQuantidadeNecessaria_TextChanged_1(sender As Object, e As EventArgs) Handles textoQuantidadeNecessaria.TextChanged
        CALCULAR()

    End Sub
End Class
