' Loads proforma service sales (quotes) from the tb011VendasServicosProf table over OleDb, opening
' a fresh connection from VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao on each call.
' BUSCAR_UMA_VENDA_DE_SERVICO23 reads one quote joined to its customer row into an instance of
' this class and derives its totals and the net value in words. LISTAR_VENDAS_DE_UM_PERIODO only
' collects quote codes in a date range and hands each code to
' VendaUniversalOK.CONVERTER_DOCUMENTO_PARA_VENDA_UNIVERSAL. Rows are read by column position, so
' the SELECT order and the reader indexes must change together.
Imports System.Data.OleDb
Imports Torvalor.Modulo_Venda_Universal
Imports Torvalor.Modulo_Cliente
Imports Torvalor.Modulo_Guia_de_Expedicao
Imports Torvalor
Imports Lanrobex
''' <summary>
''' Holds one quote as loaded by BUSCAR_UMA_VENDA_DE_SERVICO23. Some properties are stored columns,
''' and some are computed from them after the read.
''' </summary>
Public Class VendaServicoProformaOK
    ''' <summary>
    ''' The loader always sets this to 0. No column feeds it.
    ''' </summary>
    Public Property Numero_venda() As Integer
    Public Property CodigoVenda() As String
    Public Property CodigoCliente() As String
    Public Property DataVenda() As Date
    Public Property Username() As String
    ''' <summary>
    ''' Derived after loading as (ValorVendaSemImposto - ValorDescontoComercial) + ValorImposto, not
    ''' read from a column.
    ''' </summary>
    Public Property Valor_Total_Com_imposto() As Double
    Public Property ValorLiquido() As Double
    Public Property Valor_das_pecas() As Double
    Public Property Valor_dos_outros_servicos() As Double
    Public Property Valor_do_Orcamento_total() As Double
    Public Property Valor_Liquido_Extenso() As String
    Public Property Valor_Mao_de_Obra() As Double
    Public Property ValorImposto() As Double
    Public Property ValorDescontoComercial() As Double
    Public Property ValorDescontoFinanceiro() As Double
    Public Property ValorDescontoTotal() As Double
    ''' <summary>
    ''' Starts at 0. The loader overwrites it with ValorCaixa + ValorBanco.
    ''' </summary>
    Public Property Valor_JaLiquidado() As Double = 0
    Public Property ValorCliente() As Double = 0
    ''' <summary>
    ''' Filled from the ValorVenda column, the value before discounts and tax.
    ''' </summary>
    Public Property ValorVendaSemImposto() As Double
    ''' <summary>
    ''' Filled from the CodigoDaPreFactura column. The next property comes from
    ''' CodigoDaPreFacturaAGT.
    ''' </summary>
    Public Property CodigoVendaProformaMae() As String
    Public Property CodigoVendaProformaMaeAGT() As String

    ''' <summary>
    ''' Defaults to "P". The loader reads the stored OrigemDoDocumento and then sets "P" again, so a
    ''' loaded object always carries "P".
    ''' </summary>
    Public Property OrigemDocumento() As String = "P"
    Public Property CaeAGT() As String
    Public Property CaeNata() As String
    Public Property IdTipoDocumento() As String
    Public Property UsuarioMesmo() As String
    Public Property ValorTributavel() As Double
    Public Property ValorCaixa() As Double
    Public Property ValorBanco() As Double
    Public Property AnoEconomico() As Integer
    Public Property Taxa_de_Juros() As Double
    Public Property Hora_Venda() As Integer
    Public Property Minuto_Venda() As Integer
    Public Property Estado_do_documento() As String
    Public Property FoiAnulada() As Boolean
    Public Property Lancado_na_tesouraria() As Boolean
    Public Property Lancado_na_Contabilidade() As Boolean
    Public Property Codigo_Encomenda() As String
    Public Property Valor_adiantado() As Double
    Public Property segundo() As Integer
    ''' <summary>
    ''' Filled from the TipoDeEmissao column, index 38.
    ''' </summary>
    Public Property Tipo_de_documento() As String
    ''' <summary>
    ''' Filled from CodigoDoDocumentoNoSaft, index 42.
    ''' </summary>
    Public Property NumeroDaFacturaAGT() As String
    Public Property Data_de_entrega_da_mercadoria() As Date
    Public Property CodigoMoeda() As String
    Public Property TaxaMoeda() As Double
    Public Property EstadoDeRectificacao() As String
    ''' <summary>
    ''' Filled from ValorAindaNaoLiquidado, index 39.
    ''' </summary>
    Public Property Valor_Residual() As Double


    ''' <summary>
    ''' Loads the quote whose CodigoVendaServico equals the given code, joined to its customer row.
    ''' With no matching row, Nothing is returned.
    ''' </summary>
    Public Shared Function BUSCAR_UMA_VENDA_DE_SERVICO23(ByVal CodigoVenda50 As String) As VendaServicoProformaOK

        ' The connection is opened before the Try. The Finally below closes it on every path after
        ' that point, including the no-row return.
        Dim CON_E As New OleDbConnection
        Dim CODIGO_DE_CONSULTA_B4 As New OleDbCommand

        CON_E.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        CON_E.Open()

        Dim CAMPO_02, CAMPO_04, CAMPO_06, CAMPO_08, CAMPO_09, CAMPO_10, CAMPO_11, CAMPO_12A, CAMPO_12b, CAMPO_13, CAMPO_14 As String

        ' Each fragment ends with a comma except CAMPO_15, so the joined text is one valid column
        ' list. Its order fixes the reader indexes 0 to 61 used below.
        Dim CAMPO_01 As String = "VS.CodigoVendaServico, VS.CodigoCliente, VS.NomeCliente, VS.ValorVenda, VS.ValorTributaval,"
        CAMPO_02 = "VS.DataRegistoDiario, VS.PrazoEmDias, VS.Username, VS.ValorCliente, VS.ValorCaixa, VS.ValorBanco,"
        CAMPO_04 = "VS.DescontoComercial,VS.DescontoFinanceiro, VS.AnoEconomico, VS.ValorLiquidoEntregue, VS.TaxaJuros,"
        CAMPO_06 = "VS.NumeroDePrestacoes, VS.Confirmada, VS.CMV, VS.ImpostoDeConsumo, VS.Hora, VS.Minuto,"
        CAMPO_08 = "VS.MaoDeObra, VS.CodigoCategoriaServico, VS.EstadoDoDocumento, VS.ComentarioZona1, VS.ComentarioZona2,"
        CAMPO_09 = "VS.ComentarioZona3, VS.ComentarioZona4, VS.LancadaNaTesouraria, VS.LancadaNaContabilidade, VS.CodigoEncomenda,"
        CAMPO_10 = "VS.ValorAdiantado, VS.DataDaUltimaModificacao, VS.MotivoDaAlteracaoDoEstado, VS.UsernameDoModificador, VS.CodigoDeBarrasDaVenda,"
        CAMPO_11 = "VS.Segundo, VS.TipoDeEmissao,ValorAindaNaoLiquidado, VS.NifDoCliente, VS.TelefoneDoCliente,"
        CAMPO_12A = "VS.CodigoDoDocumentoNoSaft, VS.DataEnvioDaMercadoria, VS.EnderecoDeCargaXML, VS.EnderecoDeDescargaXML, VS.MoradaDoCliente,"
        CAMPO_12b = "VS.OrigemDoDocumento, VS.CodigoMoeda, VS.TaxaDeCambio, VS.OrderReferencesAGT, VS.ReferencesAGT,"
        CAMPO_13 = "VS.CodigoActividadeEconomicaAGT, VS.CaeNata, VS.LocalDeEntregaDosprodutos, VS.EstadoDeRectificacaoPorNC, VS.UsuarioMesmo,"
        CAMPO_14 = "VS.CodigoTipoProjecto, VS.CodigoProjecto, VS.CodigoDaPreFactura,"
        Dim CAMPO_15 As String = "VS.CodigoDaPreFacturaAGT, C.Designacao"
        Dim TODOS_CAMPOS, ONDE As String

        TODOS_CAMPOS = CAMPO_01 & CAMPO_02 & CAMPO_04 & CAMPO_06 & CAMPO_08 & CAMPO_09 & CAMPO_10 & CAMPO_11 & CAMPO_12A & CAMPO_12b & CAMPO_13 & CAMPO_14 & CAMPO_15


        ' The customer table is joined through this WHERE, so it acts as an inner join. A quote
        ' whose CodigoCliente has no row in tb01Clientes is not found, and the function returns
        ' Nothing.
        ONDE = " WHERE C.CodigoCliente = VS.CodigoCliente and VS.CodigoVendaServico = ?"


        Dim CODIGO_SQL_X As String

        CODIGO_SQL_X = "SELECT " & TODOS_CAMPOS & " FROM tb011VendasServicosProf as VS, tb01Clientes as C" & ONDE & ""

        CODIGO_DE_CONSULTA_B4.CommandText = CODIGO_SQL_X
        CODIGO_DE_CONSULTA_B4.CommandType = CommandType.Text
        CODIGO_DE_CONSULTA_B4.Connection = CON_E
        ' OleDb binds "?" markers by position, not by name. A Nothing code is sent as an empty
        ' string rather than a null parameter.
        CODIGO_DE_CONSULTA_B4.Parameters.AddWithValue("?", If(CodigoVenda50, String.Empty))
        Dim LEITOR_B4 As OleDbDataReader
        Try


        LEITOR_B4 = CODIGO_DE_CONSULTA_B4.ExecuteReader
        ' With no matching row, Nothing is returned.
        If Not LEITOR_B4.Read() Then Return Nothing

        Dim Resultado As New VendaServicoProformaOK

        Dim PRAZO_EM_DIAS As Integer
        Dim ValorDoCliente As Double = 0

        Dim TipoDeVenda As String
        Dim VALOR_LIQUIDADO_ATH_AGORA As Double
        Dim VALOR_POR_LIQUIDAR, Nome_Cliente As String
        Dim NumeroDePrestacao As Integer
        Dim PERCENTAGEM_DO_CUSTO_DE_MATERIA_VENDIDO As Double
        Dim INDENTIFICADOR_DESCONTO_FINANCEIRO_AUTO As Boolean
        Dim COMENTARIO_ZONA_1, COMENTARIO_ZONA_2, COMENTARIO_ZONA_3, COMENTARIO_ZONA_4 As String
        Dim DATA_DA_ULTIMA_MODIFICACAO As Date
        Dim MOTIVO_DA_ALTERACAO_DO_ESTADO, USERNAME_DO_MODIFICADOR, CODIGO_DE_BARRA_DA_VENDA As String
        Dim NIF_DO_CLIENTE, TELEFONE_DO_CLIENTE As String
        Dim ENDERECO_DE_CARGA, ENDERECO_DE_DESCARGA, MORADA_DO_CLIENTE As String
        Dim OrderReferencesAGT, ReferencesAGT, LOCAL_DE_ENTREGA_DOS_PRODUTOS As String
        Dim CodigoTipoProjecto, CodigoProjecto As String
        Dim DESIGNACAO_DO_CLIENTE, VALOR_NAO_APLICAVEL As String


        With Resultado
            .Numero_venda = 0
            ' Reader values are converted implicitly to each target type. Every column here is
            ' therefore expected to hold a non-null value of a convertible type, or the assignment
            ' throws.
            .CodigoVenda = LEITOR_B4(0)
            .CodigoCliente = LEITOR_B4(1)
            Nome_Cliente = LEITOR_B4(2)


            .ValorVendaSemImposto = LEITOR_B4(3)
            .ValorTributavel = LEITOR_B4(4)
            .DataVenda = LEITOR_B4(5)
            PRAZO_EM_DIAS = LEITOR_B4(6)
            .Username = LEITOR_B4(7)

            .ValorCliente = LEITOR_B4(8)
            .ValorCaixa = LEITOR_B4(9)
            .ValorBanco = LEITOR_B4(10)

            .ValorDescontoComercial = LEITOR_B4(11)
            .ValorDescontoFinanceiro = LEITOR_B4(12)
            ' The total discount is the sum of both discounts. For example, 500 commercial plus
            ' 200 financial gives 700.
            .ValorDescontoTotal = .ValorDescontoComercial + .ValorDescontoFinanceiro

            .AnoEconomico = LEITOR_B4(13)
            VALOR_LIQUIDADO_ATH_AGORA = LEITOR_B4(14)

            .Taxa_de_Juros = LEITOR_B4(15)

            NumeroDePrestacao = LEITOR_B4(16)

            INDENTIFICADOR_DESCONTO_FINANCEIRO_AUTO = LEITOR_B4(17)

            PERCENTAGEM_DO_CUSTO_DE_MATERIA_VENDIDO = LEITOR_B4(18)

            .ValorImposto = LEITOR_B4(19)

            .Hora_Venda = LEITOR_B4(20)
            .Minuto_Venda = LEITOR_B4(21)

            .Valor_Mao_de_Obra = LEITOR_B4(22)

            TipoDeVenda = LEITOR_B4(23)


            .Estado_do_documento = LEITOR_B4(24)
            ' Only the status "A" marks the quote as cancelled, compared case-insensitively, so
            ' "a" counts too.
            .FoiAnulada = UCase(.Estado_do_documento) = "A"

            COMENTARIO_ZONA_1 = LEITOR_B4(25)
            COMENTARIO_ZONA_2 = LEITOR_B4(26)
            COMENTARIO_ZONA_3 = LEITOR_B4(27)
            COMENTARIO_ZONA_4 = LEITOR_B4(28)

            .Lancado_na_tesouraria = LEITOR_B4(29)

            .Lancado_na_Contabilidade = LEITOR_B4(30)

            .Codigo_Encomenda = LEITOR_B4(31)

            .Valor_adiantado = LEITOR_B4(32)

            DATA_DA_ULTIMA_MODIFICACAO = LEITOR_B4(33)
            MOTIVO_DA_ALTERACAO_DO_ESTADO = LEITOR_B4(34)
            USERNAME_DO_MODIFICADOR = LEITOR_B4(35)

            CODIGO_DE_BARRA_DA_VENDA = LEITOR_B4(36)

            .segundo = LEITOR_B4(37)

            .Tipo_de_documento = LEITOR_B4(38)

            .Valor_Residual = LEITOR_B4(39)

            NIF_DO_CLIENTE = LEITOR_B4(40)
            TELEFONE_DO_CLIENTE = LEITOR_B4(41)
            .NumeroDaFacturaAGT = LEITOR_B4(42)
            .Data_de_entrega_da_mercadoria = LEITOR_B4(43)

            ENDERECO_DE_CARGA = LEITOR_B4(44)
            ENDERECO_DE_DESCARGA = LEITOR_B4(45)
            MORADA_DO_CLIENTE = LEITOR_B4(46)

            .OrigemDocumento = LEITOR_B4(47)
            .CodigoMoeda = LEITOR_B4(48)
            .TaxaMoeda = LEITOR_B4(49)
            OrderReferencesAGT = LEITOR_B4(50)
            ReferencesAGT = LEITOR_B4(51)

            .CaeAGT = LEITOR_B4(52)
            .CaeNata = LEITOR_B4(53)

            LOCAL_DE_ENTREGA_DOS_PRODUTOS = LEITOR_B4(54)
            .EstadoDeRectificacao = LEITOR_B4(55)
            .UsuarioMesmo = LEITOR_B4(56)
            CodigoTipoProjecto = LEITOR_B4(57)
            CodigoProjecto = LEITOR_B4(58)
            .CodigoVendaProformaMae = LEITOR_B4(59)
            .CodigoVendaProformaMaeAGT = LEITOR_B4(60)


            ' Column 61 is C.Designacao from the joined customer row, upper-cased.
            DESIGNACAO_DO_CLIENTE = UCase(LEITOR_B4(61))

            VALOR_NAO_APLICAVEL = "---"
            ' Worked example: a value of 10000 before tax, a commercial discount of 500 and tax of
            ' 1330 give 9500 + 1330 = 10830.
            .Valor_Total_Com_imposto = (.ValorVendaSemImposto - .ValorDescontoComercial) + .ValorImposto
            ' The financial discount is taken off after tax. Continuing the example, 10830 - 200 =
            ' 10630.
            .ValorLiquido = .Valor_Total_Com_imposto - .ValorDescontoFinanceiro
            ' This overrides the value just read from OrigemDoDocumento at index 47.
            .OrigemDocumento = "P"
            ' The amount already settled is cash plus bank. For example, 3000 + 2000 = 5000.
            .Valor_JaLiquidado = .ValorCaixa + .ValorBanco
            VALOR_POR_LIQUIDAR = VALOR_LIQUIDADO_ATH_AGORA - .ValorLiquido


            ' This must run after ValorLiquido is computed above, because the words are built from
            ' that net figure.
            Dim EXTENSO As New NumeroPorExtenso
            ' The net value in words.
            .Valor_Liquido_Extenso = EXTENSO.CONVERTER_PARA_EXTENSO_AOA(.ValorLiquido)

        End With

        ' The Finally runs before the caller receives the object, so the connection is already
        ' closed by then.
        Return Resultado
        Finally
            CON_E.Close()
        End Try

    End Function

    ''' <summary>
    ''' Returns one VendaUniversalOK per quote whose DataRegistoDiario lies in the given range. With
    ''' no matching rows, the list is empty.
    ''' </summary>
    Public Shared Function LISTAR_VENDAS_DE_UM_PERIODO(Data_Inicio50 As Date, Data_Fim50 As Date) As List(Of VendaUniversalOK)

        Dim CON_E As New OleDbConnection
        Dim CODIGO_DE_CONSULTA_B4 As New OleDbCommand

        CON_E.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        CON_E.Open()

        Dim CAMPO_01 As String
        Dim ONDE As String


        CAMPO_01 = "CodigoVendaServico"

        ' CDATE turns the stored column into a date before comparing. BETWEEN includes both ends,
        ' and a start later than the end matches nothing.
        ONDE = " WHERE CDATE(DataRegistoDiario) BETWEEN ? AND ?"

        Dim CODIGO_SQL_X As String = "SELECT " & CAMPO_01 & " FROM tb011VendasServicosProf" & ONDE & ""

        CODIGO_DE_CONSULTA_B4.CommandText = CODIGO_SQL_X
        CODIGO_DE_CONSULTA_B4.CommandType = CommandType.Text
        CODIGO_DE_CONSULTA_B4.Connection = CON_E
        ' The parameters are positional, so the start date must be added before the end date to
        ' match the two markers in order.
        CODIGO_DE_CONSULTA_B4.Parameters.Add("?", OleDbType.Date).Value = Data_Inicio50
        CODIGO_DE_CONSULTA_B4.Parameters.Add("?", OleDbType.Date).Value = Data_Fim50
        Dim LEITOR_B4 As OleDbDataReader


        LEITOR_B4 = CODIGO_DE_CONSULTA_B4.ExecuteReader

        Dim Coleccao As New List(Of VendaUniversalOK)

        Dim Codigo_Da_Venda As String


        Do While LEITOR_B4.Read

            Codigo_Da_Venda = LEITOR_B4(0)

            'Apenas para reproduzir/replicar as informacoes da venda nos servicos e produtos, no objecto de pre-factura
            Dim Uma_Venda_de_Servico As New VendaUniversalOK
            ' The object created on the line above is replaced by the converter's result. Each
            ' code is passed with the "ORCAMENTO" kind.
            Uma_Venda_de_Servico = VendaUniversalOK.CONVERTER_DOCUMENTO_PARA_VENDA_UNIVERSAL(Codigo_Da_Venda, "ORCAMENTO")

            Coleccao.Add(Uma_Venda_de_Servico)

        Loop

        ' The connection is closed only after every row has been converted, so the reader stays
        ' open during each converter call.
        CON_E.Close()
        Return Coleccao


    End Function


End Class
