''' <summary>
''' Builds the rows of a price-table report from every product in tb03Produtos, in one query sorted
''' by sale price or by name. For each row, LISTAR_PRODUTOS derives the purchase, cost, margin and
''' tax figures and formats them with the currency sigla from shared state. It also stamps the same
''' company, user, signature, date and logo data onto every row. The class is both the row type and
''' its loader: the function fills new instances and never touches the instance it is called on.
''' Each product also runs an EstoqueMinCom lookup, a stock-quantity query and a signature lookup
''' while the reader is still open.
''' </summary>
Public Class ProdutosListaRELATORIOml

    Public Property NumeroOrdem As String
    Public Property CodigoProduto As String
    Public Property CodigoProdutoManual As String
    Public Property NomeDoProduto As String
    Public Property PrecoDeCompra As Double
    Public Property PrecoDeCompraTexto As String

    Public Property CustoUnitarioGeral As Double
    Public Property CustoUnitarioGeralTexto As String
    Public Property CustoTotalGeral As Double


    Public Property CustoUnitarioDeArmazem As Double
    Public Property CustoUnitarioDeArmazemTexto As String
    Public Property CustoTotalDeArmazem As Double


    Public Property CustoUnitarioAdicional As Double
    Public Property CustoTotalAdicional As Double
    Public Property PrecoDeCustoUnitario As Double
    Public Property PrecoDeCustoUnitarioTexto As String
    Public Property PrecoDeCustoTotal As Double
    Public Property PrecoDeCustoTotalTexto As String
    Public Property ValorAcrescentadoUnitario As Double
    Public Property ValorAcrescentadoUnitarioTexto As String
    Public Property ValorAcrescentadoTotal As Double
    Public Property ValorAcrescentadoTotalTexto As Double
    ''' <summary>
    ''' Holds PrecoDeVenda exactly as read from the database; the computed PVUSemImposto is derived
    ''' from purchase price, costs and margin, not from this value.
    ''' </summary>
    Public Property PUSemImpostoBD As Double
    Public Property PVUSemImposto As Double
    Public Property PVUSemImpostoTexto As String
    Public Property PVTSemImposto As Double
    Public Property PVTSemImpostoTexto As String
    Public Property ImpostoDeConsumoUnitario As Double
    Public Property ImpostoDeConsumoUnitarioTexto As String
    Public Property ImpostoDeConsumoTotal As Double
    Public Property ImpostoDeConsumoTotalTexto As String

    Public Property PVUComImposto As Double
    Public Property PVUComImpostoTexto As String
    Public Property PVTComImposto As Double
    Public Property PVTComImpostoTexto As String

    ''' <summary>
    ''' Filled from EstoqueMinCom.Quantidade_Inicial for the product.
    ''' </summary>
    Public Property QuantidadeFact As Integer
    Public Property ApelidoDaMoeda As String

    Public Property ValeIVA As Boolean
    Public Property EstoqueExistente As Integer

    Public Property TextoModeloParaTeste As String

    Public Property NumeroFactura As String


    Public Property NifDaEmpresa As String
    Public Property EnderecoDaEmpresa As String
    Public Property TelefoneDaEmpresa As String
    Public Property EmailDaEmpresa As String
    Public Property DadosDoCabecalho As String
    Public Property NomeDoSenhorUtilizador As String

    Public Property NomeDoAssinante As String
    Public Property NomeDoGerente As String


    Public Property NomeDeUsuario As String
    Public Property NomeEmpresa As String
    Public Property NomeFuncionario As String
    Public Property TituloDoRelatorio As String
    Public Property NomeDoResponsavel As String
    Public Property DataAssinatura As String

    ''' <summary>
    ''' Both rates are percentages, so 25 means 25% and is divided by 100 before use; the Texto
    ''' versions format them with "%" instead of the currency sigla.
    ''' </summary>
    Public Property TaxaDeLucro As Double
    Public Property TaxaImposto As Double
    Public Property TaxaImpostoTexto As String
    Public Property TaxaDeLucroTexto As String
    Public Property FotoDados As String
    Public Property RodapePublicidadeJALNEVAN As String
    ''' <summary>
    ''' UCase makes both option texts case-insensitive: only "PREÇO" sorts by PrecoDeVenda, and only
    ''' "DESCENDENTE" sorts descending; any other text falls back to Designacao ascending.
    ''' Modelo_para_o_pogramador50 is copied to the rows only in test mode. Returns a new list with
    ''' one element per product, or an empty list when the table has no rows.
    ''' </summary>
    Public Function LISTAR_PRODUTOS(Ordenar_por50 As String, Ordem50 As String, Modelo_para_o_pogramador50 As String) As List(Of ProdutosListaRELATORIOml)
        Dim a5 = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.ApelidoDaMoeda

        Dim campos1 As String
        Dim campos2 As String
        Dim campos3 As String
        Dim campos4 As String
        Dim campos As String

        Dim cnnn As System.Data.OleDb.OleDbConnection
        Dim comm As System.Data.OleDb.OleDbCommand
        ' Built once and reused for every product's stock query in the loop.
        Dim Exc_do_estoque As Lanrobex.LoteEstoque = New Lanrobex.LoteEstoque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        Dim Ordem_por As String = ""

        Dim Servirei_como_condicao, Servirei_como_ordenar As String
        Dim leitor As OleDb.OleDbDataReader

        Dim Lista_de_Produtos As List(Of ProdutosListaRELATORIOml)

        Dim quantidade As Integer

        Dim Ordenar_por, modo_de_ordenar As String

        Dim ProdutosPor_Ordenar, por_ordenar_os_dados As String

        Dim TaxaDeLucro, ValorAcrescentado_em_percentagem As Double
        Dim PrecoDeVenda, Criterio_do_Preco, CodigoCriterioDoPreco As String
        Dim Lote_em_aberto As String


        Dim outramente As EstoqueMinCom

        Dim StringOrdenador, StringParaCriteriaDoPrecoSeparacao As String
        Dim ValorParaCriteriaDoPrecoSeparacao As Integer

        Dim o_produto As ProdutosListaRELATORIOml


        ' The caller's text only picks between two fixed column names, so it never reaches the SQL
        ' itself.
        If UCase(Ordenar_por50) = "PREÇO" Then
            Ordem_por = "PrecoDeVenda"
        ElseIf UCase(Ordenar_por50) = "NOME DO PRODUTO" Then
            Ordem_por = "Designacao"
        Else
            Ordem_por = "Designacao"
        End If

        Dim modo_de_ordenar_por As String = ""

        If UCase(Ordem50) = "ASCENDENTE" Then
            modo_de_ordenar_por = "Asc"
        ElseIf UCase(Ordem50) = "DESCENDENTE" Then
            modo_de_ordenar_por = "Desc"
        Else
            modo_de_ordenar_por = "Asc"
        End If

        Dim festas_a_ordem As String
        ' For example, "Preço" and "descendente" give " ORDER BY PrecoDeVenda Desc".
        festas_a_ordem = " ORDER BY " & Ordem_por & " " & modo_de_ordenar_por

        cnnn = New OleDb.OleDbConnection
        comm = New OleDb.OleDbCommand

        Try
        With cnnn
            .ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            .Open()
        End With



        ' The column order here fixes the ordinals read in the loop, from 0 (CodigoProduto) to 10
        ' (CodigoProdutoExterno). The trailing comma of each part lets the four parts join into
        ' one valid column list.
        campos1 = "CodigoProduto, Designacao, PrecoDeVenda, CriterioDoPreco,"
        campos2 = "CodigoCriterioDoPreco, ValeIVA, AutoActualizarPrecoCoEstoque,"
        campos3 = "TaxaDeLucro,"
        campos4 = " PrecoFixoDeCompra,TaxaDoImposto, CodigoProdutoExterno"
        campos = campos1 & campos2 & campos3 & campos4

        ' Left empty, so the query has no WHERE clause and every product is listed.
        StringOrdenador = ""

        Servirei_como_condicao = StringOrdenador
        Servirei_como_ordenar = Servirei_como_condicao & festas_a_ordem
        comm.CommandText = "SELECT " & campos & " FROM tb03Produtos" & Servirei_como_ordenar & ""

        comm.CommandType = CommandType.Text
        comm.Connection = cnnn

        ' The reader stays open for the whole loop, and the per-product lookups below run while it
        ' is still open.
        leitor = comm.ExecuteReader

        Dim Somador_X As Double = 0

        Lista_de_Produtos = New List(Of ProdutosListaRELATORIOml)
        Dim Numero_da_ordem As Integer = 0

        While leitor.Read

            ' The counter is a local, so numbering restarts at one on every call.
            Numero_da_ordem = Numero_da_ordem + 1

            o_produto = New ProdutosListaRELATORIOml

            o_produto.NumeroOrdem = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Numero_da_ordem, 3)
            ' The optional text columns 3, 4 and 10 are read with ToString, so an empty one gives an
            ' empty string; a NULL in any other column still throws. GetDouble also needs PrecoDeVenda
            ' stored as a Double column.
            o_produto.CodigoProduto = leitor.GetString(0)
            o_produto.NomeDoProduto = leitor.GetString(1)
            o_produto.PUSemImpostoBD = leitor.GetDouble(2)

            Criterio_do_Preco = leitor.Item(3).ToString()
            CodigoCriterioDoPreco = leitor.Item(4).ToString()

            o_produto.ValeIVA = leitor.Item(5)
            Lote_em_aberto = leitor.Item(6)
            o_produto.TaxaDeLucro = leitor.Item(7)
            o_produto.PrecoDeCompra = leitor.Item(8)
            o_produto.TaxaImposto = leitor.Item(9)
            o_produto.CodigoProdutoManual = leitor.Item(10).ToString()

            ' Fixed at 1, so PrecoDeCustoTotal always equals PrecoDeCustoUnitario.
            Dim numm As Integer = 1

            ' A new EstoqueMinCom per product supplies the general and warehouse unit costs, the
            ' invoice number and the initial quantity.
            outramente = New EstoqueMinCom(o_produto.CodigoProduto)

            o_produto.CustoUnitarioGeral = outramente.CustoGeral
            o_produto.CustoUnitarioDeArmazem = outramente.CustoDeArmazem
            o_produto.NumeroFactura = outramente.NumeroFactura
            o_produto.QuantidadeFact = outramente.Quantidade_Inicial

            o_produto.CustoUnitarioGeralTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(o_produto.CustoUnitarioGeral, False, a5, 4)
            o_produto.CustoUnitarioDeArmazemTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(o_produto.CustoUnitarioDeArmazem, False, a5, 4)


            ' Worked example: purchase 100, general cost 5 and warehouse cost 3 give additional 8
            ' and unit cost 108. A 25% margin adds 27, so the price without tax is 135. A 14% tax
            ' adds 18.9, giving 153.9 with tax.
            o_produto.CustoUnitarioAdicional = o_produto.CustoUnitarioGeral + o_produto.CustoUnitarioDeArmazem
            o_produto.PrecoDeCustoUnitario = o_produto.PrecoDeCompra + o_produto.CustoUnitarioAdicional
            o_produto.ValorAcrescentadoUnitario = o_produto.PrecoDeCustoUnitario * (o_produto.TaxaDeLucro / 100)
            o_produto.PrecoDeCustoTotal = numm * o_produto.PrecoDeCustoUnitario

            o_produto.PVUSemImposto = o_produto.PrecoDeCustoUnitario + o_produto.ValorAcrescentadoUnitario
            ' A separate stock query runs for each product, so its cost grows with the number of
            ' products.
            o_produto.EstoqueExistente = Exc_do_estoque.BUSCAR_QUANTIDADE_EXISTENTE_NO_ESTOQUE_DESTE_PRODUTO_AGORA(o_produto.CodigoProduto)
            o_produto.ImpostoDeConsumoUnitario = o_produto.PVUSemImposto * (o_produto.TaxaImposto / 100)
            o_produto.PVUComImposto = o_produto.PVUSemImposto + o_produto.ImpostoDeConsumoUnitario

            ' Money values are formatted with the currency sigla a5 taken once at the start of the
            ' call, so every row uses the same sigla.
            o_produto.PrecoDeCustoUnitarioTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(o_produto.PrecoDeCustoUnitario, False, a5, 4)
            o_produto.PrecoDeCustoTotalTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(o_produto.PrecoDeCustoTotal, False, a5, 4)

            o_produto.TaxaImpostoTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(o_produto.TaxaImposto, False, "%", 4)

            o_produto.ImpostoDeConsumoUnitarioTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(o_produto.ImpostoDeConsumoUnitario, False, a5, 4)

            o_produto.ValorAcrescentadoUnitarioTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(o_produto.ValorAcrescentadoUnitario, False, a5, 4)

            o_produto.PrecoDeCompraTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(o_produto.PrecoDeCompra, False, a5, 4)
            o_produto.PVUComImpostoTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(o_produto.PVUComImposto, False, a5, 4)
            o_produto.PVUSemImpostoTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(o_produto.PVUSemImposto, False, a5, 4)

            o_produto.ApelidoDaMoeda = a5
            o_produto.TaxaDeLucroTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(o_produto.TaxaDeLucro, False, "%", 4)

            ' Outside test mode the field is set to an empty string rather than left as Nothing.
            If NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True Then
                o_produto.TextoModeloParaTeste = Modelo_para_o_pogramador50
            Else
                o_produto.TextoModeloParaTeste = ""
            End If

            o_produto.NifDaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            o_produto.EmailDaEmpresa = NAVEGANDO.NÓS_SOMOS.Email
            o_produto.TelefoneDaEmpresa = NAVEGANDO.NÓS_SOMOS.Telefones
            o_produto.EnderecoDaEmpresa = NAVEGANDO.NÓS_SOMOS.Sede


            Dim enderecoEmpresa123 As String
            Dim emailEmpresa123 As String
            Dim nifEmpresa123 As String
            Dim telefoneEmpresa123 As String

            ' Example: the header becomes four labelled lines, "NIF: …", "ENDEREÇO: …", "EMAIL: …"
            ' and "TELEFONE: …", joined by vbNewLine, with no newline after the last.
            nifEmpresa123 = "NIF: " & o_produto.NifDaEmpresa & vbNewLine
            enderecoEmpresa123 = "ENDEREÇO: " & o_produto.EnderecoDaEmpresa & vbNewLine
            emailEmpresa123 = "EMAIL: " & o_produto.EmailDaEmpresa & vbNewLine
            telefoneEmpresa123 = "TELEFONE: " & o_produto.TelefoneDaEmpresa
            o_produto.DadosDoCabecalho = nifEmpresa123 & enderecoEmpresa123 & emailEmpresa123 & telefoneEmpresa123

            ' NomeDoSenhorUtilizador, NomeDoResponsavel and NomeFuncionario all receive the same
            ' full name; only NomeDeUsuario gets the user name.
            o_produto.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
            o_produto.NomeDeUsuario = EU2.USER_NAME

            o_produto.NomeDoResponsavel = EU2.NOME_COMPLETO
            o_produto.NomeFuncionario = o_produto.NomeDoResponsavel
            ' The company name is forced to upper case, like the city in DataAssinatura.
            o_produto.NomeEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)

            o_produto.TituloDoRelatorio = "TABELA DE PREÇOS"

            ' Now is read again for each row, so a list built across midnight can carry two dates.
            ' The day is padded to two digits, so day 5 becomes "05", and the month name comes
            ' from a lookup by month number.
            Dim EEEE As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim NNN As String

            Dim Mmmm As String

            NNN = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            o_produto.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.City) & ", AOS " & EEEE & " DE " & NNN & " DE " & Now.Year
            ' The "DCO" signature lookup opens its own query with the connection string, once per
            ' product.
            o_produto.NomeDoAssinante = Torvalor.UniversalForms.ChefeAssinateRESUMO.BUSCAR_UMA_ASSINATURA_COMPLETA(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "DCO")
            o_produto.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
            ' The logo path joins the company photo folder and "Logo.png" with a forward slash.
            o_produto.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/" & "Logo.png"

            Lista_de_Produtos.Add(o_produto)
        End While
        Finally
            ' Runs whether the loop finishes or throws: the reader is closed only if it was
            ' created, then the command is disposed and the connection closed. An exception still
            ' propagates, so the caller never receives a partial list.
            If leitor IsNot Nothing Then leitor.Close()
            comm.Dispose()
            cnnn.Close()
        End Try

        ' Reached only when every row was read and built without an exception.
        Return Lista_de_Produtos
    End Function

End Class
