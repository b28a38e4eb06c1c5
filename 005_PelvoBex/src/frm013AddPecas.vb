' Attaches parts to a service sale whose code and pro-forma flag are held in hidden footer text
' boxes. Choosing a part in the combo looks up its code and sale price. Typing a discount
' recalculates the net unit price into the footer. Adding a part either inserts a new row or
' raises the quantity of the existing row through the parts-used object. After each add or delete,
' the grid and the parts total are rebuilt from a fresh sale summary, so the footer panel carries
' the state between steps and is shown only in test mode.
Imports Lanrobex
Public Class frm013AddPecas
    Dim dd As New FeriasFuncionario(dalbenia.String_de_Conexao)
    Dim veva As New Lanrobex.Material(dalbenia.String_de_Conexao)

    ''' <summary>
    ''' Reads and writes the parts rows of the current sale on the add path; deletion instead goes
    ''' through a shared method of the same class.
    ''' </summary>
    Dim bbb As New Lanrobex.MateriaisUsadosNaPSPROF(dalbenia.String_de_Conexao)

    Private Sub PREPARAR_AMBIENTE_AO_CARREGAR()
        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoVendaServico.Text)
    End Sub

    ''' <summary>
    ''' Items are cleared first so that repeated calls, such as after creating a new part, do not
    ''' duplicate the list.
    ''' </summary>
    Private Sub LISTAR_PECAS()
        comboProduto.Items.Clear()

        Dim lll As New List(Of String)
        lll = veva.LISTAR_NOMES_DE_CATEGORIAS_DE_FORNECEDORES()

        For Each gg As String In lll
            comboProduto.Items.Add(gg)

            comboProduto.AutoCompleteCustomSource.Add(gg)
        Next

    End Sub

    ''' <summary>
    ''' Rebuilds the grid from scratch on every call from a newly built summary, numbering rows from
    ''' 1.
    ''' </summary>
    Private Sub CARREGAR_TODOS_DETALHES_DA_VENDA(Codigo_Venda50 As String)

        Dim ehPro As Boolean = rodapeEhProforma.Text

        Dim venda As New VendaServDetalheResumoGeral013PROF(dalbenia.String_de_Conexao, Codigo_Venda50)

        ' The raw value goes to the footer for later code, and the formatted value goes to the
        ' caption.
        rodapeValorPecas.Text = venda.Valor_das_Pecas
        legendaPrecoDasPecas.Text = venda.Valor_das_Pecas.ToString("#,###.00, Kz")


        Dim Lista As New List(Of VendaDeServicodMecanicosDetalheResumo00)
        Lista = venda.Lista_de_Itens

        Dim index55 As Integer = 0

        tabelaProdutos.Rows.Clear()
        For Each Item As VendaDeServicodMecanicosDetalheResumo00 In Lista
            index55 += 1

            Dim preco00 As String = Item.Preco_Unitario.ToString("#,###.00")
            Dim preco_Total As String = Item.Total.ToString("#,###.00")
            Dim Desconto00 As String = Item.Desconto_Total.ToString("#,###.00")

            ' Column 6 receives the product code, which the delete handler reads back from the
            ' selected row.
            tabelaProdutos.Rows.Add(index55, Item.Nome_Prod, preco00, Item.Qtd, preco_Total, Desconto00, Item.Codigo_Produto)
        Next
        tabelaProdutos.ClearSelection()
    End Sub

    Private Sub ADICIONAR_PRODUTO_NA_TABELA(Codigo_Produto50 As String, Quantidade50 As Integer)

        ' The implicit conversion requires the footer text to read as a Boolean, for example
        ' "True"; other text throws.
        Dim ehPro As Boolean = rodapeEhProforma.Text

        Dim Codigo_Venda As String = rodapeCodigoVendaServico.Text
        Dim User_Name01 As String = EU2.USER_NAME

        Dim preco_Bruto As Double = rodapePrecoBruto.Text
        ' The stored discount is the per-unit discount times the quantity: 50 per unit with
        ' quantity 3 gives 150, while the price passed stays the per-unit gross.
        Dim Desconto00 As Double = rodapeDesconto.Text * Quantidade50

        Dim Preco_Total As Double = preco_Bruto * Quantidade50

        Dim JA_EXISTE As Boolean = bbb.JA_EXISTE_ESTE_PRODUTO_NO_SEXTO(Codigo_Venda, Codigo_Produto50, ehPro)

        If JA_EXISTE = False Then
            bbb.ADICIONAR(Codigo_Venda, Codigo_Produto50, preco_Bruto, Quantidade50, Desconto00)
        Else
            ' For a row that already exists only the quantity is passed, so the discount given on
            ' first insertion is not recomputed here.
            bbb.INCREMENTAR_QUANTIDADE(Codigo_Venda, Codigo_Produto50, Quantidade50)
        End If

        CARREGAR_TODOS_DETALHES_DA_VENDA(Codigo_Venda)

    End Sub

    Private Sub ECLUIR_ITEM_DA_LISTA(Codigo_venda50 As String, Codigo_do_Produto50 As String)

        Dim ehPro As Boolean = rodapeEhProforma.Text

        ' Called on the class rather than on bbb; its Boolean result decides between reloading the
        ' grid and showing an error that leaves the grid as it was.
        Dim Feito As Boolean = Lanrobex.MateriaisUsadosNaPSPROF.EXCLUIR_ITEM(Codigo_venda50, Codigo_do_Produto50)

        If Feito = True Then
            MessageBox.Show("ACÇÃO BEM SUCEDIDA!", "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoVendaServico.Text)



        Else
            MessageBox.Show("Falha: Não foi possível concluir a operação!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub DETALHAR_UM_PRODUTO(Codigo_do_Produto50 As String)
        Dim ss As New Lanrobex.Material(dalbenia.String_de_Conexao)

        ss = veva.BUSCAR_UM_MATERIAL(Codigo_do_Produto50)

        rodapeCodigoProduto.Text = Codigo_do_Produto50

        ' Preço Bruto
        rodapePrecoBruto.Text = ss.Preco_de_Venda
        textoPreco.Text = ss.Preco_de_Venda.ToString("#,###.00, KZ")

        ' The discount is reset for each newly chosen part. Clearing the box may raise its
        ' TextChanged handler, which reads rodapePrecoBruto, so the price is set before this.
        rodapeDesconto.Text = "0"
        textoDescontoUnitario.Text = ""

        ' The argument is a Double, so this resolves to the Double overload rather than recursing,
        ' and it recalculates the net price with the now-empty discount.
        DETALHAR_UM_PRODUTO(ss.Preco_de_Venda)


    End Sub

    Private Sub DETALHAR_UM_PRODUTO(Preco_Unitario_Bruto50 As Double)


        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' Desconto Unitário

        Dim desconto_Unita As Double = 0
        ' An empty box, or text that is not a number, counts as zero discount.
        If IsNumeric(textoDescontoUnitario.Text) Then
            desconto_Unita = textoDescontoUnitario.Text
        End If

        ' With a gross of 2500 and a discount of 300, the net is 2200. The unformatted values
        ' below are what the add path reads back from the footer.
        Dim Preco_liquido_unitario As Double = Preco_Unitario_Bruto50 - desconto_Unita

        textoPrecoLiquidoUnitario.Text = Preco_liquido_unitario.ToString("#,###.00, KZ")

        rodapeDesconto.Text = desconto_Unita
        rodapePrecoLiquido.Text = Preco_liquido_unitario

    End Sub

    Private Sub frm013AddPecas_Load(sender As Object, e As EventArgs) Handles Me.Load

        If NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda = True Then
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        End If

        ' The footer holds the working state of the form and is visible only when the test flag is
        ' set.
        panelRodape.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        ' The caller must have filled rodapeCodigoVendaServico and rodapeEhProforma before the
        ' form loads, since loading the grid starts from them.
        PREPARAR_AMBIENTE_AO_CARREGAR()
        LISTAR_PECAS()
        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoVendaServico.Text)
    End Sub

    Private Sub ADICIONAR_PRODUTO_NO_CESTO()

        Dim Quantidade00 As Integer
        If textoQuantidade.Text <> "" Then
            ' AndAlso keeps CInt from running on text that is not numeric. CInt rounds, so an
            ' entry such as "0.4" becomes 0 and is rejected.
            If IsNumeric(textoQuantidade.Text) AndAlso CInt(textoQuantidade.Text) > 0 Then
                ADICIONAR_PRODUTO_NA_TABELA(rodapeCodigoProduto.Text, textoQuantidade.Text)
            Else
                MessageBox.Show("A quantidade deve ser maior que zero!")
            End If
        Else
            MessageBox.Show("Por favor informe a quantidade!")
        End If
    End Sub

    Private Sub ExcluirEsteProdutoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExcluirEsteProdutoToolStripMenuItem.Click
        If tabelaProdutos.SelectedRows.Count = 0 Then Exit Sub
        Dim PPPP As String = tabelaProdutos.SelectedRows(0).Cells(3).Value
        Dim Codigo_Do_Produto_Produto As String = tabelaProdutos.SelectedRows(0).Cells(6).Value

        ECLUIR_ITEM_DA_LISTA(rodapeCodigoVendaServico.Text, Codigo_Do_Produto_Produto)

    End Sub

    Private Sub comboProduto_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboProduto.SelectedIndexChanged
        Dim Codigo_Do_Produto As String
        ' Maps the displayed name back to its code, and the String overload then loads the price.
        Codigo_Do_Produto = veva.BUSCAR_CODIGO_DE_UMA_CATEGORIA_DE_FORNECEDOR(comboProduto.Text)
        DETALHAR_UM_PRODUTO(Codigo_Do_Produto)

    End Sub

    Private Sub botaoAddProduto_Click(sender As Object, e As EventArgs) Handles botaoAddProduto.Click

        ' A footer code still reading "Vazio", or an empty combo, means no part has been picked
        ' yet.
        If rodapeCodigoProduto.Text <> "Vazio" And comboProduto.Text.Length > 0 Then
            ' textoPreco is filled only when a part is detailed, so an empty box means no price
            ' has been loaded.
            If textoPreco.Text <> "" Then
                ADICIONAR_PRODUTO_NO_CESTO()
            Else
                Dim kk As String = EU2.Adjectivo & "POR FAVOR INFORME O PREÇO DO MATERIAL"
                MessageBox.Show(kk, "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim kk As String = EU2.Adjectivo & "POR FAVOR SELECCIONE UMA PEÇA"
            MessageBox.Show(kk, "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub textoDescontoUnitario_TextChanged(sender As Object, e As EventArgs) Handles textoDescontoUnitario.TextChanged
        ' Before any part is chosen the gross-price footer may not be numeric, so the handler
        ' exits rather than failing the conversion.
        If Not IsNumeric(rodapePrecoBruto.Text) Then Exit Sub
        Dim preco_bruto As Double = rodapePrecoBruto.Text
        DETALHAR_UM_PRODUTO(preco_bruto)
    End Sub

    Private Sub botaoAddNovaPeca_Click(sender As Object, e As EventArgs) Handles botaoAddNovaPeca.Click
        Dim jj As New frm013PecaMecanica

        ' Parâmetro que sinaliza à tela que o user pretende Adicionar uma nova peça
        jj.rodapeCodigoCategoria.Text = "Novo"

        ' The dialog is modal, so the reload below runs only after it closes.
        jj.ShowDialog()
        LISTAR_PECAS()

        ' Selects the part through the values held in Codigo_do_momento and String_do_momento,
        ' read after the dialog has closed.
        rodapeCodigoProduto.Text = Codigo_do_momento
        comboProduto.Text = String_do_momento
    End Sub
End Class
