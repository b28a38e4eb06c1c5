' Builds the rows of a product inventory report, with each instance holding one report line.
' LISTAR_PRODUTOS is called on a separate instance and reads every non-deleted product from
' tb03Produtos in name order, returning one new instance per product. For each product it gets the
' wholesale unit and current stock through Produto and LoteEstoque. It then derives markup,
' consumption tax, sale prices and stock totals from the purchase price, profit rate and IVA rate.
' Company, user, signature and date text is the same on every row, and the calling instance's
' Numeracao serves as the running row counter.
Imports Lanrobex
Imports Torvalor.UniversalForms

Public Class ProdutosInventarioRELATORIO
    Public Property Numeracao As String
    Public Property CodigoProduto As String
    Public Property NomeDoProduto As String
    Public Property Data As String
    Public Property NomeDoSenhorUtilizador As String
    Public Property MetodoDeCusteiio As String
    Public Property CabecalhoDoRelatorio As String
    Public Property UnidadeGrossista As String
    Public Property UnidadeGrossistaAbreviada As String
    Public Property QuantidadeUnitaria As Integer
    Public Property QuantidadeGrassista As Double
    Public Property LucroUnitario As Double
    Public Property LucroTotal As Double
    Public Property ReceitaTotal As Double
    Public Property NomeDoAssinante As String
    Public Property PrecoUnitarioDeCompra As Double
    Public Property PrecoGrossistaDeCompra As Double
    Public Property PrecoUnitarioDeCompraTotal As Double

    Public Property ValorAcrescentado As Double
    Public Property TaxaDoIVA As Double
    Public Property PrecoDeVendaSemImpostoUnitario As Double
    Public Property PrecoDeVendaSemImpostoTOTAL As Double

    Public Property ImpostoDeConsumoUnitario As Double
    Public Property ImpostoDeConsumoTOTAL As Double

    Public Property PrecoDeVendaComImpostoUnitario As Double
    Public Property PrecoDeVendaComImpostoTOTAL As Double
    Public Property TextoModeloRelatorio As String
    Public Property NomeEmpresa As String
    Public Property Nome_Funcionario_Atendente As String
    Public Property TITULO_DO_RELATORIO As String
    Public Property NOME_DO_RESPONSAVEL As String
    Public Property DATA_ASSINATURA As String
    Public Property TaxaDeLucro As Double
    Public Property FotoDados As String
    Public Property RodapePublicidadeJALNEVAN As String

    ''' <summary>
    ''' This initializer runs every time an instance is created, so it also runs for each row object
    ''' built inside the loop of LISTAR_PRODUTOS.
    ''' </summary>
    Dim kkk2 As String = ChefeAssinateRESUMO.BUSCAR_UMA_ASSINATURA_COMPLETA(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "DCO")

    ''' <summary>
    ''' Texto_do_Modelo50 reaches the rows only in test mode. Because Numeracao lives on the calling
    ''' instance, a second call on the same instance continues numbering from where the first call
    ''' stopped.
    ''' </summary>
    Public Function LISTAR_PRODUTOS(ByVal Texto_do_Modelo50 As String) As List(Of ProdutosInventarioRELATORIO)
        ' Both helpers are created once and reused for every product row in the loop.
        Dim AgoraComObejto As Produto = New Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim AgoraComObejtoDB As LoteEstoque = New LoteEstoque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The signature name is fetched once here and shared by every row.
        Dim kkk As String = ChefeAssinateRESUMO.BUSCAR_UMA_ASSINATURA_COMPLETA(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "DCO")

        Dim laminhaConexao As OleDb.OleDbConnection
        Dim lnovoComando As OleDb.OleDbCommand
        laminhaConexao = New OleDb.OleDbConnection
        lnovoComando = New OleDb.OleDbCommand
        laminhaConexao.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        laminhaConexao.Open()
        ' The Finally block closes the connection even if a query or a typed read throws partway
        ' through the rows.
        Try

        Dim Codigos_produto As String = "CodigoProduto, Designacao, StockMinimo, StockMaximo,"

        Dim PrecoVenda As String = "PrecoDeVenda, LimitePreventivo, MetodoCusteio,"
        Dim Codigo_criterio As String = "CriterioDoPreco, CodigoCriterioDoPreco, ValeIVA, AutoActualizarPrecoCoEstoque, TaxaDeLucro, PrecoFixoDeCompra, TaxaDoImposto"

        ' The trailing commas in the first two fragments make this join a valid column list. The
        ' reads below depend on these 14 columns keeping their order (ordinals 0 to 13).
        Dim colunas_list As String = Codigos_produto & PrecoVenda & Codigo_criterio

        Dim loredana As String
        ' Rows flagged Excluido are left out, and the order here fixes the report's row order and
        ' numbering.
        loredana = " where Excluido = False order BY Designacao"


        Dim comandoLinha As String = "SELECT " & colunas_list & " FROM tb03Produtos" & loredana & ""

        lnovoComando.CommandText = comandoLinha
        lnovoComando.CommandType = CommandType.Text
        lnovoComando.Connection = laminhaConexao
        Dim lmeuLeitor As OleDb.OleDbDataReader = lnovoComando.ExecuteReader()
        Dim estoque As Double = 0
        Dim LISTA_DE_PRODUTOS As List(Of ProdutosInventarioRELATORIO) = New List(Of ProdutosInventarioRELATORIO)
        Dim contador As Integer = 0
        While lmeuLeitor.Read()
            'incrementar numeracao
            Me.Numeracao = Me.Numeracao + 1

            Dim objectoProdutoReltório As ProdutosInventarioRELATORIO = New ProdutosInventarioRELATORIO

            'Classe Produto
            objectoProdutoReltório.Numeracao = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Me.Numeracao, 3)
            ' Typed getters such as GetString and GetInt32 throw on DBNull, so a product with a
            ' null in any selected column stops the whole report.
            objectoProdutoReltório.CodigoProduto = lmeuLeitor.GetString(0)
            objectoProdutoReltório.NomeDoProduto = lmeuLeitor.GetString(1)

            Dim lM_stockMinimo = lmeuLeitor.GetInt32(2)
            Dim lM_stockMaximo = lmeuLeitor.GetInt32(3)
            Dim O_PrecoDeVenda = lmeuLeitor.GetDouble(4)
            Dim ZPreventivo = lmeuLeitor.GetInt32(5)
            objectoProdutoReltório.MetodoDeCusteiio = lmeuLeitor.GetString(6)
            Dim CriterioDoPreco = lmeuLeitor.GetString(7)
            Dim CodigoCriterioDoPreco = lmeuLeitor.GetString(8)
            Dim valeIva = lmeuLeitor.GetBoolean(9)
            Dim mAuto_actualizarPrecoCoEstoque As String = lmeuLeitor(10)

            objectoProdutoReltório.TaxaDeLucro = lmeuLeitor.GetDouble(11)
            objectoProdutoReltório.PrecoUnitarioDeCompra = lmeuLeitor.GetDouble(12)
            objectoProdutoReltório.TaxaDoIVA = lmeuLeitor.GetDouble(13)

            Dim AgoraComObejto_PARA_PRODUTO As Produto = New Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            ' Each row triggers its own product lookup by code. The returned product's
            ' QuantidadeGrossista is the divisor for the wholesale quantity below. VB's "/" always
            ' yields a Double, so a zero divisor gives Infinity or NaN rather than an exception.
            AgoraComObejto_PARA_PRODUTO = AgoraComObejto.BUSCAR_UM_PRODUTO_POR_CODIGO_PRODUTO(objectoProdutoReltório.CodigoProduto, NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_usar_limite_maximo)
            'nome Abreviado
            objectoProdutoReltório.UnidadeGrossistaAbreviada = AgoraComObejto_PARA_PRODUTO.Nome_Unidade_Abreviada

            'quantidade unitaria
            objectoProdutoReltório.QuantidadeUnitaria = AgoraComObejtoDB.BUSCAR_QUANTIDADE_EXISTENTE_NO_ESTOQUE_DESTE_PRODUTO_AGORA(objectoProdutoReltório.CodigoProduto)

            'quantidade Grossista
            objectoProdutoReltório.QuantidadeGrassista = objectoProdutoReltório.QuantidadeUnitaria / AgoraComObejto_PARA_PRODUTO.QuantidadeGrossista


            ' For example, a purchase price of 200 at a 25% profit rate gives a markup of 50. With
            ' ValeIVA true and an IVA rate of 14, the tax is 7, levied on the markup only.
            objectoProdutoReltório.ValorAcrescentado = objectoProdutoReltório.PrecoUnitarioDeCompra * (objectoProdutoReltório.TaxaDeLucro / 100)
            objectoProdutoReltório.LucroUnitario = objectoProdutoReltório.ValorAcrescentado
            If (valeIva = True) Then
                objectoProdutoReltório.ImpostoDeConsumoUnitario = (objectoProdutoReltório.ValorAcrescentado) * (objectoProdutoReltório.TaxaDoIVA / 100)
            Else
                objectoProdutoReltório.ImpostoDeConsumoUnitario = 0
            End If
            ' Continuing the example, the pre-tax sale price is 250.
            objectoProdutoReltório.PrecoDeVendaSemImpostoUnitario = objectoProdutoReltório.PrecoUnitarioDeCompra + objectoProdutoReltório.ValorAcrescentado
            Dim DIFERENCA As Double = O_PrecoDeVenda - objectoProdutoReltório.PrecoDeVendaSemImpostoUnitario
            ' A stored sale price that is higher than the computed one by less than 1 replaces it.
            ' For example, 250.6 gives a markup and profit of 50.6, while the tax computed earlier
            ' stays 7. A stored price of 252, or any lower price, is ignored.
            If (O_PrecoDeVenda > objectoProdutoReltório.PrecoDeVendaSemImpostoUnitario And DIFERENCA < 1) Then
                objectoProdutoReltório.PrecoDeVendaSemImpostoUnitario = O_PrecoDeVenda
                objectoProdutoReltório.ValorAcrescentado = objectoProdutoReltório.PrecoDeVendaSemImpostoUnitario - objectoProdutoReltório.PrecoUnitarioDeCompra
                objectoProdutoReltório.LucroUnitario = objectoProdutoReltório.ValorAcrescentado
            End If
            ' In the example this gives 257 without the adjustment and 257.6 with it.
            objectoProdutoReltório.PrecoDeVendaComImpostoUnitario = objectoProdutoReltório.PrecoDeVendaSemImpostoUnitario + objectoProdutoReltório.ImpostoDeConsumoUnitario

            'preço unitario toatal
            objectoProdutoReltório.PrecoUnitarioDeCompraTotal = objectoProdutoReltório.PrecoUnitarioDeCompra * objectoProdutoReltório.QuantidadeUnitaria
            ' Totals are the unit values times the current stock quantity. For example, 10 units
            ' gives a tax total of 70 and a profit total of 500.
            objectoProdutoReltório.ImpostoDeConsumoTOTAL = objectoProdutoReltório.ImpostoDeConsumoUnitario * objectoProdutoReltório.QuantidadeUnitaria
            objectoProdutoReltório.LucroTotal = objectoProdutoReltório.LucroUnitario * objectoProdutoReltório.QuantidadeUnitaria

            objectoProdutoReltório.PrecoDeVendaSemImpostoTOTAL = objectoProdutoReltório.PrecoDeVendaSemImpostoUnitario * objectoProdutoReltório.QuantidadeUnitaria
            objectoProdutoReltório.PrecoDeVendaComImpostoTOTAL = objectoProdutoReltório.PrecoDeVendaComImpostoUnitario * objectoProdutoReltório.QuantidadeUnitaria


            ' Everything from here to the Add call is the same for each row, so every row carries
            ' the full header and footer data.
            objectoProdutoReltório.NOME_DO_RESPONSAVEL = EU2.NOME_COMPLETO
            objectoProdutoReltório.Nome_Funcionario_Atendente = objectoProdutoReltório.NOME_DO_RESPONSAVEL
            objectoProdutoReltório.NomeEmpresa = UCase(NÓS_SOMOS.Designacao)
            objectoProdutoReltório.TITULO_DO_RELATORIO = "INVENTÁRIO DE PRODUTOS"
            Dim DIA_NO_ANIVERSARIO As String = "" + ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim Mes_No_Aniversario As String = "" + Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            ' The result has the form "CITY, AOS dd DE month DE yyyy", with the day at length 2
            ' and the month name taken from the Torvalor lookup.
            objectoProdutoReltório.DATA_ASSINATURA = "" + UCase(NÓS_SOMOS.City) + ", AOS " + DIA_NO_ANIVERSARIO + " DE " + Mes_No_Aniversario + " DE " + CStr(Now.Year)
            ' CStr on a Date whose time is midnight gives only the date part, in the current
            ' culture's format.
            objectoProdutoReltório.Data = CStr(Now.Date)

            objectoProdutoReltório.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
            If (NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True) Then
                objectoProdutoReltório.TextoModeloRelatorio = Texto_do_Modelo50
            Else
                objectoProdutoReltório.TextoModeloRelatorio = ""
            End If
            objectoProdutoReltório.NomeDoAssinante = kkk
            Dim Endereco_e_nif As String = NÓS_SOMOS.Endereco + vbNewLine + "NIF: " + NÓS_SOMOS.Contribuinte + vbNewLine
            Dim telefones As String = "Tel: " + NÓS_SOMOS.Telefones + vbNewLine + NÓS_SOMOS.Provincia + "-" + "Angola"

            ' The header joins the address, NIF, phones and "province-Angola" on separate lines
            ' and converts the whole text to upper case.
            objectoProdutoReltório.CabecalhoDoRelatorio = UCase(Endereco_e_nif + telefones)

            objectoProdutoReltório.RodapePublicidadeJALNEVAN = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
            ' The logo path is the company photo folder with "/Logo.png" appended.
            objectoProdutoReltório.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa + "/Logo.png"
            LISTA_DE_PRODUTOS.Add(objectoProdutoReltório)


        End While
        ' If no product matches, the loop never runs and an empty list is returned.
        lmeuLeitor.Close()
        Return LISTA_DE_PRODUTOS
        Finally
            laminhaConexao.Close()
        End Try
    End Function

End Class
