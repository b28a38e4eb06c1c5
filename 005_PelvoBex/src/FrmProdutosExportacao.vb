' Shows either products or services in the grid Tabela and passes that grid to an export routine.
' The text of the footer label rodapeEntidade decides which list is loaded. When the form loads,
' it reads that label and fills the grid with an empty filter. Both loaders clear the grid and add
' rows with the same eleven columns in the same order, so the export button and the delete action
' find the same data at the same positions for either list. A delete removes the selected entry
' through pp or ss and then reloads the grid.
Imports Torvalor.Entidades
Imports Torvalor.Produtos
Imports Torvalor.Servicos
Imports Torvalor.NAVEGANDO
Imports Ionic.Zip
Imports Torvalor.Converter

Public Class FrmProdutosExportacao

    ''' <summary>
    ''' All three data-access objects are built when the form is created, from the same connection
    ''' string; ss serves the service list and service deletion, and pp serves the product list and
    ''' product deletion.
    ''' </summary>
    Private ss As New Lanrobex.Servico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private pp As New Lanrobex.Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private pv As New Lanrobex.ProdutoVencimento(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)


    Private Sub botaoSair_Click(sender As Object, e As EventArgs) Handles botaoSair.Click
        Me.Close()
    End Sub
#Region "DESIGNACAO DA CLASSE"
#End Region

#Region "AMBIENTAR OS COMPONENTES"
    ''' <summary>
    ''' Builds a Jet OLEDB 4.0 connection string for an Excel 8.0 workbook by putting the given path
    ''' between the fixed parts as it stands, after a space following "Data Source=".
    ''' </summary>
    Private Function Criar_string_de_conexao(Camibho50 As String) As String
        Dim aqui_String_de_conexao As String
        aqui_String_de_conexao = "provider=Microsoft.Jet.OLEDB.4.0;Data Source= " & Camibho50 & ";Extended Properties=Excel 8.0;"
        Return aqui_String_de_conexao
    End Function

#End Region

#Region "LIGAR OS EVENTOS"
#End Region

#Region "DECLARAR VARIAVEIS,OBJECTOS E024TOS COMUNS DA CLASSE"
#End Region

#Region "METODOS DE ACCAO"


#Region "CARREGAR TABELA DE PRODUTOS"
    ''' <summary>
    ''' The limit flag and the maximum row count come from shared settings and go to
    ''' LISTAR_TODOS_PRODUTOS together with the filter and ordering, so the number of rows shown
    ''' depends on those settings.
    ''' </summary>
    Private Sub CARREGAR_TABELA_DE_PRODUTOS(Filtro50 As String, Optional Ordenacao50 As String = "")

        Dim TodoArole As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_usar_limite_maximo
        Dim Limite_de_registo_maximo As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_NumeroProdutos_no_menu

        Dim Li As New List(Of Lanrobex.Produto)

        Li = pp.LISTAR_TODOS_PRODUTOS(TodoArole, Limite_de_registo_maximo, Filtro50, Ordenacao50)


        ' Clearing first makes each reload replace the rows rather than add to them.
        Tabela.Rows.Clear()
        Dim Contagem_de_Linhas As Integer = 0
        Dim Stock_em_AKZ As Double = 0
        Dim linhas_no_form_de_factura As Double = 0
        For Each pr As Lanrobex.Produto In Li

            Contagem_de_Linhas += 1
            linhas_no_form_de_factura = linhas_no_form_de_factura + 1
            ' The running count gives each row its number, passed with a length argument of 2.
            Dim Numero_da_linha_em_formato_String As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contagem_de_Linhas, 2)
            Dim CodigoDeBarra As String = pr.Codigo_de_Barras
            Dim Designacao As String = pr.Designacao
            Dim NomeDaCategoriaDoProduto As String = pr.Nome_Categoria
            Dim Quantidade_emSTOCK As Integer = pr.STOCK

            Dim Preco_de_Custo As Double = pr.Preco_de_Compra
            Dim Marguem_de_Lucro As Double = pr.Margem_de_Lucro
            Dim Preco_uNITARIO_DE_VENDA_EM_AKZ_com_desc_e_IVA As Double = pr.Preco_de_Venda_Com_Desconto_Com_Imposto
            Dim Data_Expiracao As String = Torvalor.Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(pr.DataExpiracao)
            Dim Nome_do_imposto As String = pr.CodigoDoImpostoAGT
            Dim Nome_da_categoria_de_imposto As String = pr.CodigoCategoriaImposto
            Dim Nome_do_motivo_de_isencao As String = pr.CodigoMotivo

            ' Column order is number, barcode, designation, category, stock, cost, margin, expiry,
            ' tax code, tax category and exemption reason; the delete action and the export rely
            ' on these positions.
            Tabela.Rows.Add(Numero_da_linha_em_formato_String, CodigoDeBarra, Designacao, NomeDaCategoriaDoProduto, Quantidade_emSTOCK, Preco_de_Custo, Marguem_de_Lucro, Data_Expiracao, Nome_do_imposto, Nome_da_categoria_de_imposto, Nome_do_motivo_de_isencao) 'Stock
            ' Adds sale price times stock for each product, so 3 units at 150 add 450.
            Stock_em_AKZ = Stock_em_AKZ + (pr.Preco_de_Venda_Com_Desconto_Com_Imposto * pr.STOCK)
        Next
        PINTAR_TABELA_INSERCAO()
        Tabela.ClearSelection()
        Me.Text = "EXPORTANDO PRODUTOS"

    End Sub
#End Region
#Region "CARREGAR TABELA DE SERVIÇOOS"
    ''' <summary>
    ''' Keeps the product column layout for services by writing 0 for stock and margin and today's
    ''' date in the expiry column.
    ''' </summary>
    Private Sub CARREGAR_TABELA_DE_SERVICOS(Filtro50 As String, Optional Ordenacao50 As String = "")

        Dim TodoArole As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_usar_limite_maximo
        Dim Limite_de_registo_maximo As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_NumeroProdutos_no_menu

        ' This local pp hides the form's pp field inside this method and holds the service list.
        Dim pp As New List(Of Lanrobex.Servico)

        pp = ss.LISTAR_TODOS_SERVICOS(Filtro50, Ordenacao50)


        Tabela.Rows.Clear()
        Dim Contagem_de_Linhas As Integer = 0
        Dim Stock_em_AKZ As Double = 0
        Dim linhas_no_form_de_factura As Double = 0

        For Each pr As Lanrobex.Servico In pp

            Contagem_de_Linhas += 1
            linhas_no_form_de_factura = linhas_no_form_de_factura + 1
            Dim Numero_da_linha_em_formato_String As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contagem_de_Linhas, 2)
            Dim CodigoDeBarra As String = pr.CodigoDeBarras
            Dim Designacao As String = pr.Designacao
            Dim NomeDaCategoriaDoProduto As String = pr.Nome_Categoria
            Dim Quantidade_emSTOCK As Integer = 0

            Dim Preco_de_Custo As Double = pr.PrecoDeCompra
            Dim Marguem_de_Lucro As Double = 0
            Dim Preco_uNITARIO_DE_VENDA_EM_AKZ_com_desc_e_IVA As Double = pr.PrecoDeCompra
            Dim Data_Expiracao As String = Torvalor.Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(Now.Date)
            Dim Nome_do_imposto As String = pr.CodigoDoImpostoAGT
            Dim Nome_da_categoria_de_imposto As String = pr.CodigoCategoriaDoImposto
            Dim Nome_do_motivo_de_isencao As String = pr.CodigoMotivoDeIsencao

            Tabela.Rows.Add(Numero_da_linha_em_formato_String, CodigoDeBarra, Designacao, NomeDaCategoriaDoProduto, Quantidade_emSTOCK, Preco_de_Custo, Marguem_de_Lucro, Data_Expiracao, Nome_do_imposto, Nome_da_categoria_de_imposto, Nome_do_motivo_de_isencao) 'Stock
            Stock_em_AKZ = Stock_em_AKZ + (0)
        Next
        PINTAR_TABELA_INSERCAO()
        Tabela.ClearSelection()
        Me.Text = "EXPORTANDO SERVIÇOS"

    End Sub
#End Region

#Region "escolher e CARREGAR TABELA DE MECADORIAS converter de servicos"
    ''' <summary>
    ''' The label text is upper-cased before the comparison, so "Produto" loads products and both
    ''' "Servico" and "Serviço" load services; any other text shows a message and leaves the grid as
    ''' it was.
    ''' </summary>
    Private Sub ESCOLHER_E_CARREGAR_UAMA_ENTIDADE(Filtro50 As String, Optional Ordenacao50 As String = "")
        Select Case UCase(Me.rodapeEntidade.Text)
            Case "PRODUTO"
                CARREGAR_TABELA_DE_PRODUTOS(Filtro50, Ordenacao50)
            Case "SERVICO", "SERVIÇO"
                CARREGAR_TABELA_DE_SERVICOS(Filtro50, Ordenacao50)
            Case Else
                MessageBox.Show("Não foi seleccionada uma entidade correcta!")
        End Select
    End Sub
#End Region

#Region "PINTAR DATA GRID DE ENTRADA"
    Private Sub PINTAR_TABELA_INSERCAO()
    End Sub
#End Region

#End Region

#Region "LOAD DO FORMULÁRIO"
    Private Sub FrmProdutosExportacao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' rodape2 is shown only when SIGE_Estamos_em_teste is set.
        rodape2.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        ESCOLHER_E_CARREGAR_UAMA_ENTIDADE("")

    End Sub
#End Region


    ''' <summary>
    ''' Does nothing when no row is selected.
    ''' </summary>
    Private Sub EXCLUIR_ESTE_PRODUTO_POR_DUPLICIDADE()
        If Tabela.SelectedRows.Count = 0 Then Exit Sub
        ' Index 2 is the Designação column, because hidden columns still count in the Cells index.
        ' The entry is removed by its name, not by an id: a service by the code found for its name.
        Dim Causa As String = Tabela.SelectedRows(0).Cells(2).Value
        ' The If operator evaluates only the branch it picks, so the service-code lookup runs only
        ' when the entity is not "PRODUTO".
        Dim Resultado As Boolean = If(UCase(Me.rodapeEntidade.Text) = "PRODUTO", pp.EXCLUIR_POR_DESIGANACAO_PARA_RECICLAGEM(Causa),
                                      ss.EXCLUIR(ss.BUSCAR_CODIGO_DE_UM_SERVICO_POR_NOME(Causa)))
        If Resultado = True Then
            MessageBox.Show("O produto existente foi excluído!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Reloads with an empty filter and the default ordering, so a filter in use before the
            ' delete is dropped.
            ESCOLHER_E_CARREGAR_UAMA_ENTIDADE("")
        Else
            MessageBox.Show("Não foi possível excluir o produto!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        PINTAR_TABELA_INSERCAO()
    End Sub
    Private Sub botaoExcluir_Click(sender As Object, e As EventArgs) Handles botaoExcluir.Click
        EXCLUIR_ESTE_PRODUTO_POR_DUPLICIDADE()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The routine receives the grid itself, so it exports exactly the rows currently loaded,
        ' in the column order set by the loaders.
        Torvalor.EmigracaoProdutos.EXPORTAR_AVANCADO(Tabela)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

    End Sub
End Class
