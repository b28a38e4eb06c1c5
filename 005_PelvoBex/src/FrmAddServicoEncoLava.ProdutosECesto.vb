' Lets the user pick a product and a colour, shows the product's price and tax data, and records
' the product as a line of the invoice whose code is in rodapeCodigoFactura. On load, the product
' and colour combo boxes are filled. Choosing a product runs DETALHAR_UM_PRODUTO, which copies the
' product's fields into the rodape footer controls. Those controls hold the shared state:
' ADICIONAR_PRODUTO_NoO_BANCO reads them back rather than the product object, so a product must be
' detailed before it is added. Both add paths refuse to run while rodapeCodigoProduto holds
' "Vazio".
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Drawing2D
Imports System.Net.Mail
Imports System.Collections.Generic
Imports System.Media
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Data.Sql
Imports System.IO.StringReader
Imports System.IO.TextReader

Partial Public Class FrmAddServicoEncoLava
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the product combo with every product name that pp returns, so the user can pick a
    ''' product by name or by typing with autocomplete.
    ''' </summary>
    Private Sub LISTAR_PRODUTOS_NO_BOMBO_BOX()
        comboProduto.Items.Clear()
        Dim Lista_de_produtos As New List(Of String)
        Lista_de_produtos = pp.LISTAR_TODOS_NOMES_DOS_PRODUTOS(False)

        comboProduto.Items.Clear()
        For Each produto As String In Lista_de_produtos
            comboProduto.Items.Add(produto)
            comboProduto.AutoCompleteCustomSource.Add(produto)
        Next
    End Sub

    ''' <summary>
    ''' Loads colour names from the Tb00Cores table. botaoCores_LinkClicked edits that same table
    ''' and then calls this again.
    ''' </summary>
    Private Sub LISTAR_CORES_NO_BOMBO_BOX()
        comboCor.Items.Clear()
        Dim Lista_de_Cores As New List(Of String)
        Lista_de_Cores = Torvalor.UniversalForms.TabelaUniversalmente.LISTAR_TODOS_NOMES(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Tb00Cores")

        comboCor.Items.Clear()
        comboCor.AutoCompleteCustomSource.Clear()
        For Each Cor As String In Lista_de_Cores
            comboCor.Items.Add(Cor)
            ' Unlike products, the autocomplete source is cleared above, so each reload refills it
            ' once.
            comboCor.AutoCompleteCustomSource.Add(Cor)
        Next
    End Sub

    ''' <summary>
    ''' Looks up one product and writes its data into the footer controls. The second argument picks
    ''' the lookup: 1 is product code, 2 is barcode and 3 is manual code.
    ''' </summary>
    Private Sub DETALHAR_UM_PRODUTO(ByVal Codigo_do_Produto_Informado50 As String, ByVal Tipo_1Codigo_2Barcode_3ManualCode50 As Integer)
        Dim produto As New Lanrobex.Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao) 'objecto produto
        Dim sst As Integer
        Dim PREÇO_DE_VENDA_COM_DESCONTO_COM_IVA As Double

        If Tipo_1Codigo_2Barcode_3ManualCode50 = 1 Then
            produto = pp.BUSCAR_UM_PRODUTO_POR_CODIGO_PRODUTO(Codigo_do_Produto_Informado50, False)
        ElseIf Tipo_1Codigo_2Barcode_3ManualCode50 = 2 Then
            produto = pp.BUSCAR_UM_PRODUTO_POR_CODIGO_DE_BARRAS(Codigo_do_Produto_Informado50, False)
        ElseIf Tipo_1Codigo_2Barcode_3ManualCode50 = 3 Then
            produto = pp.BUSCAR_UM_PRODUTO_POR_CODIGO_MANUAL(Codigo_do_Produto_Informado50, False)
        Else
            MessageBox.Show("Não foi definido o tipo de pesquisa")
            produto = pp.BUSCAR_UM_PRODUTO_POR_CODIGO_PRODUTO(Codigo_do_Produto_Informado50, False)
        End If

        'PROCESSO DE PRENCHER VARIAVEIS ESTATICAS DOS PRODUTOS
        textoDescricaoProduto.Text = produto.Designacao
        rodapeCodigoProduto.Text = produto.CodigoProduto
        rodapePrecoSemDescontoSemImposto.Text = produto.Preco_de_Venda_sem_Desconto_Sem_Imposto
        rodapeDescontodeUmProduto.Text = produto.Desconto_Comercial_de_Promocao
        rodapeTaxaDesconto.Text = produto.TaxaDesconto_de_Promocao
        rodapePrecoComDescontoSemIVA.Text = produto.Preco_de_Venda_com_Desconto_Sem_Imposto
        rodapeTaxaDoIVA.Text = produto.Taxa_do_IVA
        rodapeIVA.Text = produto.Imposto_de_Consumo
        rodapePrecoComDescontoComIVA.Text = produto.Preco_de_Venda_Com_Desconto_Com_Imposto
        PREÇO_DE_VENDA_COM_DESCONTO_COM_IVA = produto.Preco_de_Venda_Com_Desconto_Com_Imposto
        ' The format keeps two decimals and drops a leading zero. For example, 1234.5 shows as
        ' "1,234.50" and 0.5 shows as ".50", with separators taken from the current culture.
        textoPrecoUnitarioVisulizacao.Text = PREÇO_DE_VENDA_COM_DESCONTO_COM_IVA.ToString("#,###.00")
        rodapeValeIva.Text = produto.Vale_IVA
        rodapeCodigoMotivo.Text = produto.CodigoMotivo
        rodapeMotivo.Text = produto.Nome_motivo
        rodapeUnidade.Text = produto.Nome_Unidade
        rodapeTempodeGarantia.Text = produto.TempoDeGarantia
        rodapeCodigoImposto.Text = produto.CodigoDoImpostoAGT
        rodapeNomeImposto.Text = produto.NomeDoImposto
        rodapeCodigoCategoriaImposto.Text = produto.CodigoCategoriaImposto

        '#STOCKS'#
        sst = st.BUSCAR_QUANTIDADE_EXISTENTE_NO_ESTOQUE_DESTE_PRODUTO_AGORA(produto.CodigoProduto)
    End Sub

    ''' <summary>
    ''' Adds the product to the invoice in rodapeCodigoFactura. If the product is not yet on the
    ''' invoice, a new line is inserted; if it is already there, its quantity is raised by
    ''' Quantidade50.
    ''' </summary>
    Private Sub ADICIONAR_PRODUTO_NoO_BANCO(ByVal Codigo_Produto50 As String, ByVal Nome_do_produto50 As String, ByVal Quantidade50 As Integer)
        Dim Codigo_da_factura As String
        Dim Codigo_motivo_desconto50 As String
        Dim Motivo_Desconto50 As String
        Dim Codigo_do_Imposto50 As String
        Dim Nome_do_imposto50 As String
        Dim Descricao_do_item As String
        Dim Preco_de_Venda_SEM_Imposto50 As Double
        Dim Preco_de_Venda_COM_Imposto50 As Double
        Dim Quantidade_Vendida50 As Double
        Dim IVA50 As Double
        Dim Data_do_Servico50 As Date
        Dim Data_e_Hora_de_Registro50 As Date
        Dim Desconto50 As Double
        Dim Taxa_de_Desconto50 As Double
        Dim Vale_IVA50 As Double
        Dim Unidade As String
        Dim Tempo_de_garantia As Integer
        Dim Codigo_tabela_de_Preco_Escolhida50 As String
        Dim Nome_tabela_de_Preco_Escolhida50 As String

        Dim Codigo_categoria_imposto50 As String
        Dim Cor50 As String
        Dim ObservacaoNossa50 As String
        Dim ObservacaoDosClientes50 As String

        ' These assignments convert label text to Double implicitly, so a label holding
        ' non-numeric text raises an exception here.
        Codigo_da_factura = rodapeCodigoFactura.Text
        Preco_de_Venda_SEM_Imposto50 = rodapeIVA.Text

        Preco_de_Venda_COM_Imposto50 = rodapePrecoSemDescontoSemImposto.Text
        Quantidade_Vendida50 = Preco_de_Venda_COM_Imposto50 * Quantidade50

        '#Verificação se já existe este produto na factura#
        Dim A = dv.JA_EXISTE_ESTE_PRODUTO_NO_SEXTO(Codigo_da_factura, Codigo_Produto50)

        Dim local As String = "Na emissão da (" & Codigo_da_factura & ")"

        If A = False Then

            Data_do_Servico50 = rodapeData.Text
            IVA50 = rodapeTaxaDoIVA.Text
            ' The footer text is converted to Boolean for the comparison. A product whose Vale_IVA
            ' reads "False" is stored with a tax rate of 0.
            If rodapeValeIva.Text = False Then
                IVA50 = 0
            End If
            Tempo_de_garantia = rodapeTempodeGarantia.Text

            Codigo_do_Imposto50 = rodapeCodigoImposto.Text
            Nome_do_imposto50 = rodapeNomeImposto.Text
            Desconto50 = rodapeDescontodeUmProduto.Text
            Taxa_de_Desconto50 = rodapeTaxaDesconto.Text
            Unidade = rodapeUnidade.Text
            Motivo_Desconto50 = rodapeMotivo.Text
            Codigo_motivo_desconto50 = rodapeCodigoMotivo.Text
            Codigo_categoria_imposto50 = rodapeCodigoCategoriaImposto.Text
            Cor50 = comboCor.Text
            ObservacaoNossa50 = textoObservacaoNossa.Text
            ' Both observation columns receive the same text from textoObservacaoNossa.
            ObservacaoDosClientes50 = ObservacaoNossa50
            ' The registration timestamp is the local machine time at the moment of insertion.
            Data_e_Hora_de_Registro50 = Now

            'VERIFICANDO SE É PARA ADICIONAR ENCOMENDA PARA ESTE CLIENTE
            dv.ADICIONAR1111(Codigo_da_factura, Codigo_Produto50, Nome_do_produto50, Preco_de_Venda_COM_Imposto50,
                           Quantidade50, Preco_de_Venda_SEM_Imposto50, IVA50, Data_do_Servico50, Desconto50, Unidade,
                           Motivo_Desconto50, Codigo_motivo_desconto50, Tempo_de_garantia, Codigo_do_Imposto50,
                           Nome_do_imposto50, Codigo_categoria_imposto50, Taxa_de_Desconto50, Cor50, ObservacaoNossa50,
                           ObservacaoDosClientes50, Data_e_Hora_de_Registro50)


        Else

            ' Finds the existing invoice line for this product, so the increment updates that line
            ' and does not add a duplicate.
            Dim Codigo_item__da_factura_50 = dv.BUSCAR_CODIGO_ITEM_DESTE_PRODUTO_E_DESTA_VENDA(rodapeCodigoFactura.Text, Codigo_Produto50)
            dv.INCREMENTAR_QUANTIDADE(Codigo_item__da_factura_50, Codigo_da_factura, Codigo_Produto50, Quantidade50)


        End If

    End Sub

    ''' <summary>
    ''' Validates the form inputs before writing to the database. A product must be named or a
    ''' search code of at least two characters entered, a product must be loaded, and the quantity
    ''' must be filled and positive.
    ''' </summary>
    Private Sub ADICIONAR_PRODUTO_NO_CESTO(ByVal Quantidade50 As Integer)

        Dim Quantidade_que_vai_ficar_no_Stock As Integer ' usado para verificação de quantidade pois caso pretenda vender mais quantidade que as existentes disponiveis será denegada acção
        Quantidade_que_vai_ficar_no_Stock = rodapeEstoque.Text
        Dim Nome_do_produto As String
        Nome_do_produto = textoDescricaoProduto.Text

        ' Or evaluates both sides, and no short-circuit is needed because both are plain text
        ' checks.
        If (comboProduto.Text <> "" Or textoPesquisaPorCodigo.Text.Length > 1) And rodapeCodigoProduto.Text <> "Vazio" Then
            'OUTRAS VERIFICAÇÕES CONFORME O DELINEADO
            If TextBox1.Text <> "" Then
                ' The string is converted to a number for the comparison, so "0" or "-2" reaches
                ' the message below.
                If TextBox1.Text > 0 Then
                    ADICIONAR_PRODUTO_NoO_BANCO(rodapeCodigoProduto.Text, Nome_do_produto, Quantidade50)
                    ' Re-details the just-added product by its code, which refreshes the footer
                    ' from the database after the write.
                    DETALHAR_UM_PRODUTO(rodapeCodigoProduto.Text, 1)
                    ' Resets the displayed general financial discount to zero once a line has been
                    ' added.
                    rodapeTotalGeralDescontoFinanceiro.Text = "0"
                Else
                    MessageBox.Show("A quantidade deve ser maior que zero!")
                End If
            Else
                MessageBox.Show("Por favor informe a quantidade!")
            End If
        Else
            MessageBox.Show("Por favor informe o nome do produto!")
        End If


    End Sub

    ''' <summary>
    ''' Fills both combo boxes before the user can interact with the form.
    ''' </summary>
    Private Sub FrmAddServicoEncoLava_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'ACTUALIZANDO O BOMBO BOX
        LISTAR_PRODUTOS_NO_BOMBO_BOX()
        LISTAR_CORES_NO_BOMBO_BOX()
    End Sub

    Private Sub comboProduto_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboProduto.SelectedIndexChanged
        'DETALHES DO PRODUTO
        Dim produto2 As New Lanrobex.Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim Codigo_do_Produto As String

        ' Looks up the code for the name shown in the combo, then details the product by product
        ' code.
        Codigo_do_Produto = produto2.BUSCAR_CODIGO_DE_UM_PRODUTO_por_nome(comboProduto.Text)
        DETALHAR_UM_PRODUTO(Codigo_do_Produto, 1)
    End Sub

    ''' <summary>
    ''' Checks the same conditions as ADICIONAR_PRODUTO_NO_CESTO, with the "Vazio" test first.
    ''' </summary>
    Private Sub botaoAddProduto_Click(sender As System.Object, e As System.EventArgs) Handles botaoAddProduto.Click
        If rodapeCodigoProduto.Text <> "Vazio" And (comboProduto.Text.Length > 0 Or textoPesquisaPorCodigo.Text.Length > 1) Then
            Dim v As Integer
            ' The quantity text is converted to Integer here, before ADICIONAR_PRODUTO_NO_CESTO
            ' runs its own checks.
            v = TextBox1.Text
            ADICIONAR_PRODUTO_NO_CESTO(v)
            ' The form closes only when the quantity passed the check in ADICIONAR_PRODUTO_NO_CESTO.
            If TextBox1.Text > 0 Then
                Me.Close()
            End If

        Else
            Dim MensagemDeAviso As String
            ' The warning text is prefixed with EU2.Adjectivo.
            MensagemDeAviso = EU2.Adjectivo & "POR FAVOR SELECCIONE UM PRODUTO"
            MessageBox.Show(MensagemDeAviso, "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Closes without adding anything. Lines already written by earlier adds stay in the
        ' database.
        Me.Close()
    End Sub

    Private Sub botaoCores_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles botaoCores.LinkClicked
        'ABRIDOR DAS CORES
        Dim tc As New Torvalor.UniversalForms.FrmUniversalmente
        ' The table name and connection string are passed to the generic table form through its
        ' footer controls.
        tc.rodapeNomeTabela.Text = "Tb00Cores"
        tc.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ' ShowDialog blocks until the colour editor closes, so the reload below picks up any
        ' colours added or removed there.
        tc.ShowDialog()
        LISTAR_CORES_NO_BOMBO_BOX()


    End Sub
End Class
