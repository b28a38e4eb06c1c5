''' <summary>
''' Holds one row of a product price-list report and builds the full list of such rows.
''' LISTAR_PRODUTOS reads every product from tb03Produtos in the order asked for and looks up each
''' product's current stock. It works out purchase cost, margin, tax and final prices, and turns
''' those numbers into text with the currency label. It also copies company, user, signer and date
''' details into each row. The numeric and text versions of each value sit side by side on the same
''' object.
''' </summary>
Public Class ProdutosListaRELATORIO
    Public Property Numeracao As String
    Public Property CodigoProduto As String
    Public Property NomeDoProduto As String
    Public Property CodigoProdutoManual As String
    Public Property EestoqueMinimo As Integer
    Public Property EstoqueMaximo As Integer
    Public Property EstoqueExistente As Integer


    Public Property LimitePreventivo As Double
    Public Property MetodoDeCusteiio As String


    Public Property TextoModeloParaTeste As String


    Public Property ApelidoDaMoeda As String
    Public Property PrecoArbitrarioDeVenda As Double
    Public Property ImpostoDeConsumo As Double
    Public Property ImpostoDeConsumoTexto As String
    Public Property PrecoComImposto As Double
    Public Property PrecoComImpostoTexto As String
    Public Property PrecoDeCompra As Double
    Public Property PrecoDeCompraTexto As String
    Public Property ValorAcrescentado As Double
    Public Property ValorAcrescentadoTexto As String
    Public Property PrecoDeVendaCalculado As Double
    Public Property PrecoSemImposto As Double
    Public Property PrecoSemImpostoTexto As String
    Public Property ValeIVA As Boolean
    Public Property TaxaImposto As Double
    Public Property TaxaImpostoTexto As String


    Public Property NIF As String
    Public Property ENDERECO As String
    Public Property TELEFONE As String
    Public Property EMAIL As String
    Public Property DadosDaEmpresaParaCabecalho As String
    Public Property NomeDoSenhorUtilizador As String
    Public Property NomeDoGerente As String
    Public Property NomeDeUsuario As String
    Public Property NomeEmpresa As String
    Public Property Nome_Funcionario_Atendente As String
    Public Property TITULO_DO_RELATORIO As String
    Public Property NomeDoAssinante As String
    Public Property DATA_ASSINATURA As String
    Public Property TOTAL_GERAL As Double
    Public Property TaxaDeLucro As Double
    Public Property TaxaDeLucroTexto As String
    Public Property FotoDados As String
    Public Property RodapePublicidadeJALNEVAN As String


    ''' <summary>
    ''' Sort and order matching compares UCase of both sides, so "preço" and "PREÇO" both match; any
    ''' other sort text falls back to Designacao and any other order text falls back to Asc.
    ''' </summary>
    Function LISTAR_PRODUTOS(Ordenar_por50 As String, Ordem50 As String, Modelo_para_o_pogramador50 As String) As List(Of ProdutosListaRELATORIO)
        Dim ApelidoDAMOEDA As String = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.ApelidoDaMoeda


        Dim NOMECOLUNA As String = ""

        If UCase(Ordenar_por50) = UCase("PREÇO") = True Then

            NOMECOLUNA = "PrecoDeVenda"
        ElseIf UCase(Ordenar_por50) = UCase("NOME DO PRODUTO") = True Then
            NOMECOLUNA = "Designacao"

        Else
            NOMECOLUNA = "Designacao"

        End If

        Dim ORDEM_A_APLICAR As String = ""

        If UCase(Ordem50) = UCase("ASCENDENTE") = True Then
            ORDEM_A_APLICAR = "Asc"
        ElseIf UCase(Ordem50) = UCase("DESCENDENTE") = True Then
            ORDEM_A_APLICAR = "Desc"
        Else
            ORDEM_A_APLICAR = "Asc"
        End If

        ' The ORDER BY text is built only from the fixed column names and Asc/Desc chosen above,
        ' never from the caller's strings.
        Dim ORDENAR = " ORDER BY " & NOMECOLUNA & " " & ORDEM_A_APLICAR

        Dim ACESSOBASEMAIN As New OleDb.OleDbConnection
        Dim COMANDO As New OleDb.OleDbCommand
        ACESSOBASEMAIN.ConnectionString = PelvoBex.VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao


        ' Open comes before Try, so the Finally close only applies once the connection is open;
        ' after that it closes even if a read or calculation throws.
        ACESSOBASEMAIN.Open()
        Try

        Dim LastNomeCampo1 As String = "CodigoProduto, Designacao, StockMinimo, StockMaximo, PrecoDeVenda, LimitePreventivo,"


        Dim LastNomeCampo As String = " MetodoCusteio, CriterioDoPreco, CodigoCriterioDoPreco, ValeIVA,"
        Dim LastNameCampo4 As String = "AutoActualizarPrecoCoEstoque, TaxaDeLucro, PrecoFixoDeCompra,"
        Dim LastName As String = "TaxaDoImposto, CodigoProdutoExterno"

        ' The order of these names sets the reader indices 0 to 14 used below, so inserting or
        ' moving a field shifts every later index.
        Dim NomeDaColuna = LastNomeCampo1 & LastNomeCampo & LastNameCampo4 & LastName
        Dim Condição_SQL As String = ""
        ' Condição_SQL stays empty, so there is no WHERE clause and every product in the table is
        ' listed.
        Dim Condição_A_Aplicar As String = Condição_SQL & ORDENAR

        Dim ComandoSQL = "SELECT " & NomeDaColuna & " FROM tb03Produtos" & Condição_A_Aplicar & ""

        COMANDO.CommandText = ComandoSQL
        COMANDO.CommandType = CommandType.Text

        COMANDO.Connection = ACESSOBASEMAIN

        Dim LEITOR As OleDb.OleDbDataReader = COMANDO.ExecuteReader

        Dim VALOR_TOTAL As Double = 0


        LISTAR_PRODUTOS = New List(Of ProdutosListaRELATORIO)

        Dim Contador As Integer = 0


        ' One stock lookup object is built before the loop and reused for every row.
        Dim AAA As New Lanrobex.LoteEstoque(PelvoBex.VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Do While LEITOR.Read = True

            ' Numeracao here is the property of the instance running the method, not a local, and
            ' nothing resets it, so a second call on the same instance keeps counting from where
            ' the first stopped.
            Numeracao += 1

            Dim PRODUTO As New ProdutosListaRELATORIO
            PRODUTO.Numeracao = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Numeracao, 3)

            ' The optional text columns are read with ToString, so an empty one gives an empty
            ' string; the other typed reads still need a value in the column.
            PRODUTO.CodigoProduto = LEITOR.GetString(0)


            PRODUTO.NomeDoProduto = LEITOR.GetString(1)
            ' GetInt32 and GetDouble do no conversion, so the database column types must match
            ' these calls exactly.
            PRODUTO.EestoqueMinimo = LEITOR.GetInt32(2)
            PRODUTO.EstoqueMaximo = LEITOR.GetInt32(3)
            PRODUTO.PrecoArbitrarioDeVenda = LEITOR.GetDouble(4)
            ' The value is read as an integer and stored in a Double property, so any fractional
            ' part in the column is not kept.
            PRODUTO.LimitePreventivo = LEITOR.GetInt32(5)
            PRODUTO.MetodoDeCusteiio = LEITOR.Item(6).ToString()
            Dim A As String = LEITOR.Item(7).ToString()
            Dim B As String = LEITOR.Item(8).ToString()

            ' Item returns an Object that is converted on assignment, so a DBNull in this column
            ' or in columns 11 to 13 throws instead of giving False or 0.
            PRODUTO.ValeIVA = LEITOR.Item(9)


            Dim AATaxaDeLucro As String = LEITOR.Item(10).ToString()


            PRODUTO.TaxaDeLucro = LEITOR.Item(11)


            PRODUTO.PrecoDeCompra = LEITOR.Item(12)


            PRODUTO.TaxaImposto = LEITOR.Item(13)


            PRODUTO.CodigoProdutoManual = LEITOR.Item(14).ToString()

            ' Existing stock comes from a separate lookup for each product, not from this query,
            ' so each row costs one extra call.
            PRODUTO.EstoqueExistente = AAA.BUSCAR_QUANTIDADE_EXISTENTE_NO_ESTOQUE_DESTE_PRODUTO_AGORA(PRODUTO.CodigoProduto)

            ' With cost 50 and margin 10, the added value is 5, the pre-tax price 55, the tax at
            ' 14 is 7.7 and the price with tax 62.7.
            PRODUTO.ValorAcrescentado = PRODUTO.PrecoDeCompra * (PRODUTO.TaxaDeLucro / 100)

            PRODUTO.PrecoSemImposto = PRODUTO.PrecoDeCompra + PRODUTO.ValorAcrescentado

            PRODUTO.ImpostoDeConsumo = PRODUTO.PrecoSemImposto * (PRODUTO.TaxaImposto / 100)

            ' With the pre-tax price at 55, a stored price of 56 gives a difference of exactly 1.
            ' That is not under 1, so 55 is kept. A stored price of 54 is not above 55, so 55 is
            ' also kept.
            Dim DifrençaAfavorDoCliente = PRODUTO.PrecoArbitrarioDeVenda - PRODUTO.PrecoSemImposto


            ' When the pre-tax price is raised here, ImpostoDeConsumo is worked out again on the
            ' new price. For example, with cost 100, margin 20 and tax 14, the pre-tax price is
            ' 120 and the tax 16.8. A stored sale price of 120.5 is 0.5 above, so the pre-tax
            ' price becomes 120.5, the tax 16.87 and the price with tax 137.37.
            If PRODUTO.PrecoArbitrarioDeVenda > PRODUTO.PrecoSemImposto And DifrençaAfavorDoCliente < 1 Then
                PRODUTO.PrecoSemImposto = PRODUTO.PrecoArbitrarioDeVenda
                PRODUTO.ImpostoDeConsumo = PRODUTO.PrecoSemImposto * (PRODUTO.TaxaImposto / 100)


            End If

            PRODUTO.PrecoComImposto = PRODUTO.PrecoSemImposto + PRODUTO.ImpostoDeConsumo


            ' The calculated price is the price with tax. The price sort uses the stored
            ' PrecoDeVenda column, so rows sorted by price can appear out of step with the prices
            ' shown.
            PRODUTO.PrecoDeVendaCalculado = PRODUTO.PrecoComImposto

            ' Each text field passes the value, the currency label (or "%" for rates) and 4 to the
            ' shared formatter; the numeric fields stay unformatted.
            PRODUTO.PrecoComImpostoTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(PRODUTO.PrecoComImposto, False, ApelidoDAMOEDA, 4)

            PRODUTO.PrecoSemImpostoTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(PRODUTO.PrecoSemImposto, False, ApelidoDAMOEDA, 4)
            PRODUTO.TaxaImpostoTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(PRODUTO.TaxaImposto, False, "%", 4)
            PRODUTO.ImpostoDeConsumoTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(PRODUTO.ImpostoDeConsumo, False, ApelidoDAMOEDA, 4)
            PRODUTO.ValorAcrescentadoTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(PRODUTO.ValorAcrescentado, False, ApelidoDAMOEDA, 4)
            PRODUTO.PrecoDeCompraTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(PRODUTO.PrecoDeCompra, False, ApelidoDAMOEDA, 4)
            PRODUTO.ApelidoDaMoeda = ApelidoDAMOEDA

            PRODUTO.TaxaDeLucroTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(PRODUTO.TaxaDeLucro, False, "%", 4)
            ' The caller's template text is only passed through in test mode; otherwise the field
            ' is an empty string.
            If NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True Then
                PRODUTO.TextoModeloParaTeste = Modelo_para_o_pogramador50
            Else
                PRODUTO.TextoModeloParaTeste = ""
            End If

            PRODUTO.NIF = NAVEGANDO.NÓS_SOMOS.Contribuinte
            PRODUTO.EMAIL = NAVEGANDO.NÓS_SOMOS.Email
            PRODUTO.TELEFONE = NAVEGANDO.NÓS_SOMOS.Telefones

            PRODUTO.ENDERECO = NAVEGANDO.NÓS_SOMOS.Sede

            ' The header block is four labelled lines joined by line breaks, with none after the
            ' telephone line.
            Dim NIF_TEXTO As String = "NIF: " & PRODUTO.NIF & vbNewLine
            Dim ENDERECO_TEXTO As String = "ENDEREÇO: " & PRODUTO.ENDERECO & vbNewLine
            Dim EMAIL_TEXTO As String = "EMAIL: " & PRODUTO.EMAIL & vbNewLine

            Dim TELEFONE_TEXTO As String = "TELEFONE: " & PRODUTO.TELEFONE


            PRODUTO.DadosDaEmpresaParaCabecalho = NIF_TEXTO & ENDERECO_TEXTO & EMAIL_TEXTO & TELEFONE_TEXTO

            PRODUTO.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
            PRODUTO.NomeDeUsuario = EU2.USER_NAME

            ' The signer is looked up with the "DCO" key for every row, and the same name is used
            ' as the attending employee.
            PRODUTO.NomeDoAssinante = Torvalor.UniversalForms.ChefeAssinateRESUMO.BUSCAR_UMA_ASSINATURA_COMPLETA(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "DCO")
            PRODUTO.Nome_Funcionario_Atendente = PRODUTO.NomeDoAssinante
            PRODUTO.NomeEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)

            PRODUTO.TITULO_DO_RELATORIO = "TABELA DE PREÇOS"
            ' The date text is built from Now on each row: the day passed with length 2 and the
            ' month as a name from its number.
            Dim DIA = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)

            Dim MENS = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            PRODUTO.DATA_ASSINATURA = UCase(NAVEGANDO.NÓS_SOMOS.City) & ", AOS " & DIA & " DE " & MENS & " DE " & Now.Year

            ' Company, user, signer, date and footer data are repeated on every row, so any row
            ' carries the header and footer values.
            PRODUTO.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE


            ' The logo path is the company photo folder joined to "/Logo.png" with a forward
            ' slash.
            PRODUTO.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"


            ' Rows are added in the order the reader returns them, which follows the ORDER BY
            ' above.
            LISTAR_PRODUTOS.Add(PRODUTO)



        Loop
        Finally
        ' Only the connection is closed here; the list built so far is returned once the loop
        ' ends.
        ACESSOBASEMAIN.Close()
        End Try

    End Function
End Class
