Imports Torvalor
Imports Lanrobex
Imports System.Collections.Generic
Partial Public Class F02ProdutosPro
    Inherits System.Windows.Forms.Form

    Private Sub LISTAR_IMPOSTOS()
        '########################################################
        ' Esta sub-rotina vai preencher o 'comboImposto'
        ' com os impostos existentes
        '########################################################

        'Verificamos o regime do iva dos clientes
        Dim REGIME_FISCAL As String = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA)

        ' Both combos stay disabled for the fixed regimes. Only the general branch enables them
        ' again.
        comboImposto.Enabled = False
        comboMotivoIsencao.Enabled = False


        ' The regime is upper-cased and compared with these exact strings. Any other value,
        ' including an empty one, falls to the general branch, which lists the VAT taxes.
        If REGIME_FISCAL = "REGIME SIMPLIFICADO" Then

            Dim i As New Imposto(dalbenia.String_de_Conexao)
            i = ii.BUSCAR_UM_IMPOSTO_POR_CODIGO_DA_CATEGORIA_E_CODIGO_IMPOSTO_AGT("IVA", "ISE")
            comboImposto.Text = i.DescricaoDoImposto
            rodapeNomeDoImposto.Text = i.DescricaoDoImposto
            rodapeCodigoCategoriaImposto.Text = i.CodigoCategoriaImposto
            rodapeCodigoImpostoSige.Text = i.CodigoDoImpostoJalnevan1
            rodapeCodigoImpostoAGT.Text = i.CodigoDoImpostoAGT1
            rodapeTaxaImposto.Text = i.TaxaDoImposto

            Dim m As New MotivoDeIsencao(dalbenia.String_de_Conexao)
            m = mi.BUSCAR_UM_MOTIVO_POR_CODIGO("M00")

            ' The combo shows a fixed text while the footer holds the code and full description of
            ' reason M00.
            comboMotivoIsencao.Text = "Regime simplificado"
            rodapeCidgoMotivo.Text = m.Codigo_motivo
            rodapeNomeMotivo.Text = m.DescricaoCompleta

            ' The value is kept as the text "False" or "True" and is only enabled in the general
            ' regime.
            rodapeValeIva.Text = "False"

        ElseIf REGIME_FISCAL = "REGIME DE EXCLUSÃO" Then

            Dim i As New Imposto(dalbenia.String_de_Conexao)
            i = ii.BUSCAR_UM_IMPOSTO_POR_CODIGO_DA_CATEGORIA_E_CODIGO_IMPOSTO_AGT("IVA", "ISE")
            comboImposto.Text = i.DescricaoDoImposto
            rodapeNomeDoImposto.Text = i.DescricaoDoImposto
            rodapeCodigoCategoriaImposto.Text = i.CodigoCategoriaImposto
            rodapeCodigoImpostoSige.Text = i.CodigoDoImpostoJalnevan1
            rodapeCodigoImpostoAGT.Text = i.CodigoDoImpostoAGT1
            rodapeTaxaImposto.Text = i.TaxaDoImposto

            Dim m As New MotivoDeIsencao(dalbenia.String_de_Conexao)
            m = mi.BUSCAR_UM_MOTIVO_POR_CODIGO("M04")

            comboMotivoIsencao.Text = m.DescricaoCompleta
            rodapeCidgoMotivo.Text = m.Codigo_motivo
            rodapeNomeMotivo.Text = m.DescricaoCompleta

            rodapeValeIva.Text = "False"

        Else

            ' The list is cleared first, so reloading does not repeat the tax names.
            comboImposto.Items.Clear()

            Dim LISTA_DE_IMPOSTOS As New List(Of String)
            LISTA_DE_IMPOSTOS = ii.LISTAR_SO_NOMES_DE_IMPOSTOS_DA_CATEGORIA_IVA

            For Each Imposto As String In LISTA_DE_IMPOSTOS
                comboImposto.Items.Add(Imposto)
            Next

            comboImposto.Enabled = True
            comboMotivoIsencao.Enabled = True

            rodapeValeIva.Text = "True"

        End If


    End Sub
    ''' <summary>
    ''' The list is cleared first, so calling this again does not duplicate the reasons.
    ''' </summary>
    Private Sub LISTAR_MOTIVO_DE_ISENCAO()
        '########################################################
        ' Esta sub-rotina vai preencher o 'comboMotivoIsencao'
        ' com os motivos de isenção existentes
        '########################################################

        comboMotivoIsencao.Items.Clear()

        Dim LISTA_DE_MOTIVOS As New List(Of String)
        LISTA_DE_MOTIVOS = mi.LISTAR_DESCRICOES_COMPLETAS_DOS_MOTIVOS_DE_ISENCAO

        For Each DescricaoCompleta As String In LISTA_DE_MOTIVOS
            comboMotivoIsencao.Items.Add(DescricaoCompleta)
        Next

    End Sub
    ''' <summary>
    ''' The product code is used as the search value for the photo.
    ''' </summary>
    Private Sub CARREGAR_FOTO_DOCLIENTE(ByVal Codigo_do_Cliente50 As String)
        '----------------------------------carregar imagem do cliente-----------------------
        '-----carregar imagem---
        Dim ConexãoLocal As String = StConexaoAuxiliar
        Dim Nome_da_Tabela51 As String = "tb03Produtos"
        Dim Campo_de_Pesquisa52 As String = "CodigoProduto"
        Dim Montante_a_Pesquisar53 As String = Codigo_do_Cliente50

        Dim ImagemCurriculo54 As Image

        ' The photo is looked up in tb03Produtos by CodigoProduto using the auxiliary connection.
        ImagemCurriculo54 = FotografiaNova17.BUSCAR_UMA_FOTO(ConexãoLocal, Nome_da_Tabela51, Campo_de_Pesquisa52, Montante_a_Pesquisar53)

        'Atribuir a foto na interface
        FotoFornecedor.Image = ImagemCurriculo54

        'Dizer que não houve alteração, logo, este campo não será actualizado
        rodapeCaminhoDaFoto.Text = "Vazio"
    End Sub
    ''' <summary>
    ''' This fills the screen from the code in rodapeCodigoProduto, or prepares a new product when
    ''' that code is "Novo".
    ''' </summary>
    Private Sub BUSCAR_E_ESCREVER_UM_PRODUTO()
        '########################################################
        ' Esta sub-rotina procura um produto na base de dados
        ' razão porque, para isto, ela deve identificar o número
        ' unico que possui este tal produto. 
        ' 
        ' A forma de identificação CORRECTA deve ser ou o CÓDIGO
        ' do produto ou o CÓDIGO de BARRAS.

        ' INÍCIO
        ' PASSO 1 Cabeçalho
        '########################################################

        '########################################################
        ' FIM
        ' PASSO 1 Cabeçalho
        '
        ' INÍCIO
        ' PASSO 2 Variáveis
        '########################################################

        '########################################################
        ' FIM 
        ' PASSO 2 Variáveis
        '
        ' INÍCIO
        ' PASSO 3 Processamento
        '########################################################
        '########################################################
        ' Codigo para procurar o produto e recuperar as
        ' informações referentes ao mesmo
        '########################################################
        'Definir para o que o ComboMetodo seja som <padrão>
        comboMetodo.Text = NÓS_GOSTAMOS.DE_EXPOSICAO.M1_Metodo_de_Custeio_Padrão

        'Pesquisamos haja algum produto com este código
        If Not (rodapeCodigoProduto.Text = "Novo") Then

            Dim p As New Produto(dalbenia.String_de_Conexao)
            ' The setting for using the maximum limit is passed to the lookup as well as checked
            ' again below.
            p = pp.BUSCAR_UM_PRODUTO_POR_CODIGO_PRODUTO(rodapeCodigoProduto.Text, NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_usar_limite_maximo)

            '###################Estes dados serã ocultos##################

            rodapePrecoDeCompra.Text = p.Preco_de_Compra
            rodapeMargemDeLucro.Text = p.Margem_de_Lucro
            rodapeValorAcrescentado.Text = p.Valor_acrescentado
            rodapePrecoSemDescontoSemIva.Text = p.Preco_de_Venda_sem_Desconto_Sem_Imposto
            rodapeDesconto.Text = p.Desconto_Comercial_de_Promocao
            rodapePrecoComDescontoSemIva.Text = p.Preco_de_Venda_com_Desconto_Sem_Imposto
            rodapeIVA.Text = p.Imposto_de_Consumo
            rodapePrecoComDescontoComIva.Text = p.Preco_de_Venda_Com_Desconto_Com_Imposto

            '################################################################

            '###formatação###

            legendaValorAcrescentado.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(p.Valor_acrescentado, True, NÓS_MOEDAS.CodigoMoeda, 4)
            legendaPrecoSemDescontoSemIVA.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(p.Preco_de_Venda_sem_Desconto_Sem_Imposto, True, NÓS_MOEDAS.CodigoMoeda, 4)
            legendaPrecoComDescontoSemIVA.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(p.Preco_de_Venda_com_Desconto_Sem_Imposto, True, NÓS_MOEDAS.CodigoMoeda, 4)
            ' "%" is passed where the currency code goes, so the rate is shown as a percentage.
            legendataXaDoIva.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(p.Taxa_do_IVA, True, "%", 4)
            legendaIVA.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(p.Imposto_de_Consumo, True, NÓS_MOEDAS.CodigoMoeda, 4)
            legendaPrecoComIva.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(p.Preco_de_Venda_Com_Desconto_Com_Imposto, True, NÓS_MOEDAS.CodigoMoeda, 4)
            '############formatação####################################

            '###################Campos visiveis ao cliente###############

            comboDescontoUnidade.Text = p.DescontoDePromocaoUnidade1
            rodapeDescontoUnidade.Text = p.DescontoDePromocaoUnidade1

            'campos em texto, deveriam tomar
            ' o seu valor nos itens antes seleccionados na 
            ' combos 
            '###################################
            comboMicroCategoria.Text = p.Nome_Categoria
            textoDesignacao.Text = p.Designacao
            textoComentario.Text = p.Comentario
            comboUnidadeGrossista.Text = p.Nome_Unidade
            rodapeCodigoUnidade.Text = p.Codigo_Unidade_Grossista
            rodapeCodigoCategoria.Text = p.Codigo_Micro_Categoria

            textoQuantidadeGrossista.Text = p.QuantidadeGrossista
            textoLimiteMinimo.Text = p.StockMinimo
            rodapeNomeDoImposto.Text = p.NomeDoImposto
            comboImposto.Text = p.NomeDoImposto
            textoLimitePreventivo.Text = p.Stck_Alerta

            textoLimiteMinimo.Text = p.StockMinimo
            textoLimiteMaximo.Text = p.StockMaximo

            textoPrecoDeCompra1.Text = p.Preco_de_Compra
            textoTaxa.Text = p.Margem_de_Lucro

            rodapeExpira.Text = p.Este_produto_Expira
            rodapeCodigoCriterio.Text = p.Criterio_do_preco_CODIGO
            rodapeNomeCriterio.Text = p.Criterio_do_preco

            rodapeValeIva.Text = p.Vale_IVA
            textoCodigoBarras.Text = p.Codigo_de_Barras
            textoCodigoManual.Text = p.Codigo_Manual
            comboMetodo.Text = p.Met_Custeio

            'Devemos carregar a foto do produto
            CARREGAR_FOTO_DOCLIENTE(p.CodigoProduto)

            'Caso a situação requeira
            If NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_usar_limite_maximo = False Then
                textoLimiteMaximo.Text = "0 "
            End If

            Dim REGIME_FISCAL As String = UCase(NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA)

            'Verificamos o regime do IVA
            If Not (REGIME_FISCAL = "REGIME SIMPLIFICADO") And Not (REGIME_FISCAL = "REGIME DE EXCLUSÃO") Then

                comboImposto.Text = p.NomeDoImposto
                rodapeCodigoCategoriaImposto.Text = p.CodigoCategoriaImposto
                rodapeCodigoImpostoSige.Text = p.CodigoDoImposto
                rodapeCodigoImpostoAGT.Text = p.CodigoDoImpostoAGT

                rodapeTaxaImposto.Text = p.Taxa_do_IVA
                comboMotivoIsencao.Text = p.Nome_motivo
                rodapeCidgoMotivo.Text = p.CodigoMotivo
                rodapeNomeMotivo.Text = p.Nome_motivo

            Else

                ' Under the simplified or exclusion regime, the tax and exemption reason stored
                ' with the product are replaced by the ones that regime requires.
                LISTAR_IMPOSTOS()

            End If


            '#################################################################################
            '######################Caso o produto deixe de ter serventia##################
            ' O estoque deve ficar inactivo
            '#################################################################################
            '#################################################################################
            If NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_Usar_limite_minimo = True Then
                textoLimiteMinimo.Text = p.StockMinimo
            Else
                textoLimiteMinimo.Text = "0 "
            End If
            'Verificamos a situação do estoque
            '#################################
            estoqueActual.Text = p.STOCK

            'Verificamos o inicio e data da ultima movimentação
            dataUltimaEntrada.Text = le.BUSCAR_DATA_DA_ULTIMA_ENTRADA(p.CodigoProduto)

            dataUltimaSaida.Text = lh.BUSCAR_DATA_DA_ULTIMA_SAIDA(p.CodigoProduto)

            'verificação para ver o estico esta em ponto ideal ou exedido
            '###########################################################
            If p.STOCK > p.StockMaximo Then
                textoEstoqueSituação.Text = "Stoc máximo excedido"
                textoEstoqueSituação.ForeColor = Color.Orange
            ElseIf p.STOCK > p.Stck_Alerta Then
                textoEstoqueSituação.Text = "Stock regular"
                textoEstoqueSituação.ForeColor = Color.Green
            ElseIf p.STOCK > p.StockMinimo Then
                textoEstoqueSituação.Text = "Stock Muito baixo"
                textoEstoqueSituação.ForeColor = Color.Orange
            Else
                textoEstoqueSituação.Text = "Stock mínimo excedido"
                textoEstoqueSituação.ForeColor = Color.Red
            End If

            'Verificar se o desconto é em moeda nacional ou percentagem
            If p.DescontoDePromocaoUnidade1 <> "%" Then
                textoDesconto.Text = p.Desconto_Comercial_de_Promocao
            Else
                textoDesconto.Text = p.TaxaDesconto_de_Promocao
            End If

            'Verificamos se o produto já foi vendido ou não
            '############################################################
            '000000000000ESTILO DOS DADOS RETORNADOS 0000000000000000000000000
            If pp.ESTE_PRODUTO_AINDA_NAO_FOI_VENDIDO(rodapeCodigoProduto.Text) Then

                textoDesignacao.ForeColor = Color.Black
                rodapeInalteravel.Text = "False"
            Else
                textoDesignacao.ForeColor = Color.Blue

                rodapeInalteravel.Text = "True"
            End If
        Else
            '###################INICIAR COM UM NOVO####################
            ' Produto
            '##########################################################

            Dim Ultima_numeracao59 As Integer

            ' New products take the next value of the Numeracao column in tb03Produtos as their
            ' manual code, formatted with a length of 4.
            Ultima_numeracao59 = Buscas.BUSCAR_NOVA_NUMERACAO(dalbenia.String_de_Conexao, "tb03Produtos", "Numeracao")

            Dim NovoCodigoManual As String = Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(Ultima_numeracao59, 4)

            textoCodigoManual.Text = NovoCodigoManual

            'Pocisionamos o cursor de entrada
            rodapeInalteravel.Text = "False"
            textoDesignacao.Focus()
        End If
        '########################################################
        ' FIM
        ' PASSO 3 Processamento
    End Sub
    Private Sub ADICIONAR_DESCONTO()
        Dim desconto As Double = 0
        If IsNumeric(rodapeDesconto.Text) Then

            ' Dots are removed before conversion. Text that is not numeric leaves the discount at
            ' 0, so the prices are still calculated.
            desconto = rodapeDesconto.Text.Replace(".", "")

        End If

        'Verificar se o valor do desconto é não negativo
        If desconto >= 0 Then

            CALCULAR_OS_PRECOS()

        End If
    End Sub
    ''' <summary>
    ''' This works out the added value, the prices with and without discount, and VAT from the
    ''' footer values. It writes both the formatted and the plain results.
    ''' </summary>
    Private Sub CALCULAR_OS_PRECOS()
        '#########################################
        '###ESTE PROCEDIMENTO SERVE PARA CALCULAR
        '###OS PREÇOS, COM DESCONTO, SEM DESCONTO,
        '###PREÇO DE COMPRA, PREÇO DE VENDA
        '#########################################

        Try

            ''****preço de compra****
            'Verifica se existem dados a processar
            Dim PrecoCusto As Double = 0
            ' Dots are removed before conversion, so a value written as 1.234 is read as 1234.
            ' Text that is not numeric leaves the cost at 0.
            If IsNumeric(rodapePrecoDeCompra.Text) Then
                'Capturando o preço de custo
                PrecoCusto = Converter.DEFINIR_PRECISAO_DECIMAL(rodapePrecoDeCompra.Text.Replace(".", ""), 4)
            End If

            ''****preço de impostoIVA****
            'Verifica se existem dados a processar
            Dim taxaIva As Double = 0
            If IsNumeric(rodapeTaxaImposto.Text) Then
                'Capturando a taxa do imposto
                taxaIva = Converter.DEFINIR_PRECISAO_DECIMAL(rodapeTaxaImposto.Text.Replace(".", ""), 4)
            End If
            ' The rate label is shown whenever prices are calculated, including a rate of 0.
            legendataXaDoIva.Visible = True

            ''****margem de lucro****
            Dim margemLucro As Double = Converter.DEFINIR_PRECISAO_DECIMAL(rodapeMargemDeLucro.Text.Replace(".", ""), 14)

            ''************************************************
            ''****calculando o valor acrescentado****
            Dim valorAcrescentado As Double = Converter.DEFINIR_PRECISAO_DECIMAL(PrecoCusto * (margemLucro / 100), 4)

            ''****preço_sem_Desconto_e_sem_Iva****
            Dim precoSemDescontoSemIva As Double = Converter.DEFINIR_PRECISAO_DECIMAL(PrecoCusto + valorAcrescentado, 4)


            ''************************************************
            ''****calculando o desconto do preço****
            Dim desconto As Double = 0
            Dim totalDescontado As Double = 0
            ' The discount is only applied when the footer value is numeric. Otherwise nothing is
            ' subtracted and no unit check or message happens.
            If IsNumeric(rodapeDesconto.Text) Then

                desconto = Converter.DEFINIR_PRECISAO_DECIMAL(rodapeDesconto.Text.Replace(".", ""), 4)

                ''****Verificando o tipo de desconto****
                Dim unidadeDeDesconto As String = UCase(rodapeDescontoUnidade.Text)
                ' The unit is compared in upper case. KZ, KWANZA and KWANZAS subtract a fixed
                ' amount, and "%" takes a share of the price before discount. Any other unit shows
                ' a message and applies no discount, but the prices are still calculated.
                If unidadeDeDesconto = "KZ" Or unidadeDeDesconto = "KWANZA" Or unidadeDeDesconto = "KWANZAS" Then

                    totalDescontado = desconto

                ElseIf unidadeDeDesconto = "%" Then

                    Dim valorDastaxa As Double = precoSemDescontoSemIva * desconto / 100

                    totalDescontado = Converter.DEFINIR_PRECISAO_DECIMAL(valorDastaxa, 4)

                Else
                    'definir o preço de desconto em 0
                    MessageBox.Show("A unidade de desconto seleccionada não é válida")
                    totalDescontado = 0
                End If

            End If

            ''****preço_Com_Desconto_sem_Iva****
            Dim precoComDescontoSemIva As Double = Converter.DEFINIR_PRECISAO_DECIMAL(precoSemDescontoSemIva - totalDescontado, 4)

    
            ''************************************************
            ''****calulando o imposto IVA****
            Dim impostoIVA As Double = Converter.DEFINIR_PRECISAO_DECIMAL(precoComDescontoSemIva * (taxaIva / 100), 4)

            ''****preço_Com_Desconto_e_Iva****
            Dim precoComDescontoComIVA As Double = Converter.DEFINIR_PRECISAO_DECIMAL(precoComDescontoSemIva + impostoIVA, 4)

   
            '############################################################
            'tudo relacionado com a ecribiçao dos preços em formato apartado
            legendaValorAcrescentado.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(valorAcrescentado, True, NÓS_MOEDAS.CodigoMoeda, 4)
            legendaPrecoSemDescontoSemIVA.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(precoSemDescontoSemIva, True, NÓS_MOEDAS.CodigoMoeda, 4)
            legendaPrecoComDescontoSemIVA.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(precoComDescontoSemIva, True, NÓS_MOEDAS.CodigoMoeda, 4)
            legendaIVA.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(impostoIVA, True, NÓS_MOEDAS.CodigoMoeda, 4)
            legendaPrecoComIva.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(precoComDescontoComIVA, True, NÓS_MOEDAS.CodigoMoeda, 4)

            '############################################################
            'tudo relacionado com a ecribiçao dos preços no formato normal, sem separador de milhar,
            'normal para calculos
            rodapeValorAcrescentado.Text = valorAcrescentado
            rodapePrecoSemDescontoSemIva.Text = precoSemDescontoSemIva
            rodapePrecoComDescontoSemIva.Text = precoComDescontoSemIva
            rodapeIVA.Text = impostoIVA
            rodapePrecoDeCompra.Text = PrecoCusto
            rodapeMargemDeLucro.Text = margemLucro
            rodapePrecoComDescontoComIva.Text = precoComDescontoComIVA

        Catch ex As Exception
            MessageBox.Show("Não foi possível calcular os preços: " & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' This saves the photo in tb03Produtos for the given code using the main connection.
    ''' </summary>
    Private Sub ACTUALIZAR_FOTO(ByVal Codigo_Produto50 As String)
        '########################################################
        ' Actualizando a foto do cliente.
        'Para o nosso caso não precisaremos deste fragmento por 
        'Hora
        '########################################################
        If rodapeCaminhoDaFoto.Text <> "Vazio" And Not rodapeCaminhoDaFoto.Text = "Vazio" Then

            'Variaveis necessárias
            Dim ConexãoLocal As String = dalbenia.String_de_Conexao
            Dim Nome_da_Tabela51 As String = "tb03Produtos"
            Dim Campo_de_Pesquisa52 As String = "CodigoProduto"
            Dim Montante_a_Pesquisar53 As String = Codigo_Produto50

            'Fazendo a actualização 
            FotografiaNova17.Actalizar_Foto_Num_Banco_com_quadro(ConexãoLocal, Nome_da_Tabela51, FotoFornecedor, Campo_de_Pesquisa52, Montante_a_Pesquisar53)

        End If
    End Sub
End Class
