' Builds the rows of a report on one product's sold stock lots, one ProdutoVendidoRELATORIO per
' entry returned by LoteEstoqueResuminho.LISTAR_LOTES_JA_VENDIDOS_DESTE_PRODUTO. The class is both
' the row type and its builder. LISTAR_PRODUTOS2 looks up the product name and the signature once,
' then for each entry fetches cost, sale, tax and discount figures, derives profit and formats
' every amount as text. Running sums are carried forward, so each row holds the cumulative totals
' up to and including itself, while company, user and date data are copied identically onto every
' row.
Imports Lanrobex
Imports Lanrobex.Produto
Imports Lanrobex.VARIAVEIS_DE_CONEXAO
Imports Lanrobex.LoteEstoque
Imports Lanrobex.LoteEstoqueResuminho
Imports Lanrobex.Utilizador
Imports Lanrobex.CEOConselho
Imports System.Drawing.Printing
Imports Torvalor
Imports Torvalor.UniversalForms

Public Class ProdutoVendidoRELATORIO

    ''' <summary>
    ''' On the instance that runs LISTAR_PRODUTOS2 this is the running row counter; on each produced
    ''' row it holds that row's formatted order number.
    ''' </summary>
    Property NumeroOrdem As String
    Property CodigoProduto As String
    Property NomeDoProduto As String
    Property NomeLote As String
    Property CodigoLote As String
    Property CorDoProduto As String
    Property CorDoEstado As String
    Property EstadoDoProduto As String
    Property PeriodoDoRelatorio As String

    ''' <summary>
    ''' Each amount comes as a Double plus a Texto twin holding the same value passed through
    ''' COLOCAR_NO_FORMATO_CLIENTE with "AOA" and 4.
    ''' </summary>
    Property LucroUnitario As Double
    Property LucroUnitarioTexto As String
    Property LucroTotal As Double
    Property LucroTotalTexto As String


    Property IvaUnitario As Double
    Property IvaUnitarioTexto As String
    Property IvaTotal As Double
    Property IvaTotalTexto As String
    Property TaxaIva As Double
    Property TaxaIvaTexto As String

    Property PrecoUnitarioCompra As Double
    Property PrecoUnitarioCompraTexto As String
    Property PrecoUnitarioVenda As Double
    Property PrecoUnitarioVendaTexto As String
    Property PrecoTotalCompra As Double
    Property PrecoTotalCompraTexto As String
    Property PrecoTotalVenda As Double
    Property PrecoTotalVendaTexto As String

    Property QuantidadeVendida As Integer
    Property QuantidadeVendidaTexto As String

    Property ValorReceta As Double
    Property ValorRecetaTexto As String
    Property EstoqueExistente As String

    ''' <summary>
    ''' Text only; these hold running sums over the rows built so far, so only the last row carries
    ''' the totals for the whole list.
    ''' </summary>
    Property GlobalCMmvTexto As String
    Property GlobalRecitaBrutatexto As String
    Property GlobalIvaTexto As String
    Property GlobalLucroTexto As String


    ''' <summary>
    ''' Header, signature and footer fields below get the same values on every row of one call.
    ''' </summary>
    Property NifdaEmpresa As String
    Property EnderecoEmpresa As String
    Property TelefoneEmpresa As String
    Property EmailEmpresa As String
    Property CabecalhoDoRelatorio As String

    Property NomeDoSenhorUtilizador As String
    Property NomeDoGerente As String
    Property NomeDeUsuario As String
    Property NomeEmpresa As String
    Property NomeDoUtilizador As String
    Property TituloDoRelatorio As String
    Property AssinaturaDoResponsavel As String
    Property DataAssinatura As String
    Property FotoDados As String
    Property RodapePublicidadeJALNEVAN As String
    ''' <summary>
    ''' Set from the counter, so each row holds its own position and the last row's value equals the
    ''' number of rows when the counter starts empty.
    ''' </summary>
    Property TotalDeRegistos As Integer


    ''' <summary>
    ''' CodigoProduto50 drives the product name lookup, the lot listing and every per-row cost
    ''' lookup.
    ''' </summary>
    Function LISTAR_PRODUTOS2(CodigoProduto50 As String, OMundoEhColorido50 As Boolean) As List(Of ProdutoVendidoRELATORIO)
        ' Fetched once with the key "GST" before the loop and reused as the signature on every
        ' row.
        Dim ass As String = ChefeAssinateRESUMO.BUSCAR_UMA_ASSINATURA_COMPLETA(dalbenia.String_de_Conexao, "GST")

        Dim Estoq As New LoteEstoque(dalbenia.String_de_Conexao)
        Dim Prod As New Produto(dalbenia.String_de_Conexao)
        Dim NomeDoProduto = Prod.BUSCAR_NOME_DE_UM_PRODUTO_POR_CODIGO_OU_BARCODE(CodigoProduto50)
        Dim String_Complemento As String
        Dim Order_by_date As String = " ORDER BY DataRegistoDiario"

        Dim LISTOU As New List(Of LoteEstoqueResuminho)
        Dim LotDoEstoq As New LoteEstoqueResuminho(dalbenia.String_de_Conexao)
        ' Each returned entry supplies a lot code and a sale item code; the loop makes one report
        ' row per entry.
        LISTOU = LotDoEstoq.LISTAR_LOTES_JA_VENDIDOS_DESTE_PRODUTO(CodigoProduto50)

        Dim ListaDeProdutoVendido As New List(Of ProdutoVendidoRELATORIO)


        Dim QuantidadeDenovo As Integer = 0


        Dim TotalCMV As Double = 0
        Dim RecitaBruta As Double = 0
        Dim TotalIva As Double = 0
        Dim TotalLucro As Double = 0
        Dim DescontoTotal As Double = 0


        For Each linha In LISTOU
            Dim Objecto_ProdutoVendido As New ProdutoVendidoRELATORIO
            ' The counter is this instance's property, not a local, so a second call on the same
            ' instance continues numbering where the previous call stopped.
            NumeroOrdem = CDbl(NumeroOrdem) + 1
            ' Formatted to a length of 3 for the order column.
            Objecto_ProdutoVendido.NumeroOrdem = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NumeroOrdem, 3)
            Dim IDCODEITEMVENDA As String = linha.CodigoItemVenda


            Dim DadosCMV As New LoteEstoqueResuminho(dalbenia.String_de_Conexao)
            Dim CMV As New LoteEstoqueResuminho2
            ' One database lookup per row, keyed by product and sale item code; it supplies the
            ' purchase, sale, tax and discount figures used below.
            CMV = DadosCMV.BUSCAR_CMV_TOTAL_DESTE_PRODUTO(dalbenia.String_de_Conexao, CodigoProduto50, IDCODEITEMVENDA)

            Dim Venda_Estoque As New LoteEstoqueResuminho(dalbenia.String_de_Conexao)


            Objecto_ProdutoVendido.CodigoLote = linha.CodigoLote
            Dim QuantasVendaFoiFeita1 As Integer = 888
            Objecto_ProdutoVendido.CodigoProduto = CodigoProduto50

            Dim QuantasVendaFoiFeita2 As Integer = 888
            Dim ivaAte As Double = CMV.ImpostoUnitario
            Dim TaxaImposto As Double = CMV.TaxaIva


            Objecto_ProdutoVendido.NomeDoProduto = linha.CodigoProduto

            Objecto_ProdutoVendido.NomeLote = Estoq.BUSCAR_NOME_DO_LOTE(dalbenia.String_de_Conexao, Objecto_ProdutoVendido.CodigoLote)
            ' Replaces the product code assigned above with the name looked up once before the
            ' loop.
            Objecto_ProdutoVendido.NomeDoProduto = NomeDoProduto

            Dim desc As Double = CMV.DescontoUnitario
            Dim desc2 As Double = CMV.DescontoTotal
            Objecto_ProdutoVendido.TotalDeRegistos = NumeroOrdem

            ' The quantity comes from a separate count over the whole lot, not from the cost
            ' record fetched above.
            Objecto_ProdutoVendido.QuantidadeVendida = Venda_Estoque.QUANTOS_PRODUTOS_DESTE_LOTE_FORAM_VENDIDOS(Objecto_ProdutoVendido.CodigoLote)
            Objecto_ProdutoVendido.QuantidadeVendidaTexto = Objecto_ProdutoVendido.QuantidadeVendida & " Un"


            Dim PrecoTotalCompra As Double = CMV.PrecodeDeCompraTotal
            Dim PrecoUnitarioCompra As Double = CMV.PrecoDecompraUnitario


            Objecto_ProdutoVendido.PrecoUnitarioCompra = PrecoUnitarioCompra
            Objecto_ProdutoVendido.PrecoUnitarioCompraTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_ProdutoVendido.PrecoUnitarioCompra, False, "AOA", 4)
            Objecto_ProdutoVendido.PrecoTotalCompra = PrecoTotalCompra
            Objecto_ProdutoVendido.PrecoTotalCompraTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_ProdutoVendido.PrecoTotalCompra, False, "AOA", 4)
            Objecto_ProdutoVendido.PrecoUnitarioVenda = CMV.PrecoDeVendaUnitario
            Objecto_ProdutoVendido.PrecoUnitarioVendaTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_ProdutoVendido.PrecoUnitarioVenda, False, "AOA", 4)
            Objecto_ProdutoVendido.PrecoTotalVenda = CMV.PrecoDeVendaTotal
            Objecto_ProdutoVendido.PrecoTotalVendaTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_ProdutoVendido.PrecoTotalVenda, False, "AOA", 4)

            Objecto_ProdutoVendido.IvaUnitario = ivaAte
            Objecto_ProdutoVendido.IvaUnitarioTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_ProdutoVendido.IvaUnitario, False, "AOA", 4)
            Objecto_ProdutoVendido.IvaTotal = CMV.ImpostoTotal
            Objecto_ProdutoVendido.IvaTotalTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_ProdutoVendido.IvaTotal, False, "AOA", 4)


            ' Unit profit is sale price minus unit discount minus purchase price; for example sale
            ' 500, discount 20 and purchase 300 give 180. Tax is not subtracted.
            Objecto_ProdutoVendido.LucroUnitario = Objecto_ProdutoVendido.PrecoUnitarioVenda - desc - Objecto_ProdutoVendido.PrecoUnitarioCompra
            Objecto_ProdutoVendido.LucroUnitarioTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_ProdutoVendido.LucroUnitario, False, "AOA", 4)
            ' Same rule on the totals, using the total discount from the cost record.
            Objecto_ProdutoVendido.LucroTotal = Objecto_ProdutoVendido.PrecoTotalVenda - desc2 - Objecto_ProdutoVendido.PrecoTotalCompra
            Objecto_ProdutoVendido.LucroTotalTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Objecto_ProdutoVendido.LucroTotal, False, "AOA", 4)


            ' These sums persist across iterations; with purchase totals of 100 and 150 on two
            ' rows, the first row shows 100 and the second 250.
            TotalCMV += Objecto_ProdutoVendido.PrecoTotalCompra
            RecitaBruta += Objecto_ProdutoVendido.PrecoTotalVenda
            TotalIva += Objecto_ProdutoVendido.IvaTotal
            TotalLucro += Objecto_ProdutoVendido.LucroTotal


            ' Only these copies go through DEFINIR_PRECISAO_DECIMAL, so the running sums
            ' themselves keep full precision for later additions.
            Dim TotalCMV2 = Converter.DEFINIR_PRECISAO_DECIMAL(TotalCMV, 2)
            Dim RECITABRUTA2 = Converter.DEFINIR_PRECISAO_DECIMAL(RecitaBruta, 2)
            Dim TotalIva2 = Converter.DEFINIR_PRECISAO_DECIMAL(TotalIva, 2)
            Dim Totallucro2 = Converter.DEFINIR_PRECISAO_DECIMAL(TotalLucro, 2)

            Objecto_ProdutoVendido.GlobalCMmvTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(TotalCMV2, False, "AOA", 4)
            Objecto_ProdutoVendido.GlobalRecitaBrutatexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(RECITABRUTA2, False, "AOA", 4)
            Objecto_ProdutoVendido.GlobalIvaTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(TotalIva2, False, "AOA", 4)
            Objecto_ProdutoVendido.GlobalLucroTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(Totallucro2, False, "AOA", 4)

            Dim Titulo As String = "LISTAGEM DE PRODUTOS VENDIDOS"
            Objecto_ProdutoVendido.NifdaEmpresa = NÓS_SOMOS.Contribuinte
            Objecto_ProdutoVendido.EmailEmpresa = NÓS_SOMOS.Email
            Objecto_ProdutoVendido.TelefoneEmpresa = NÓS_SOMOS.Telefones
            Objecto_ProdutoVendido.EnderecoEmpresa = NÓS_SOMOS.Sede

            ' Every header line except the last ends with a newline, so the joined header has four
            ' lines with no trailing break.
            Dim NIF As String = "NIF: " & Objecto_ProdutoVendido.NifdaEmpresa & vbNewLine
            Dim EnderecoD As String = "ENDEREÇO: " & Objecto_ProdutoVendido.EnderecoEmpresa & vbNewLine
            Dim EMAIL As String = "EMAIL: " & Objecto_ProdutoVendido.EmailEmpresa & vbNewLine
            Dim TELEFONE As String = "TELEFONE: " & Objecto_ProdutoVendido.TelefoneEmpresa

            Objecto_ProdutoVendido.CabecalhoDoRelatorio = NIF & EnderecoD & EMAIL & TELEFONE

            ' User identity comes from EU2 and is copied onto every row.
            Objecto_ProdutoVendido.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
            Objecto_ProdutoVendido.NomeDeUsuario = EU2.USER_NAME
            Objecto_ProdutoVendido.AssinaturaDoResponsavel = ass
            ' Gets the same signature string as AssinaturaDoResponsavel.
            Objecto_ProdutoVendido.NomeDoUtilizador = Objecto_ProdutoVendido.AssinaturaDoResponsavel

            Objecto_ProdutoVendido.NomeEmpresa = UCase(NÓS_SOMOS.Designacao)
            Objecto_ProdutoVendido.TituloDoRelatorio = Titulo


            ' Now is read again on each row, and the day is formatted to a length of 2.
            Dim Dia = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim Mes = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            ' Produces text in the form "PROVINCE, AOS dd DE month name DE year", with the
            ' province in upper case.
            Objecto_ProdutoVendido.DataAssinatura = UCase(NÓS_SOMOS.Provincia) & ", AOS " & Dia & " DE " & Mes & " DE " & CStr(Now.Year)

            Objecto_ProdutoVendido.RodapePublicidadeJALNEVAN = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
            ' Logo path is the company photo folder joined to "Logo.png" with a forward slash.
            Objecto_ProdutoVendido.FotoDados = dalbenia.Pasta_de_Fotos_da_Empresa & "/" & "Logo.png"
            ListaDeProdutoVendido.Add(Objecto_ProdutoVendido)
        Next

        ' When the lot listing is empty the loop never runs and an empty list is returned.
        Return ListaDeProdutoVendido
    End Function



End Class
