' Builds the data rows for a pro-forma invoice report, one object per item line of a sale, each
' also carrying a copy of the totals, customer, bank, company and signature data the layout
' prints. The single shared function loads the sale once for its discount, reads the item lines
' through a parameterised OleDb query, and fills each row from shared state in NAVEGANDO,
' VARIAVEIS_DE_CONEXAO and EU2. Totals accumulate as rows are read, so each row's totals cover the
' lines up to and including itself, and only the last row holds the whole sale.
Imports System.Data.OleDb
Imports Torvalor

Public Class FacturaVendaMercadoriaProFormaRELATORIO01

    Property Numeracao As String
    Property Designacao As String
    Property NomeCliente As String
    Property NumeroFactura As String
    Property PrecoUnitario As Double
    Property Quantidade As Integer
    Property Total As Double
    Property TotalGeralComImposto As Double
    Property TotalGeral As Double
    Property TotalPorExtenso As String
    Property Desconto As Double
    Property ImpostoConsumo As Double
    Property SubTotalGeral As Double
    Property TotalGeralEmDolar As Double
    Property Data As String
    Property Hora As String
    Property TITULO_DO_RELATORIO As String
    Property DADOS_DA_EMPRESA_PARA_CABECALHO As String
    Property DATA_ASSINATURA As String
    Property NOME_DA_EMPRESA As String
    Property NomeDoSenhorUtilizador As String
    Property NOME_DO_GERENTE As String
    Property USERNAME As String
    Property CaminhoLogo1 As String
    Property Banco01 As String
    Property Banco02 As String
    Property ContaBancaria01 As String
    Property ContaBancaria02 As String
    Property IBAM01 As String
    Property IBAM02 As String
    Property InformacaoBancaria01 As String
    Property NIF As String
    Property ENDERECO As String
    Property TELEFONE As String
    Property EMAIL As String
    Property Foto As String

    Property AuxCorDoModeloDaFactura As String

    Property AuxNomeProdutoDetalhadoFP As String

    ''' <summary>
    ''' Returns the item rows of sale Codigo_da_Venda50 in reader order, or an empty list when the
    ''' sale has no lines. Only the first character of Via50 is checked: "2" marks the invoice
    ''' number as a second copy.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(ByVal Codigo_da_Venda50 As String, ByVal Via50 As String) As List(Of FacturaVendaMercadoriaProFormaRELATORIO01)

        Dim Transaccao1 As New Lanrobex.VendaProForma(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim Transaccao2 As New Lanrobex.VendaProForma(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' Transaccao1 is only used for lookups; Transaccao2 takes the returned sale and supplies
        ' the discount applied to every row.
        Transaccao2 = Transaccao1.BUSCAR_UMA_VENDA(Codigo_da_Venda50)

        Dim ConexaoCarrinho As New OleDbConnection
        Dim ComandoCarrinho As New OleDbCommand

        ConexaoCarrinho.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao

        ConexaoCarrinho.Open()

        Dim Campos1 As String = "CodigoVenda, NomeDoProduto, PrecoUnitario, Quantidade, ImpostoDeConsumo"

        Dim SQL1 As String = "SELECT " & Campos1 & " FROM tb03DetalheVendaMercadoriasProForma WHERE CodigoVenda = ?"

        ComandoCarrinho.CommandText = SQL1
        ComandoCarrinho.CommandType = CommandType.Text
        ComandoCarrinho.Connection = ConexaoCarrinho
        ' OleDb matches "?" placeholders by position, so parameter order must follow the SQL; a
        ' Nothing code is sent as an empty string.
        ComandoCarrinho.Parameters.AddWithValue("?", If(Codigo_da_Venda50, ""))

        Dim CarrinhoDeLeitura As OleDbDataReader
        CarrinhoDeLeitura = ComandoCarrinho.ExecuteReader

        Dim ListaDeTodosOsProdutosDeUmaVenda As New List(Of FacturaVendaMercadoriaProFormaRELATORIO01)
        Dim Auxiliar_FOR As New Integer
        Auxiliar_FOR = 0

        Dim TotalPorVendaV1 As Double = 0
        ' The Finally closes the reader and connection even when a read or conversion throws; the
        ' exception still reaches the caller.
        Try
        Do While CarrinhoDeLeitura.Read = True
            Auxiliar_FOR = Auxiliar_FOR + 1

            Dim Registo As New FacturaVendaMercadoriaProFormaRELATORIO01

            ' Ordinals follow the column order in Campos1; the typed getters throw on DBNull or
            ' when the stored type differs, and the tax column is read as an integer and widened
            ' to Double.
            Dim AuxCodigoVenda As String = CarrinhoDeLeitura.GetString(0)
            Dim AuxNomeProduto As String = CarrinhoDeLeitura.GetString(1)
            Dim AuxPrecoUnitario As Double = CarrinhoDeLeitura.GetDouble(2)
            Dim AuxQuantidade As Integer = CarrinhoDeLeitura.GetInt32(3)
            Dim AuxImpostoDeConsumo As Double = CarrinhoDeLeitura.GetInt32(4)
            ' The consumption tax is added to each unit as an amount, not a rate: price 1000 with
            ' tax 140 gives a unit price of 1140, and quantity 3 gives a line total of 3420.
            Dim AuxPrecoUnitarioMaisImposto As Double = AuxPrecoUnitario + AuxImpostoDeConsumo

            Dim Transaccao4 As New Lanrobex.VendaProForma(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            ' The sale is looked up again for each row only to get the customer name.
            Transaccao4 = Transaccao1.BUSCAR_UMA_VENDA(AuxCodigoVenda)
            Dim AuxNomeDoCliente As String = Transaccao4.Nome_Cliente


            Registo.Numeracao = Auxiliar_FOR.ToString
            Registo.Designacao = AuxNomeProduto

            Dim AuxTotal As Double = AuxPrecoUnitarioMaisImposto * AuxQuantidade
            ' Running sum: with lines of 3420 and 500, the first row gets TotalGeral 3420 and the
            ' second 3920.
            TotalPorVendaV1 = TotalPorVendaV1 + AuxTotal

            Registo.PrecoUnitario = AuxPrecoUnitarioMaisImposto
            Registo.Quantidade = AuxQuantidade

            Registo.Total = AuxTotal.ToString
            Registo.NomeCliente = AuxNomeDoCliente
            Registo.TotalGeral = TotalPorVendaV1
            Registo.ImpostoConsumo = AuxImpostoDeConsumo
            ' Converted with the shared dollar rate; a zero rate makes Double division yield
            ' Infinity or NaN instead of throwing.
            Registo.TotalGeralEmDolar = TotalPorVendaV1 / NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.A7_Cambi_do_Dolar1

            Registo.Desconto = Transaccao2.Valor_do_Desconto
            ' The sale-level discount comes off the running total, so with a discount of 200 the
            ' last row above gets 3720, the net total for the sale.
            Registo.TotalGeralComImposto = Registo.TotalGeral - Registo.Desconto

            Dim Auxiliar_Numero_Por_Extenso As New Torvalor.NumeroPorExtenso
            ' The amount in words is taken from the discounted total of this row, so only the last
            ' row spells out the full sale.
            Registo.TotalPorExtenso = Auxiliar_Numero_Por_Extenso.CONVERTER_PARA_EXTENSO_AOA(Registo.TotalGeralComImposto)

            Dim Texto1 As String = Registo.Designacao + vbCrLf
            ' The format adds thousands separators, two decimals and the literal " KZ" suffix.
            Dim Texto2 As String = Registo.Quantidade & "(Un) x " & Registo.PrecoUnitario.ToString("#,###.00 KZ")
            Dim Texto3 As String = "      " & Registo.Total.ToString("#,###.00 KZ")

            Dim AuxNomeProdutoDetalhadoFP1 As String = Texto1 + Texto2 + Texto3

            Registo.AuxNomeProdutoDetalhadoFP = AuxNomeProdutoDetalhadoFP1

            Registo.Data = Now.Date
            Registo.Hora = Now.Hour & ": " & Now.Minute

            Registo.CaminhoLogo1 = VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_completo_da_foto_do_Logotipo

            '############## INFORMAÇÃO SOBRE AS CONTAS BANCÁRIAS DA EMPRESA A CIMA DO RODAPÉ ##########################
            Dim transaccao5 As New Lanrobex.ContaBancariaINF(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            ' The new object is replaced by the shared DE_BANCOS instance; only the first
            ' account's fields are copied, so Banco02, ContaBancaria02 and IBAM02 stay empty.
            transaccao5 = NAVEGANDO.NÓS_GOSTAMOS.DE_BANCOS
            Registo.Banco01 = transaccao5.Nome_do_Banco01
            Registo.ContaBancaria01 = transaccao5.Numero_de_Conta01
            Registo.IBAM01 = transaccao5.IBAN01
            Dim AuxDadosDasContas As String = transaccao5.DadosDasContas
            Registo.InformacaoBancaria01 = AuxDadosDasContas

            Registo.NumeroFactura = Codigo_da_Venda50 & "/" & NAVEGANDO.NÓS_GOSTAMOS.DE_GLOBAIS.Ano_Economico_Actual
            ' The suffix is appended only when Via50 starts with "2"; any other value prints the
            ' plain number.
            If Left(Via50, 1) = "2" Then
                Registo.NumeroFactura = Codigo_da_Venda50 & "/" & NAVEGANDO.NÓS_GOSTAMOS.DE_GLOBAIS.Ano_Economico_Actual & " " & "(2ª via)"
            End If

            Registo.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
            Registo.USERNAME = EU2.USER_NAME
            Registo.NIF = NAVEGANDO.NÓS_SOMOS.Contribuinte
            Registo.EMAIL = NAVEGANDO.NÓS_SOMOS.Email
            Registo.TELEFONE = NAVEGANDO.NÓS_SOMOS.Telefones
            Registo.ENDERECO = NAVEGANDO.NÓS_SOMOS.Sede

            Dim Xtexto1 As String = "NIF: " & Registo.NIF & vbCrLf
            Dim Xtexto2 As String = "ENDEREÇO: " & Registo.ENDERECO & vbCrLf
            Dim Xtexto3 As String = "EMAIL: " & Registo.EMAIL & vbCrLf
            Dim Xtexto4 As String = "TELEFONE: " & Registo.TELEFONE

            Registo.DADOS_DA_EMPRESA_PARA_CABECALHO = Xtexto1 & Xtexto2 & Xtexto3 & Xtexto4

            Registo.NOME_DA_EMPRESA = NAVEGANDO.NÓS_SOMOS.Designacao

            ' The day is padded to two digits, while the month is printed as a name from Soldevan.
            Dim Auxiliar_Conversao_dia_data_de_assinatura_do_Utilizador As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim Auxiliar_Conversao_mes_data_de_assinatura_do_Utilizador As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Month, 2)
            Registo.DATA_ASSINATURA = "UÍGE, AOS " & Auxiliar_Conversao_dia_data_de_assinatura_do_Utilizador & " DE " & Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " DE " & Now.Year
            Registo.Foto = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/" & "Logo.png"

            Registo.AuxCorDoModeloDaFactura = "White"
            ' Rows are coloured red instead of white when the program runs in test mode.
            If NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True Then
                Registo.AuxCorDoModeloDaFactura = "Red"
            End If

            ListaDeTodosOsProdutosDeUmaVenda.Add(Registo)
        Loop
        Finally
            CarrinhoDeLeitura.Close()
            ConexaoCarrinho.Close()
        End Try

        Return ListaDeTodosOsProdutosDeUmaVenda

    End Function

End Class
