' Builds a flat list of report rows for a history of issued documents, one row per sale returned
' for a date range. The single shared function loads the sales, copies each sale's fields, and
' derives the row's amounts, status text and colours. It keeps running totals in local
' accumulators and writes their formatted values into the Global properties of every row, so each
' row carries the totals up to and including itself and the last row carries the totals for the
' whole period. Header, signature and operator data come from shared state in NAVEGANDO,
' VARIAVEIS_DE_CONEXAO and EU2, and several values are fetched from the database once per row.
Imports Lanrobex.Modelos
Imports Lanrobex


''' <summary>
''' Each instance is one report row. The numeric properties hold raw amounts, and the matching Texto
''' properties hold the same amounts passed through Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE
''' with "AOA".
''' </summary>
Public Class VendaUniversalRELATORIO


    ''' <summary>
    ''' Holds the 1-based position of the row in the returned list, formatted to width 4; it is not
    ''' a value taken from the sale.
    ''' </summary>
    Property NumeroOrdem As String
    Property CodigoVendaSige As String
    Property CodigoVendaAGT As String

    ''' <summary>
    ''' Set to ValorLiquido times the same stamp-duty percentage used for ImpostoSelo; only the base
    ''' differs (ValorLiquido here, ValorDaVendaComIVA there).
    ''' </summary>
    Property ValorDoIC As Double

    ''' <summary>
    ''' Holds "Anulado" when EstaAnuladoEN is True and "Normal" otherwise.
    ''' </summary>
    Property EstadoDoDocumentoPT As String
    Property EstaAnuladoEN As Boolean
    'VALORES DA VENDA E DO DOCUMENTO EM CONSIDERAÇÃO
    Property ValorDaVendaSemIVA As Double
    Property ValorDoIVA As Double
    Property ValorDaVendaComIVA As Double
    Property ValorDaVendaComIVATexto As String


    ''' <summary>
    ''' Set to ValorDaVendaComIVA minus ValorDescontoFin.
    ''' </summary>
    Property ValorLiquido As Double
    Property ValorLiquidoTexto As String


    Property ImpostoSelo As Double
    Property ImpostoSeloTexto As String

    Property ValorBanco As Double
    Property ValorCaixa As Double
    Property ValorBancoTexto As String
    Property ValorCaixaTexto As String


    Property ValorResidual As Double
    Property ValorResidualTexto As String


    ''' <summary>
    ''' Holds ValorCaixa plus ValorBanco only; ValorCliente is not included.
    ''' </summary>
    Property ValorEmDinheiro As Double
    Property ValorEmDinheiroTexto As String


    Property ValorCliente As Double
    Property ValorClienteTexto As String


    Property ValorDescontoCom As Double
    Property ValorDescontoFin As Double

    ''' <summary>
    ''' These hold colour names as text: "Red", "Black" or "Blue". All three are "Black" when the
    ''' report is built without colour.
    ''' </summary>
    Property CorDoEstado As String
    Property CorValorRectificado As String
    Property CorValorPresente As String

    Property DataDaVenda As String
    Property PeriodoDoRelatorio As String
    Property UsernameAtendente As String
    Property NomeDoAtendente As String
    Property TituloDoRelatorio As String
    Property AssinaturaDoChefe As String
    Property NomeDoImpressor As String
    Property UsernameDoImpressor As String
    Property DataAssinatura As String
    Property NomeDaEmpresa As String
    Property CodigoCliente As String
    Property NomeCliente As String
    Property FotoDados As String
    Property ActividadeDaEmpresa As String

    Property NIFDaEmpresa As String
    Property TelefoneEmpresa As String
    Property RodapePublicidadeJALNEVAN As String
    Property EnderecoDaEmpresa As String
    Property DadoTelefonico As String
    Property EmailDaEmpresa As String
    Property InfoCertificadoAGT As String
    Property LegendaModoDeUso As String
    Property CabecalhoDoRelatorio As String
    Property AnoFiscal As Integer

    ''' <summary>
    ''' Each Global property is a running total formatted as text. Its value on a row covers that
    ''' row and every row before it, so a report that shows totals should read them from the last
    ''' row.
    ''' </summary>
    Property GlobalValorVenda As String
    Property GlobalDescontoComercial As String
    Property GlobalDescontoFinanceiro As String
    Property GlobalImpostoConsumo As String
    Property GlobalValorLiquido As String
    Property GlobalValorCaixa As String
    Property GlobalValorBanco As String
    Property GlobalValorCliente As String
    ''' <summary>
    ''' Filled from ELEMENTO_29_FACTURACAO_Anulada, the sum that other documents add to and that
    ''' NC/CONTRAVENDA documents subtract from.
    ''' </summary>
    Property GlobalTotalFacturado As String
    Property GlobalTotalContaVendas As String
    Property GlobalTotalRecibos As String
    Property GlobalTotalPresente As String
    Property GlobalValorAnulado As String
    Property GlobalValorEntradoMesmo As String

    Property GlobalImpostoSelo As String

    Property CodumentoNome As String
    Property CodumentoApelidoReal As String
    ''' <summary>
    ''' Built from the document order number followed directly by the document alias, with no
    ''' separator; CodumentoApelidoGrupo uses " - " and the uppercased document name instead.
    ''' </summary>
    Property CodumentoApelido As String
    Property CodumentoApelidoGrupo As String
    Property CodumentoCodigo As String

    ''' <summary>
    ''' The two dates go unchanged to the sale query and also form PeriodoDoRelatorio.
    ''' OhMundoEhColorido50 = False forces every colour to "Black". With no sales the loop never
    ''' runs and an empty list is returned. Each iteration makes three database lookups: the IVA
    ''' details, the attendant's full name and the chief's signature. Cost therefore grows with the
    ''' number of sales.
    ''' </summary>
    Public Shared Function BUSCAR_DE_UMA_ACTIVIDADE(Data_Inicio50 As Date, Data_Fim50 As Date, OhMundoEhColorido50 As Boolean) As List(Of VendaUniversalRELATORIO)

        '' 1º - BUSCAR DA DATA ESPICIFICADA
        Dim TODAS_AS_VENDAS_DESPOICIONADAS As New List(Of VendaUniversalOK)
        ' The empty list created above is replaced by the query result.
        TODAS_AS_VENDAS_DESPOICIONADAS = VendaUniversalOK.LISTAR_VENDAS_DE_UM_PERIODO(Data_Inicio50, Data_Fim50)


        ''2º - COMEÇAMOS A RE-MONTAR PARA UMA LISTA RELATÓRIO
        Dim TODAS_AS_VENDAS_RELATORIO As New List(Of VendaUniversalRELATORIO)
        Dim CONTAODOR As Integer = 0
        Dim NovaConta As Integer = 0

        ' These accumulators are declared outside the loop and are never reset. That is what makes
        ' the Global values on each row cumulative.
        Dim ELEMENTO_28_1 As Double = 0
        Dim ELEMENTO_28_2 As Double = 0
        Dim ELEMENTO_28_3 As Double = 0
        Dim ELEMENTO_28_4COM_IVA As Double = 0

        Dim ELEMENTO_28_5_ESTADO_LÍQUIDO As Double = 0
        Dim ELEMENTO_28_6_ESTADO_BANCO As Double = 0
        Dim ELEMENTO_28_7_ESTADO_CAIXA As Double = 0
        Dim ELEMENTO_28_8_ESTADO_BANCO_E_CAIXA As Double = 0
        Dim ELEMENTO_29_1_ESTADO_BANCO_E_CAIXA As Double = 0

        Dim ELEMENTO_29_2_FACTURACAO_1 As Double = 0
        Dim ELEMENTO_29_3 As Double = 0

        Dim ELEMENTO_29_4_FACTURACAO_2 As Double = 0
        Dim ELEMENTO_29_FACTURACAO_Anulada As Double = 0
        Dim ELEMENTO_29_VALOR_ANULADO As Double = 0

        Dim ELEMENTO_29_FACTURACAO_Presente As Double = 0


        For Each ITEM_EM_ITERACAO In TODAS_AS_VENDAS_DESPOICIONADAS
            CONTAODOR += 1
            Dim OBJ_RELATORIO_CONSTRUIDO As New VendaUniversalRELATORIO
            ' CONTAODOR is incremented before use, so the first row gets position 1.
            OBJ_RELATORIO_CONSTRUIDO.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(CONTAODOR, 4)
            OBJ_RELATORIO_CONSTRUIDO.CodigoVendaSige = ITEM_EM_ITERACAO.CodigoVendaSIGE
            OBJ_RELATORIO_CONSTRUIDO.CodigoCliente = ITEM_EM_ITERACAO.CodigoCliente
            OBJ_RELATORIO_CONSTRUIDO.NomeCliente = ITEM_EM_ITERACAO.NomeCliente
            OBJ_RELATORIO_CONSTRUIDO.ValorDaVendaSemIVA = ITEM_EM_ITERACAO.ValorVendaSemImposto
            OBJ_RELATORIO_CONSTRUIDO.DataDaVenda = ITEM_EM_ITERACAO.DataVenda
            OBJ_RELATORIO_CONSTRUIDO.UsernameAtendente = ITEM_EM_ITERACAO.Username
            OBJ_RELATORIO_CONSTRUIDO.ValorCliente = ITEM_EM_ITERACAO.ValorCliente
            OBJ_RELATORIO_CONSTRUIDO.ValorCaixa = ITEM_EM_ITERACAO.ValorCaixa
            OBJ_RELATORIO_CONSTRUIDO.ValorBanco = ITEM_EM_ITERACAO.ValorBanco
            OBJ_RELATORIO_CONSTRUIDO.CodumentoNome = ITEM_EM_ITERACAO.DocumentoNome
            OBJ_RELATORIO_CONSTRUIDO.CodumentoApelidoReal = ITEM_EM_ITERACAO.DocumentoNome
            OBJ_RELATORIO_CONSTRUIDO.CodumentoCodigo = ITEM_EM_ITERACAO.DocumentoCodigo
            OBJ_RELATORIO_CONSTRUIDO.CodumentoApelido = ITEM_EM_ITERACAO.DocumentoNumeroOrdem & ITEM_EM_ITERACAO.DocumentoApelido
            ' For example, order number 12 and document name "Factura" give "12 - FACTURA".
            OBJ_RELATORIO_CONSTRUIDO.CodumentoApelidoGrupo = ITEM_EM_ITERACAO.DocumentoNumeroOrdem & " - " & UCase(OBJ_RELATORIO_CONSTRUIDO.CodumentoNome)
            OBJ_RELATORIO_CONSTRUIDO.ValorDescontoCom = ITEM_EM_ITERACAO.ValorDescontoComercial
            OBJ_RELATORIO_CONSTRUIDO.ValorDescontoFin = ITEM_EM_ITERACAO.ValorDescontoFinanceiro

            OBJ_RELATORIO_CONSTRUIDO.ValorDoIVA = ITEM_EM_ITERACAO.ValorImposto

            Dim ValorDaVendaComDesconto = (OBJ_RELATORIO_CONSTRUIDO.ValorDescontoCom + OBJ_RELATORIO_CONSTRUIDO.ValorDescontoFin)

            Dim ESTE_ESTADO_AGT = ITEM_EM_ITERACAO.EstadoAGT

            OBJ_RELATORIO_CONSTRUIDO.CodigoVendaAGT = ITEM_EM_ITERACAO.CodigoVendaAGT
            OBJ_RELATORIO_CONSTRUIDO.EstaAnuladoEN = ITEM_EM_ITERACAO.FoiAnulada

            ' Drives both the colour choice and the totals split below. The comparisons are exact,
            ' so any code other than the listed literals takes the general branch.
            Dim NomeDocumento As String = UCase(ITEM_EM_ITERACAO.DocumentoCodigo)


            ' An annulled row is red whatever its type. A row that is not annulled is red only for
            ' NC or CONTRAVENDA, and black otherwise.
            If OBJ_RELATORIO_CONSTRUIDO.EstaAnuladoEN = True Then

                OBJ_RELATORIO_CONSTRUIDO.CorDoEstado = "Red"
                OBJ_RELATORIO_CONSTRUIDO.EstadoDoDocumentoPT = "Anulado"
            Else
                OBJ_RELATORIO_CONSTRUIDO.EstadoDoDocumentoPT = "Normal"
                If NomeDocumento = "NC" Or NomeDocumento = "CONTRAVENDA" Then
                    OBJ_RELATORIO_CONSTRUIDO.CorDoEstado = "Red"
                Else
                    OBJ_RELATORIO_CONSTRUIDO.CorDoEstado = "Black"
                End If
            End If


            OBJ_RELATORIO_CONSTRUIDO.CorValorRectificado = "Red"
            OBJ_RELATORIO_CONSTRUIDO.CorValorPresente = "Blue"

            ' This override comes after every colour assignment, so the colour flag always wins.
            If OhMundoEhColorido50 = False Then
                OBJ_RELATORIO_CONSTRUIDO.CorDoEstado = "Black"
                OBJ_RELATORIO_CONSTRUIDO.CorValorRectificado = "Black"
                OBJ_RELATORIO_CONSTRUIDO.CorValorPresente = "Black"
            End If

            Dim ValorLiquido As Double = OBJ_RELATORIO_CONSTRUIDO.ValorCaixa + OBJ_RELATORIO_CONSTRUIDO.ValorBanco + OBJ_RELATORIO_CONSTRUIDO.ValorCliente

            OBJ_RELATORIO_CONSTRUIDO.ValorEmDinheiro = OBJ_RELATORIO_CONSTRUIDO.ValorCaixa + OBJ_RELATORIO_CONSTRUIDO.ValorBanco

            ' Worked example: ValorDaVendaSemIVA 1000, ValorDescontoCom 100 and ValorDoIVA 126
            ' give SUBTOTAL 900 and ValorDaVendaComIVA 1026. A ValorDescontoFin of 26 then gives
            ' ValorLiquido 1000.
            Dim SUBTOTAL As Double = OBJ_RELATORIO_CONSTRUIDO.ValorDaVendaSemIVA - OBJ_RELATORIO_CONSTRUIDO.ValorDescontoCom

            OBJ_RELATORIO_CONSTRUIDO.ValorDaVendaComIVA = SUBTOTAL + OBJ_RELATORIO_CONSTRUIDO.ValorDoIVA

            OBJ_RELATORIO_CONSTRUIDO.ValorLiquido = OBJ_RELATORIO_CONSTRUIDO.ValorDaVendaComIVA - OBJ_RELATORIO_CONSTRUIDO.ValorDescontoFin

            ' The rate is read from shared state on every iteration and treated as a percentage
            ' (divided by 100 below).
            Dim Imposto_Selo As Double = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.A1_Imposto_de_Selo


            ' Continuing the example with a rate of 1: ImpostoSelo is 1026 × 0.01 = 10.26, while
            ' ValorDoIC below is 1000 × 0.01 = 10.
            OBJ_RELATORIO_CONSTRUIDO.ImpostoSelo = OBJ_RELATORIO_CONSTRUIDO.ValorDaVendaComIVA * (Imposto_Selo / 100)

            OBJ_RELATORIO_CONSTRUIDO.ValorEmDinheiro = OBJ_RELATORIO_CONSTRUIDO.ValorCaixa + OBJ_RELATORIO_CONSTRUIDO.ValorBanco

            OBJ_RELATORIO_CONSTRUIDO.ValorLiquido = OBJ_RELATORIO_CONSTRUIDO.ValorDaVendaComIVA - OBJ_RELATORIO_CONSTRUIDO.ValorDescontoFin


            OBJ_RELATORIO_CONSTRUIDO.ValorDoIC = OBJ_RELATORIO_CONSTRUIDO.ValorLiquido * (NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.A1_Imposto_de_Selo / 100)

            ' One VendasDetalhesCalcula is created per sale, keyed by the sale's SIGE code, which
            ' means one database access per row.
            Dim NÓS_GOSTAMOS_DOS_DETALHES_PARA_CALCULAR As New Lanrobex.VendasDetalhesCalcula(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, OBJ_RELATORIO_CONSTRUIDO.CodigoVendaSige)

            ' This detail-based IVA feeds only the GlobalImpostoConsumo total. The row's own
            ' ValorDoIVA comes from the sale record.
            Dim ValorDoIVA As Double = NÓS_GOSTAMOS_DOS_DETALHES_PARA_CALCULAR.Valor_Total_do_IVA
            ' Per-row amounts are formatted with False as the second argument, whereas the Global
            ' totals below pass True.
            OBJ_RELATORIO_CONSTRUIDO.ValorEmDinheiroTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(OBJ_RELATORIO_CONSTRUIDO.ValorEmDinheiro, False, "AOA", 4)
            OBJ_RELATORIO_CONSTRUIDO.ValorLiquidoTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(OBJ_RELATORIO_CONSTRUIDO.ValorLiquido, False, "AOA", 4)
            OBJ_RELATORIO_CONSTRUIDO.ValorClienteTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(OBJ_RELATORIO_CONSTRUIDO.ValorCliente, False, "AOA", 4)
            OBJ_RELATORIO_CONSTRUIDO.ValorCaixaTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(OBJ_RELATORIO_CONSTRUIDO.ValorCaixa, False, "AOA", 4)
            OBJ_RELATORIO_CONSTRUIDO.ValorBancoTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(OBJ_RELATORIO_CONSTRUIDO.ValorBanco, False, "AOA", 4)

            Dim Imposto_Selo_TEXTO = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(Imposto_Selo, False, "AOA", 4)
            OBJ_RELATORIO_CONSTRUIDO.ImpostoSeloTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(OBJ_RELATORIO_CONSTRUIDO.ImpostoSelo, False, "AOA", 4)

            OBJ_RELATORIO_CONSTRUIDO.ValorDaVendaComIVATexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(OBJ_RELATORIO_CONSTRUIDO.ValorDaVendaComIVA, False, "AOA", 4)


            ELEMENTO_28_1 += OBJ_RELATORIO_CONSTRUIDO.ValorDaVendaSemIVA
            ELEMENTO_28_2 += OBJ_RELATORIO_CONSTRUIDO.ValorDescontoCom
            ELEMENTO_28_3 += OBJ_RELATORIO_CONSTRUIDO.ValorDescontoFin

            ELEMENTO_28_4COM_IVA += ValorDoIVA
            ' Mapping to the Global outputs: ELEMENTO_28_6_ESTADO_BANCO sums ValorCaixa into
            ' GlobalValorCaixa, ELEMENTO_28_7_ESTADO_CAIXA sums ValorBanco into GlobalValorBanco,
            ' ELEMENTO_28_8_ESTADO_BANCO_E_CAIXA sums ValorCliente into GlobalValorCliente, and
            ' ELEMENTO_29_1_ESTADO_BANCO_E_CAIXA sums ImpostoSelo into GlobalImpostoSelo.
            ELEMENTO_28_6_ESTADO_BANCO += OBJ_RELATORIO_CONSTRUIDO.ValorCaixa
            ELEMENTO_28_7_ESTADO_CAIXA += OBJ_RELATORIO_CONSTRUIDO.ValorBanco
            ELEMENTO_28_8_ESTADO_BANCO_E_CAIXA += OBJ_RELATORIO_CONSTRUIDO.ValorCliente
            ELEMENTO_29_1_ESTADO_BANCO_E_CAIXA += OBJ_RELATORIO_CONSTRUIDO.ImpostoSelo

            'Recibod's

            If (NomeDocumento = "NC" Or NomeDocumento = "CONTRAVENDA" Or (NomeDocumento = "RE" Or
                    NomeDocumento = "RC" Or NomeDocumento = "RECIBO")) Then

                ' Three-way split by document code. NC/CONTRAVENDA subtracts from FACTURACAO_1 and
                ' Anulada and adds to ELEMENTO_29_3. RE/RC/RECIBO adds to FACTURACAO_1 and
                ' FACTURACAO_2. Every other code adds to FACTURACAO_1 and Anulada. The annulment
                ' flag plays no part in this split. Example with an invoice of 1000, a receipt of
                ' 400 and an NC of 200: FACTURACAO_1 = 1200, Anulada = 800, FACTURACAO_2 = 400,
                ' ELEMENTO_29_3 = 200.
                If NomeDocumento = "NC" Or NomeDocumento = "CONTRAVENDA" Then
                    ELEMENTO_29_2_FACTURACAO_1 -= OBJ_RELATORIO_CONSTRUIDO.ValorLiquido
                    ELEMENTO_29_3 += OBJ_RELATORIO_CONSTRUIDO.ValorLiquido
                    ELEMENTO_29_4_FACTURACAO_2 += 0
                    ELEMENTO_29_FACTURACAO_Anulada -= OBJ_RELATORIO_CONSTRUIDO.ValorLiquido
                Else
                    ELEMENTO_29_2_FACTURACAO_1 += OBJ_RELATORIO_CONSTRUIDO.ValorLiquido
                    ELEMENTO_29_3 += 0
                    ELEMENTO_29_4_FACTURACAO_2 += OBJ_RELATORIO_CONSTRUIDO.ValorLiquido
                    ELEMENTO_29_FACTURACAO_Anulada += 0
                End If

            Else
                ELEMENTO_29_2_FACTURACAO_1 += OBJ_RELATORIO_CONSTRUIDO.ValorLiquido
                ELEMENTO_29_3 += 0
                ELEMENTO_29_4_FACTURACAO_2 += 0
                ELEMENTO_29_FACTURACAO_Anulada += OBJ_RELATORIO_CONSTRUIDO.ValorLiquido
            End If

            ' Recomputed from the running sums on every row rather than accumulated. With the
            ' example above: 800 + 400 − 200 = 1000.
            ELEMENTO_29_FACTURACAO_Presente = ELEMENTO_29_FACTURACAO_Anulada + ELEMENTO_29_4_FACTURACAO_2 - ELEMENTO_29_3

            ' NC/CONTRAVENDA rows and rows that are not annulled add their liquid value to
            ' ELEMENTO_28_5 (GlobalValorEntradoMesmo). Only annulled rows of other types add to
            ' ELEMENTO_29_VALOR_ANULADO.
            If OBJ_RELATORIO_CONSTRUIDO.EstaAnuladoEN = False Or (NomeDocumento = "NC" Or NomeDocumento = "CONTRAVENDA") Then

                ELEMENTO_29_VALOR_ANULADO += 0
                ELEMENTO_28_5_ESTADO_LÍQUIDO += OBJ_RELATORIO_CONSTRUIDO.ValorLiquido

            Else
                ELEMENTO_29_VALOR_ANULADO += OBJ_RELATORIO_CONSTRUIDO.ValorLiquido
                ELEMENTO_28_5_ESTADO_LÍQUIDO += 0
            End If

            ' These are formatted on every row from the sums so far, which gives each row its
            ' cumulative snapshot.
            OBJ_RELATORIO_CONSTRUIDO.GlobalValorVenda = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(ELEMENTO_28_1, True, "AOA", 4)
            OBJ_RELATORIO_CONSTRUIDO.GlobalDescontoComercial = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(ELEMENTO_28_2, True, "AOA", 4)
            OBJ_RELATORIO_CONSTRUIDO.GlobalDescontoFinanceiro = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(ELEMENTO_28_3, True, "AOA", 4)

            OBJ_RELATORIO_CONSTRUIDO.GlobalImpostoConsumo = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(ELEMENTO_28_4COM_IVA, True, "AOA", 4)
            ' GlobalValorLiquido comes from ELEMENTO_29_2_FACTURACAO_1, the signed split above. It
            ' does not come from ELEMENTO_28_5_ESTADO_LÍQUIDO, which fills
            ' GlobalValorEntradoMesmo.
            OBJ_RELATORIO_CONSTRUIDO.GlobalValorLiquido = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(ELEMENTO_29_2_FACTURACAO_1, True, "AOA", 4)
            OBJ_RELATORIO_CONSTRUIDO.GlobalValorCaixa = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(ELEMENTO_28_6_ESTADO_BANCO, True, "AOA", 4)
            OBJ_RELATORIO_CONSTRUIDO.GlobalValorBanco = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(ELEMENTO_28_7_ESTADO_CAIXA, True, "AOA", 4)
            OBJ_RELATORIO_CONSTRUIDO.GlobalValorCliente = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(ELEMENTO_28_8_ESTADO_BANCO_E_CAIXA, True, "AOA", 4)
            OBJ_RELATORIO_CONSTRUIDO.GlobalImpostoSelo = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(ELEMENTO_29_1_ESTADO_BANCO_E_CAIXA, True, "AOA", 4)
            OBJ_RELATORIO_CONSTRUIDO.GlobalValorAnulado = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(ELEMENTO_29_VALOR_ANULADO, True, "AOA", 4)
            OBJ_RELATORIO_CONSTRUIDO.GlobalValorEntradoMesmo = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(ELEMENTO_28_5_ESTADO_LÍQUIDO, True, "AOA", 4)
            OBJ_RELATORIO_CONSTRUIDO.GlobalTotalContaVendas = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(ELEMENTO_29_3, True, "AOA", 4)
            OBJ_RELATORIO_CONSTRUIDO.GlobalTotalRecibos = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(ELEMENTO_29_4_FACTURACAO_2, True, "AOA", 4)
            OBJ_RELATORIO_CONSTRUIDO.GlobalTotalFacturado = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(ELEMENTO_29_FACTURACAO_Anulada, True, "AOA", 4)

            OBJ_RELATORIO_CONSTRUIDO.GlobalTotalPresente = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(ELEMENTO_29_FACTURACAO_Presente, True, "AOA", 4)

            Dim NomeDaEmpresa_Preenchido As String = ""
            Dim EnderecoDaEmpresa_preenchido As String = ""
            Dim FotoDaEmpresa_PREENCHIDO As String = ""
            Dim FotoFundo_PREENCHIDO As String = ""
            Dim NumeroContribuinte_preenchido = ""
            Dim Email_preenchido = ""
            Dim NumeroTelefone_preenchido = ""
            Dim ModoDeUsoPreenchido As String = ""
            Dim DadosDasContasPreenchido As String = ""


            ' The comparison uppercases the mode text first, so "Formação" in any letter case
            ' selects the Lanrobex.programador data and the logo under Application.StartupPath.
            ' Any other mode uses the company data held in NAVEGANDO.NÓS_SOMOS.
            If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO" Then

                ModoDeUsoPreenchido = AGORAMEMOLocal.Mensagem_de_Modo_de_uso
                NumeroContribuinte_preenchido = Lanrobex.programador.NIF_Desenvolvedor
                Email_preenchido = Lanrobex.programador.Correio_Electronico
                NumeroTelefone_preenchido = Lanrobex.programador.Cont_Telefonicos
                EnderecoDaEmpresa_preenchido = Lanrobex.programador.Endereco
                NomeDaEmpresa_Preenchido = UCase(Lanrobex.programador.Nome_da_empresa_produtora)
                FotoDaEmpresa_PREENCHIDO = Application.StartupPath & "/Logonata.png"
                FotoFundo_PREENCHIDO = Application.StartupPath & "/Logonata.png"
                DadosDasContasPreenchido = Lanrobex.programador.Informacao_bancaria
            Else
                ModoDeUsoPreenchido = ""
                NumeroContribuinte_preenchido = NAVEGANDO.NÓS_SOMOS.Contribuinte
                Email_preenchido = NAVEGANDO.NÓS_SOMOS.Email
                NumeroTelefone_preenchido = NAVEGANDO.NÓS_SOMOS.Telefones
                EnderecoDaEmpresa_preenchido = NAVEGANDO.NÓS_SOMOS.Sede
                NomeDaEmpresa_Preenchido = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
                FotoDaEmpresa_PREENCHIDO = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
                FotoFundo_PREENCHIDO = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Fundo.png"


                Dim NOS_GOSTAMOS As New ContaBancariaINF(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)


                ' DadosDasContas is read from the shared NAVEGANDO.NÓS_GOSTAMOS.DE_BANCOS
                ' instance, which replaces the ContaBancariaINF built on the line above.
                NOS_GOSTAMOS = NAVEGANDO.NÓS_GOSTAMOS.DE_BANCOS
                DadosDasContasPreenchido = NOS_GOSTAMOS.DadosDasContas


            End If

            ' Empty outside the "FORMAÇÃO" mode.
            OBJ_RELATORIO_CONSTRUIDO.LegendaModoDeUso = ModoDeUsoPreenchido

            OBJ_RELATORIO_CONSTRUIDO.NIFDaEmpresa = NumeroContribuinte_preenchido
            OBJ_RELATORIO_CONSTRUIDO.EmailDaEmpresa = Email_preenchido
            OBJ_RELATORIO_CONSTRUIDO.DadoTelefonico = NumeroTelefone_preenchido

            OBJ_RELATORIO_CONSTRUIDO.EnderecoDaEmpresa = EnderecoDaEmpresa_preenchido

            ' The header is built here, before NIFDaEmpresa is reassigned further down. It
            ' therefore keeps the mode-dependent NIF, while the property itself ends up with
            ' NÓS_SOMOS.Contribuinte.
            Dim NIFLINHA As String = "NIF: " & OBJ_RELATORIO_CONSTRUIDO.NIFDaEmpresa & vbNewLine
            Dim ENDERECOLINHA As String = "ENDEREÇO: " & OBJ_RELATORIO_CONSTRUIDO.EnderecoDaEmpresa & vbNewLine
            Dim EMAILLINHA As String = "EMAIL: " & OBJ_RELATORIO_CONSTRUIDO.EmailDaEmpresa & vbNewLine
            Dim TELEFONELINHA As String = "TELEFONE: " & OBJ_RELATORIO_CONSTRUIDO.DadoTelefonico

            ' The whole header is uppercased, including the labels and the address and email
            ' values. The TELEFONE line has no trailing newline.
            OBJ_RELATORIO_CONSTRUIDO.CabecalhoDoRelatorio = UCase(NIFLINHA & ENDERECOLINHA & EMAILLINHA & TELEFONELINHA)


            'RODAPÉ DA PUBLICIDADE DA JALNEVAN
            OBJ_RELATORIO_CONSTRUIDO.RodapePublicidadeJALNEVAN = Lanrobex.programador.DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN()

            'INFORMAÇÃO DO CERTIFICADO DA AGT
            OBJ_RELATORIO_CONSTRUIDO.InfoCertificadoAGT = Lanrobex.programador.DEFINIR_INFO_CERTIFICADO_AGT("")


            ' Unlike the header fields, the company name and logo always come from NÓS_SOMOS and
            ' the company photo folder, whatever the mode.
            OBJ_RELATORIO_CONSTRUIDO.NomeDaEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            OBJ_RELATORIO_CONSTRUIDO.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"

            ' The Date values are converted to text implicitly. Equal dates give a single date;
            ' otherwise the result is "start - end".
            If Data_Inicio50 = Data_Fim50 Then
                OBJ_RELATORIO_CONSTRUIDO.PeriodoDoRelatorio = Data_Inicio50
            Else
                OBJ_RELATORIO_CONSTRUIDO.PeriodoDoRelatorio = Data_Inicio50 & " - " & Data_Fim50
            End If

            ' Looked up in the database per row by the sale's username, then shortened by
            ' Torvalor.Textos.Abreviar with limit 22.
            Dim NomeDoAtendente_PtCOmpleto As String = Torvalor.UniversalForms.Utilizador.BUSCAR_NOME_COMPLETO_POR_USERNAME(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, OBJ_RELATORIO_CONSTRUIDO.UsernameAtendente)

            Dim NomeDoAtendente_ABREVIADo As String = Torvalor.Textos.Abreviar(NomeDoAtendente_PtCOmpleto, 22)

            OBJ_RELATORIO_CONSTRUIDO.NomeDoAtendente = NomeDoAtendente_ABREVIADo


            ' Read from EU2, so every row carries the same printer values.
            OBJ_RELATORIO_CONSTRUIDO.UsernameDoImpressor = EU2.USER_NAME
            OBJ_RELATORIO_CONSTRUIDO.NomeDoImpressor = EU2.NOME_COMPLETO

            ' Fetched per row with the key "DCO"; every row receives the same signature.
            Dim AssinaturaDeChefe As String = Torvalor.UniversalForms.ChefeAssinateRESUMO.BUSCAR_UMA_ASSINATURA_COMPLETA(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "DCO")
            OBJ_RELATORIO_CONSTRUIDO.AssinaturaDoChefe = AssinaturaDeChefe


            ' Overwrites the NIF set earlier from the mode branch; see the header note above.
            OBJ_RELATORIO_CONSTRUIDO.NIFDaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            OBJ_RELATORIO_CONSTRUIDO.TelefoneEmpresa = NAVEGANDO.NÓS_SOMOS.Telefones
            OBJ_RELATORIO_CONSTRUIDO.TituloDoRelatorio = "HISTÓRICO DE EMISSÃO DE DOCUMENTOS"
            OBJ_RELATORIO_CONSTRUIDO.ActividadeDaEmpresa = NAVEGANDO.NÓS_SOMOS.ActividadeDaEmpresa

            ' The day is formatted to width 2 and the month name comes from Torvalor.Soldevan. The
            ' result reads as "CITY, AOS dd DE month DE yyyy", using the current clock rather than
            ' the report dates.
            Dim dia = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim mes = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            OBJ_RELATORIO_CONSTRUIDO.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.City) & ", AOS " & dia &
                " DE " & mes & " DE " & Now.Year

            ' Rows are added in the order the sale query returned them, which matches NumeroOrdem.
            TODAS_AS_VENDAS_RELATORIO.Add(OBJ_RELATORIO_CONSTRUIDO)

        Next

        ' Never Nothing: the result is an empty list when no sales were found.
        Return TODAS_AS_VENDAS_RELATORIO

    End Function

End Class
