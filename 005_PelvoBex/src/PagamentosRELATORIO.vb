' Builds the rows of a payment-receipt report. Each PagamentosRELATORIO object is one printed
' detail line and also carries the receipt, company, customer and footer texts, copied onto every
' row. LISTAR_TODOS_KILAPI_DADOS loads the receipt header through
' ReciboEmitido.BUSCAR_UM_PAGAMENTO and the customer through Cliente, then reads the detail lines
' from tb100RecibosDePagamentoDetalhes and fills one object per line. A running sum of paid
' amounts goes onto each row as it is read, and a second pass then rewrites every row's totals,
' USD value and narrative from the final sum. A receipt code of "0", empty or "VAZIO" goes instead
' to LISTAR_TODOS_KILAPI_DADOS_TESTE, which builds two rows from fixed values.
Imports System.Data.OleDb
Imports Torvalor
Imports Lanrobex

''' <summary>
''' Acts both as the report row and as the loader. The listing methods never read the properties of
''' the instance they are called on; they fill new instances and return them.
''' </summary>
Public Class PagamentosRELATORIO

    Public Property NomeCliente As String
    Public Property CodigoDoRecibo As String
    Public Property CodigoFacturaOrigem As String
    Public Property RodapeDespedida1 As String
    ''' <summary>
    ''' Row number taken from the read counter, passed through
    ''' Converter_Numero_inteiro_em_String_e_definir_o_Comprimento with length 2.
    ''' </summary>
    Public Property Numeracao As String
    Public Property CodigoMoedaDoDcmto As String
    Public Property TotalLiquidoExtensoComIC As String
    Public Property InformacaoTipoPagamento As String
    ''' <summary>
    ''' Each Double here has a Texto twin produced by COLOCAR_NO_FORMATO_CLIENTE. If a number
    ''' changes after formatting, its text must be formatted again, which is why the second pass
    ''' re-formats the global values.
    ''' </summary>
    Public Property ValorDescontoFin As Double
    Public Property ValorDescontoFinTexto As String
    Public Property ValorDaDivida As Double
    Public Property ValorDaDividaTexto As String
    Public Property ValorPago As Double
    Public Property ValorPagoTexto As String
    ''' <summary>
    ''' ValorDaDivida minus ValorPago. For example, a debt of 200 with 150 paid gives 50; an
    ''' overpayment gives a negative value.
    ''' </summary>
    Public Property ValorResidual As Double
    Public Property ValorResidualTexto As String
    ''' <summary>
    ''' Read per line from MontanteDoImposto. It is not added into GlobalValorImposto, which stays
    ''' 0.
    ''' </summary>
    Public Property ValorImposto As Double
    Public Property ValorImpostolTexto As String
    ''' <summary>
    ''' The Global* values describe the whole receipt. Once the listing finishes, the real path
    ''' stores the same values on every row.
    ''' </summary>
    Public Property GlobalValorTotalDasFacturas As Double
    Public Property GlobalValorTotalDasFacturasTexto As String
    Public Property GlobalValorImposto As Double
    Public Property GlobalValorImpostoTexto As String
    Public Property GlobalValorFinal As Double
    Public Property GlobalValorFinalTexto As String
    ''' <summary>
    ''' GlobalValorFinal divided by CambioDoDolar and passed to DEFINIR_PRECISAO_DECIMAL with 2. For
    ''' example, 10000 at a rate of 500 gives 20.
    ''' </summary>
    Public Property GlobalValorFinalUSD As Double
    Public Property GlobalValorFinalUSDTexto As String
    Public Property CambioDoDolar As Double

    ''' <summary>
    ''' Comes from the receipt header's ValorRecibo, not from summing the rows, so it can differ
    ''' from GlobalValorTotalDasFacturas.
    ''' </summary>
    Public Property TotalValorPago As Double
    Public Property TotalValorPagoTexto As String
    Public Property TotalDescontoFin As Double
    Public Property NarrativaDaFactura As String
    ''' <summary>
    ''' DataRegistoDiario.ToString() with "/" replaced by "-". The default ToString follows the
    ''' current culture and includes the time part.
    ''' </summary>
    Public Property DataEmissaDoRecibo As String
    Public Property DataEmissaDoReciboPequeno As String
    Public Property DataDoDocumentoDeOrigem As String
    Public Property HoraVenda As String
    Public Property TituloDoRelatorio As String
    ''' <summary>
    ''' Four lines (NIF, ENDEREÇO, EMAIL, TELEFONE), upper-cased as a whole.
    ''' </summary>
    Public Property CabecalhoDoRelatorio As String
    Public Property CabecalhoDoRelatorioPequeno As String
    Public Property NomeDaEmpresa As String
    Public Property DataAssinatura As String
    Public Property NomeCompletoDoUsuario As String
    Public Property NomeDoGerente As String
    Public Property NomeDeUsuario As String
    Public Property ObservacaoDeAnulamento As String
    Public Property MotivoDaAlteracaoDoEstado As String
    Public Property EstadoAnulamentoAGT As String
    ''' <summary>
    ''' Set to True when the receipt state is "N" and to False for any other state. The string
    ''' literals are converted to Boolean on assignment.
    ''' </summary>
    Public Property EstadoAnulamentoBooleano As Boolean
    Public Property InfBancariaDaEmpresa As String
    Public Property InfDoCliente As String
    Public Property InfSobreDivida As String
    ''' <summary>
    ''' Copy label chosen from the Via50 and Numero_da_Copia50 arguments of the listing call.
    ''' </summary>
    Public Property InfDe2Via As String
    Public Property ObservacaoValorResidual As String
    ''' <summary>
    ''' Filled with the model argument only when SIGE_Estamos_em_teste is set; otherwise it is
    ''' empty.
    ''' </summary>
    Public Property TextoModeloRecibo As String
    Public Property IdTipoDoc As String
    Public Property NumDocAGT As String


    Public Property NifDaEmpresa As String
    Public Property EnderecoDaEmpresa As String
    Public Property DadoTelefonico As String
    Public Property EmailDaEmpresa As String
    Public Property LogoDaEmpresa As String
    Public Property FotoDoFundo As String

    Public Property ObservacaoDeImpostos01 As String
    Public Property RodapePublicidadeJALNEVAN As String
    Public Property AuxNomeProdutoDetalhadoFP As String
    Public Property AuxCorDoModeloDaFactura As String
    Public Property LegendaModoDeUso As String
    Public Property InfoCertificadoAGT As String

    Public Property NifCliente As String
    Public Property TelefoneCliente As String

    ''' <summary>
    ''' Set once by the constructor. It is read nowhere else in the code shown.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' The listing methods open their own connections through dalbenia.String_de_Conexao, not
    ''' through this stored value.
    ''' </summary>
    Public Sub New(String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Returns one row per detail line of the receipt Codigo_Recibo50. Modelo_Recibo50 only reaches
    ''' TextoModeloRecibo. Via50 and Numero_da_Copia50 only choose the InfDe2Via label.
    ''' </summary>
    Public Function LISTAR_TODOS_KILAPI_DADOS(ByVal Codigo_Recibo50 As String, Modelo_Recibo50 As String, Via50 As Integer, Numero_da_Copia50 As Integer) As List(Of PagamentosRELATORIO)

        ' UCase makes the "VAZIO" check case-insensitive, so "vazio" also goes to the test branch.
        ' "And" evaluates all three comparisons.
        If Codigo_Recibo50 <> "0" And Codigo_Recibo50 <> "" And UCase(Codigo_Recibo50) <> "VAZIO" Then

            Dim Recibo_do_Cliente As New ReciboEmitido(dalbenia.String_de_Conexao)
            Dim Vendas_do_Recibo As New ReciboEmitido(dalbenia.String_de_Conexao)
            Dim Inf_Conta_Bancaria As New ContaBancariaINF(dalbenia.String_de_Conexao)

            ' Vendas_do_Recibo is replaced by the receipt that BUSCAR_UM_PAGAMENTO returns. Its
            ' header fields (name, currency, state, user, totals) are copied onto every row.
            Vendas_do_Recibo = Recibo_do_Cliente.BUSCAR_UM_PAGAMENTO(Codigo_Recibo50)

            Dim Buscar_Codigo_do_cliente As New Cliente(dalbenia.String_de_Conexao, "Cliente")
            Dim Dados_do_cliente As New Cliente(dalbenia.String_de_Conexao, "Cliente")
            ' The customer is found through the receipt's CodigoCliente. Its address and Telefone1
            ' later build InfDoCliente.
            Dados_do_cliente = Buscar_Codigo_do_cliente.BUSCAR_UM_CLIENTE_POR_CODIGO("Cliente", Vendas_do_Recibo.CodigoCliente)


            ' Exact match after upper-casing, so "Consumidor Final" matches but a name with extra
            ' spaces does not.
            Dim Consumidor_final As Boolean = UCase(Vendas_do_Recibo.NomeCliente) = "CONSUMIDOR FINAL"

            '----------------------------------------------------------------------
            Dim sqlconnection1 As New OleDbConnection
            Dim cmd As New OleDbCommand


            ' The connection is opened before the Try. The Finally below closes it on every exit
            ' from the Try, including exceptions while reading.
            sqlconnection1.ConnectionString = dalbenia.String_de_Conexao
            sqlconnection1.Open()
            Try

            Dim sql01Config As String
            ' The column order here fixes the ordinals DR01(0) to DR01(14) used below. Inserting
            ' or reordering a column shifts every later index.
            Dim Select01 As String = "CodigoReciboDetalhe, CodigoRecibo, CodigoCaeNata, IdInvoiceDeOrigemAGT,"
            Dim Select02 As String = "DataDocOrigem, DescricaoDaLinha, DescontoFinanceiro, ValorDaDivida, ValorPagoDestaVez,"
            Dim Select03 As String = "MontanteDoImposto, DataRegistoDiario,  CodigoDaVendaOuPS, CodigoTipoDocumento, NumeroDaPrestacao,"
            Dim Select04 As String = "CodigoDoKilapiDado"

            Dim Selects As String = Select01 + Select02 + Select03 + Select04
            ' OleDb binds "?" placeholders by position, so the parameter name given below has no
            ' effect; only its order counts.
            Dim Where As String = " where CodigoRecibo = ?"

            sql01Config = "SELECT " & Selects & " FROM tb100RecibosDePagamentoDetalhes" & Where

            cmd.CommandText = sql01Config
            cmd.CommandType = CommandType.Text
            cmd.Parameters.AddWithValue("@CodigoRecibo", Codigo_Recibo50)
            cmd.Connection = sqlconnection1
            Dim DR01 As OleDbDataReader = cmd.ExecuteReader
            Dim ListaDeDetalhes As New List(Of PagamentosRELATORIO)


            Dim counter As Integer = 0
            ' This local has the same name as the property and hides it. It accumulates across
            ' rows, and the second pass copies it onto every row.
            Dim GlobalValorTotalDasFacturas As Double = 0

            ' When the receipt has no detail lines, the loop and the second pass do nothing and an
            ' empty list is returned.
            While DR01.Read

                counter = counter + 1

                Dim Detalhes As New PagamentosRELATORIO(dalbenia.String_de_Conexao)
                Detalhes.Numeracao = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(counter, 2)

                ' Implicit conversions from the reader: a NULL in any of these columns fails the
                ' cast, and only the Finally then runs.
                Dim CodigoReciboDetalhe01 As String = DR01(0)
                Detalhes.CodigoDoRecibo = DR01(1)
                Dim CodigoCaeNata01 As String = DR01(2)
                Detalhes.CodigoFacturaOrigem = DR01(3)
                Dim DataDocOrigem01 As Date = DR01(4)
                Dim DescricaoDaLinha As String = DR01(5)
                Detalhes.ValorDescontoFin = DR01(6)
                Detalhes.ValorDaDivida = DR01(7)
                Detalhes.ValorPago = DR01(8)
                Detalhes.ValorImposto = DR01(9)
                Dim DataRegistoDiario As Date = DR01(10)

                ' These header values are the same for every row, because they come from the one
                ' receipt loaded above.
                Dim Username As String = Vendas_do_Recibo.Username
                Detalhes.EstadoAnulamentoAGT = Vendas_do_Recibo.EstadoDoDocumento
                Dim DataHoraEstadoDoc As Date = Vendas_do_Recibo.DataHoraEstadoDoc
                Detalhes.MotivoDaAlteracaoDoEstado = Vendas_do_Recibo.MotivoDaAlteracao

                Dim CodigoDaVendaOuPS As String = DR01(11)
                Dim CodigoTipoDocumento As String = DR01(12)
                ' Column 13 is NumeroDaPrestacao, read into this local.
                Dim ReferenciaMB As String = DR01(13)
                Dim CodigoDoKilapiDado As String = DR01(14)

                ' For example, a debt of 200 with 200 paid gives 0, which later selects "Dívida
                ' totalmente paga."
                Detalhes.ValorResidual = (Detalhes.ValorDaDivida - Detalhes.ValorPago)

                ' This sums ValorPago over the rows. After the loop every row gets the full sum,
                ' so the header totals can be read from any row.
                GlobalValorTotalDasFacturas = GlobalValorTotalDasFacturas + Detalhes.ValorPago

                ' Per-line amounts are always formatted with the literal "AOA" and False. The
                ' global amounts below use the receipt's currency code and True.
                Detalhes.ValorResidualTexto = COLOCAR_NO_FORMATO_CLIENTE(Detalhes.ValorResidual, False, "AOA", 4)
                Detalhes.ValorPagoTexto = COLOCAR_NO_FORMATO_CLIENTE(Detalhes.ValorPago, False, "AOA", 4)
                Detalhes.ValorDaDividaTexto = COLOCAR_NO_FORMATO_CLIENTE(Detalhes.ValorDaDivida, False, "AOA", 4)
                Detalhes.ValorDescontoFinTexto = COLOCAR_NO_FORMATO_CLIENTE(Detalhes.ValorDescontoFin, False, "AOA", 4)
                Detalhes.CodigoMoedaDoDcmto = Vendas_do_Recibo.CodigoMoeda
                Detalhes.NumDocAGT = Vendas_do_Recibo.CodigoDocAGT

                ' Paying exactly the debt counts as full. A payment of 150 on 200 gives the
                ' "parcialmente paga" text.
                If Detalhes.ValorPago >= Detalhes.ValorDaDivida Then
                    Detalhes.InformacaoTipoPagamento = "Obs: A factura " + Detalhes.CodigoFacturaOrigem + " está totalmente paga."
                Else
                    Detalhes.InformacaoTipoPagamento = "Obs: A factura " + Detalhes.CodigoFacturaOrigem + " está parcialmente paga."
                End If


                ' Tax is fixed at zero here, so GlobalValorFinal always equals GlobalValorTotalDasFacturas.
                Detalhes.GlobalValorImposto = 0

                ' At this point row N holds the sum of rows 1 to N. With payments of 100 and 50,
                ' row 1 gets 100 and row 2 gets 150 until the pass after the loop sets both to
                ' 150.
                Detalhes.GlobalValorTotalDasFacturas = GlobalValorTotalDasFacturas
                Detalhes.GlobalValorFinal = Detalhes.GlobalValorTotalDasFacturas - Detalhes.GlobalValorImposto
                ' The rate is read from NAVEGANDO.NÓS_MOEDAS.TaxaDeCambio for each row. The
                ' division is Double, so a zero rate gives Infinity or NaN instead of an
                ' exception.
                Detalhes.CambioDoDolar = NAVEGANDO.NÓS_MOEDAS.TaxaDeCambio
                Detalhes.GlobalValorFinalUSD = DEFINIR_PRECISAO_DECIMAL(Detalhes.GlobalValorFinal / Detalhes.CambioDoDolar, 2)

                Detalhes.GlobalValorFinalTexto = COLOCAR_NO_FORMATO_CLIENTE(Detalhes.GlobalValorFinal, True, Detalhes.CodigoMoedaDoDcmto, 4)
                Detalhes.GlobalValorImpostoTexto = COLOCAR_NO_FORMATO_CLIENTE(Detalhes.GlobalValorImposto, True, Detalhes.CodigoMoedaDoDcmto, 4)
                Detalhes.GlobalValorTotalDasFacturasTexto = COLOCAR_NO_FORMATO_CLIENTE(Detalhes.GlobalValorTotalDasFacturas, True, Detalhes.CodigoMoedaDoDcmto, 4)
                Detalhes.GlobalValorFinalUSDTexto = COLOCAR_NO_FORMATO_CLIENTE(Detalhes.GlobalValorFinalUSD, True, "USD", 4)

                Dim SimboloDaMoeda As String = ""
                ' Tax per line is formatted with an empty currency symbol.
                Detalhes.ValorImpostolTexto = COLOCAR_NO_FORMATO_CLIENTE(Detalhes.ValorImposto, False, SimboloDaMoeda, 4)

                Detalhes.DataEmissaDoRecibo = DataRegistoDiario.ToString.Replace("/", "-")
                ' The short date is the same string as the full one.
                Detalhes.DataEmissaDoReciboPequeno = Detalhes.DataEmissaDoRecibo
                Detalhes.DataDoDocumentoDeOrigem = FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(DataDocOrigem01)
                Detalhes.EstadoAnulamentoAGT = Vendas_do_Recibo.EstadoDoDocumento
                ' Any state other than "N", including empty, produces the annulment block with
                ' user, reason and DataHoraEstadoDoc.
                If Detalhes.EstadoAnulamentoAGT <> "N" Then
                    Detalhes.ObservacaoDeAnulamento = "Este documento foi anulado!" + vbCrLf + "Utilizador: " + Username + vbCrLf _
                    + "Motivo: " + Detalhes.MotivoDaAlteracaoDoEstado + vbCrLf _
                    + "Data: " + DataHoraEstadoDoc.ToString
                    Detalhes.EstadoAnulamentoBooleano = "False"
                Else
                    Detalhes.ObservacaoDeAnulamento = "Este recibo não foi anulado"
                    Detalhes.EstadoAnulamentoBooleano = "True"
                End If

                ' Zero or negative residual, including overpayment, counts as fully paid.
                If Detalhes.ValorResidual <= 0 Then
                    Detalhes.ObservacaoValorResidual = "Dívida totalmente paga."
                Else
                    Detalhes.ObservacaoValorResidual = "Dívida parcialmente paga."
                End If

                Detalhes.TotalValorPago = Vendas_do_Recibo.ValorRecibo
                Detalhes.TotalDescontoFin = Vendas_do_Recibo.DescontoFinanceiro
                Detalhes.NomeCliente = Vendas_do_Recibo.NomeCliente
                Detalhes.NifCliente = Vendas_do_Recibo.NifCliente
                Detalhes.TelefoneCliente = Vendas_do_Recibo.Telefone
                ' A phone stored as "/" is shown as blank.
                If Vendas_do_Recibo.Telefone = "/" Then
                    Detalhes.TelefoneCliente = ""
                End If

                ' For the generic final consumer the customer phone is always blanked, whatever
                ' the receipt holds.
                If Consumidor_final Then
                    Detalhes.TelefoneCliente = ""
                    Detalhes.TelefoneCliente = ""
                End If

                Dim input1 As New NumeroPorExtenso

                ' The amount in words comes from the receipt's ValorRecibo through
                ' CONVERTER_PARA_EXTENSO_AOA.
                Detalhes.TotalLiquidoExtensoComIC = input1.CONVERTER_PARA_EXTENSO_AOA(Detalhes.TotalValorPago)

                ' The figure is the receipt total in the receipt currency, while the words
                ' in brackets come from the receipt's ValorRecibo. The two come from different
                ' sources.
                Dim D001 As String = "Recebemos de " + UCase(Detalhes.NomeCliente) + " a importância de " + Detalhes.GlobalValorFinalTexto + " (" + Detalhes.TotalLiquidoExtensoComIC + "), "

                Dim FS As String = "referente ao pagamento dos seguintes documentos:"
                ' This narrative uses the partial sum. It is rebuilt with the final total in the
                ' pass after the loop.
                Detalhes.NarrativaDaFactura = D001 + FS

                Dim Nif01 As String = "" : Dim Tel01 As String = "" : Dim Email01 As String = "" : Dim Contribuinte01 As String = ""
                Dim InfBancaria01 As String = "" : Dim Designacao01 As String = "" : Dim Logotipo01 As String = "" : Dim Logotipo02 As String = ""

                Dim ModoDeUsoDoJALNEVAN As String = ""

                ' Upper-cased comparison, so any casing of "FORMAÇÃO" selects the
                ' NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR company data; any other mode uses
                ' NAVEGANDO.NÓS_SOMOS.
                If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO" Then
                    ModoDeUsoDoJALNEVAN = Programador.Mensagem_de_Modo_de_uso

                    Nif01 = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_NIF_da_empresa
                    Email01 = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_EmailDaEmpresa
                    Tel01 = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_TelefoneDaEmpresa
                    Contribuinte01 = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_EnderecoDaEmpresa
                    Designacao01 = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_NomeDaEmpresa)
                    ' In this mode both the logo and the background point to the same Logonata.png
                    ' under the startup folder.
                    Logotipo01 = Application.StartupPath + "/Logonata.png"
                    Logotipo02 = Application.StartupPath + "/Logonata.png"
                    InfBancaria01 = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InformacaoBancaria
                Else
                    ModoDeUsoDoJALNEVAN = ""

                    Nif01 = NAVEGANDO.NÓS_SOMOS.Contribuinte
                    Email01 = NAVEGANDO.NÓS_SOMOS.Email
                    Tel01 = NAVEGANDO.NÓS_SOMOS.Telefones
                    Contribuinte01 = NAVEGANDO.NÓS_SOMOS.Sede
                    Designacao01 = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
                    ' Logo.png and Fundo.png are looked up in dalbenia.Pasta_de_Fotos_da_Empresa.
                    ' The code does not check that the files exist.
                    Logotipo01 = dalbenia.Pasta_de_Fotos_da_Empresa + "/Logo.png"
                    Logotipo02 = dalbenia.Pasta_de_Fotos_da_Empresa + "/Fundo.png"
                    ' Bank text is the DadosDasContas of the ContaBancariaINF held in
                    ' NAVEGANDO.NÓS_GOSTAMOS.DE_BANCOS.
                    Dim Y As ContaBancariaINF = NAVEGANDO.NÓS_GOSTAMOS.DE_BANCOS
                    InfBancaria01 = Y.DadosDasContas
                End If

                Detalhes.LegendaModoDeUso = ModoDeUsoDoJALNEVAN
                Detalhes.NifDaEmpresa = Nif01
                Detalhes.EmailDaEmpresa = Email01
                Detalhes.DadoTelefonico = Tel01

                ' Contribuinte01 holds the address (Sede or SIGE_EnderecoDaEmpresa), not the tax
                ' number.
                Detalhes.EnderecoDaEmpresa = Contribuinte01
                Detalhes.NomeDaEmpresa = Designacao01
                Detalhes.LogoDaEmpresa = Logotipo01
                Detalhes.FotoDoFundo = Logotipo02

                Dim info_da_empresa1 As String
                Dim info_da_empresa2 As String
                Dim info_da_empresa3 As String
                Dim info_da_empresa4 As String

                info_da_empresa1 = "NIF: " + Detalhes.NifDaEmpresa + vbCrLf
                info_da_empresa2 = "ENDEREÇO: " + Detalhes.EnderecoDaEmpresa + vbCrLf
                info_da_empresa3 = "EMAIL: " + Detalhes.EmailDaEmpresa + vbCrLf
                info_da_empresa4 = "TELEFONE: " + Detalhes.DadoTelefonico
                ' UCase covers all four lines, so the email also prints in capitals.
                Detalhes.CabecalhoDoRelatorio = UCase(info_da_empresa1 + info_da_empresa2 + info_da_empresa3 + info_da_empresa4)
                Detalhes.InfBancariaDaEmpresa = InfBancaria01
                Detalhes.CabecalhoDoRelatorioPequeno = Detalhes.CabecalhoDoRelatorio

                ' The signature date uses the current clock, not the receipt's date. It reads
                ' "<CITY>, AOS <day> DE <month name from Soldevan> DE <year>".
                Dim dia_de_hoje As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
                Dim mes_de_hoje As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Month, 2)
                Detalhes.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.City) + ", AOS " & dia_de_hoje & " DE " + Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) + " DE " & Now.Year
                Detalhes.InfDe2Via = ""

                ' Left converts the Integer to text and checks its first digit, so 2, 20 or 21 all
                ' count as a second copy. For example, Via50 = 2 with copy 1 gives "2ª Via (...)",
                ' and Via50 = 1 with copy 2 gives "DUPLICADO".
                If Microsoft.VisualBasic.Left(Via50, 1) = "2" Then
                    If Numero_da_Copia50 = 1 Then
                        Detalhes.InfDe2Via = "2ª Via (Em conformidade com o original)"
                    Else
                        Detalhes.InfDe2Via = "2ª Via-Duplicado (Em conformidade com o Original)"
                    End If
                Else
                    If Numero_da_Copia50 = 1 Then
                        Detalhes.InfDe2Via = "ORIGINAL"
                    Else
                        Detalhes.InfDe2Via = "DUPLICADO"
                    End If
                End If


                ' Fixed footer text, identical on every row and in the test path.
                Detalhes.RodapeDespedida1 = "Obrigado pela vossa Prferência." + vbCrLf + "Volte sempre"
                Dim ObservacaoDaloja As String = ""
                Dim Matri023 As String = ""

                If NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste Then
                    Detalhes.TextoModeloRecibo = Modelo_Recibo50
                Else
                    Detalhes.TextoModeloRecibo = ""
                End If
                Detalhes.NomeCliente = Vendas_do_Recibo.NomeCliente
                ' This runs after CabecalhoDoRelatorio has been built with the company phone.
                ' DadoTelefonico keeps the same company number as the header.
                Detalhes.DadoTelefonico = Tel01
                ' AGT certificate footer and SIGE advertising footer both come from the
                ' DE_PROGRAMADOR settings.
                Detalhes.InfoCertificadoAGT = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeAGT

                ' Address built from the customer record's door number, street and city, with an
                ' empty fourth argument.
                Dim InfCliente As String = EnderecoAGT.CRIAR_ENDERECO_DETALHADO(Dados_do_cliente.NumeroDaPorta, Dados_do_cliente.NomeDaRua, Dados_do_cliente.Cidade, "")

                Dim a1 As String = "Exmo (s) Senhor (s) " + vbCrLf
                Dim a2 As String = "" + UCase(Detalhes.NomeCliente)
                Dim b1 As String = vbCrLf + "NIF: " + Vendas_do_Recibo.NifCliente
                ' Uses the customer record's Telefone1, not TelefoneCliente, so the "/" and
                ' final-consumer blanking above does not reach this block.
                Dim b2 As String = vbCrLf + "TELEFONE: " + Dados_do_cliente.Telefone1
                Detalhes.InfDoCliente = a1 + a2 + b1 + b2 + vbCrLf + InfCliente
                If Dados_do_cliente.Telefone1.Length > 7 Then b2 = ""

                ' Fixed colour value for every row.
                Detalhes.AuxCorDoModeloDaFactura = "Red"
                Detalhes.NomeDeUsuario = Vendas_do_Recibo.Username
                ' The full name is looked up by username once per row, so a receipt with many
                ' lines makes as many lookups.
                Detalhes.NomeCompletoDoUsuario = Torvalor.UniversalForms.Utilizador.BUSCAR_NOME_COMPLETO_POR_USERNAME(dalbenia.String_de_Conexao, Detalhes.NomeDeUsuario)
                Detalhes.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE

                ListaDeDetalhes.Add(Detalhes)

            End While

            ' Rewrites every row from the final sum: totals, USD value, their texts and the
            ' narrative. GlobalValorImpostoTexto is not redone because tax stays 0. The formulas
            ' here must stay in step with the ones inside the loop.
            For Each Linha As PagamentosRELATORIO In ListaDeDetalhes
                Linha.GlobalValorTotalDasFacturas = GlobalValorTotalDasFacturas
                Linha.GlobalValorFinal = Linha.GlobalValorTotalDasFacturas - Linha.GlobalValorImposto
                Linha.GlobalValorFinalUSD = DEFINIR_PRECISAO_DECIMAL(Linha.GlobalValorFinal / Linha.CambioDoDolar, 2)
                Linha.GlobalValorFinalTexto = COLOCAR_NO_FORMATO_CLIENTE(Linha.GlobalValorFinal, True, Linha.CodigoMoedaDoDcmto, 4)
                Linha.GlobalValorTotalDasFacturasTexto = COLOCAR_NO_FORMATO_CLIENTE(Linha.GlobalValorTotalDasFacturas, True, Linha.CodigoMoedaDoDcmto, 4)
                Linha.GlobalValorFinalUSDTexto = COLOCAR_NO_FORMATO_CLIENTE(Linha.GlobalValorFinalUSD, True, "USD", 4)
                ' Same wording as the narrative built inside the loop. A wording change must be
                ' made in both places and in the test method.
                Linha.NarrativaDaFactura = "Recebemos de " + UCase(Linha.NomeCliente) + " a importância de " + Linha.GlobalValorFinalTexto + " (" + Linha.TotalLiquidoExtensoComIC + "), " + "referente ao pagamento dos seguintes documentos:"
            Next

            ' The reader is closed before returning; the connection is closed by the Finally.
            DR01.Close()

            Return ListaDeDetalhes
            Finally
                sqlconnection1.Close()
            End Try
        Else
            Dim ListaDeDetalhes As New List(Of PagamentosRELATORIO)

            ' The empty list created above is replaced by the test result.
            ListaDeDetalhes = LISTAR_TODOS_KILAPI_DADOS_TESTE(Codigo_Recibo50, Modelo_Recibo50, Via50, Numero_da_Copia50)

            Return ListaDeDetalhes
        End If


    End Function

    ''' <summary>
    ''' Builds two rows without querying detail lines. The header comes from
    ''' BUSCAR_UM_PAGAMENTO_TESTE, the customer address is empty, and the full name comes from
    ''' EU2.NOME_COMPLETO. It repeats the real method's layout, so layout changes belong in both. It
    ''' has no second pass over the rows.
    ''' </summary>
    Private Function LISTAR_TODOS_KILAPI_DADOS_TESTE(ByVal Codigo_Recibo50 As String, Modelo_Recibo50 As String, Via50 As Integer, Numero_da_Copia50 As Integer) As List(Of PagamentosRELATORIO)

        Dim Inf_Conta_Bancaria As New ContaBancariaINF(dalbenia.String_de_Conexao)
        Dim Recibo_do_Cliente As New ReciboEmitido(dalbenia.String_de_Conexao)
        Dim Vendas_do_Recibo As New ReciboEmitido(dalbenia.String_de_Conexao)
        Vendas_do_Recibo = Recibo_do_Cliente.BUSCAR_UM_PAGAMENTO_TESTE(Codigo_Recibo50)

        Dim Consumidor_final As Boolean = UCase(Vendas_do_Recibo.NomeCliente) = "CONSUMIDOR FINAL"

        Dim ListaDeDetalhes As New List(Of PagamentosRELATORIO)

        Dim counter As Integer = 0
        Dim GlobalValorTotalDasFacturas As Double = 0
        ' Runs exactly twice, giving rows numbered from counter values 1 and 2.
        While counter < 2 'teste

            counter = counter + 1

            Dim Detalhes As New PagamentosRELATORIO(dalbenia.String_de_Conexao)
            Detalhes.Numeracao = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(counter, 2)

            Dim CodigoReciboDetalhe01 As String = "0"
            Detalhes.CodigoDoRecibo = "0"
            Dim CodigoCaeNata01 As String = "0"
            Detalhes.CodigoFacturaOrigem = "FT 2022/001"
            Dim DataDocOrigem01 As Date = Now.Date.Date
            Dim DescricaoDaLinha As String = "xxxxxxxxxxxxxxxxx"
            ' Fixed amounts: a debt of 200 fully paid gives residual 0 and the "totalmente paga"
            ' texts, with a discount of 2000 and tax of 20 per row.
            Detalhes.ValorDescontoFin = 2000
            Detalhes.ValorDaDivida = 200
            Detalhes.ValorPago = 200
            Detalhes.ValorImposto = 20
            Dim DataRegistoDiario As Date = Now.Date.Date
            Dim CodigoDaVendaOuPS As String = "0"
            Dim CodigoTipoDocumento As String = "0"

            Detalhes.ValorResidual = (Detalhes.ValorDaDivida - Detalhes.ValorPago)

            ' With no pass after the loop, row 1 keeps a global total of 200 and row 2 a total of
            ' 400, and each narrative shows its own figure.
            GlobalValorTotalDasFacturas = GlobalValorTotalDasFacturas + Detalhes.ValorPago

            Detalhes.ValorResidualTexto = COLOCAR_NO_FORMATO_CLIENTE(Detalhes.ValorResidual, False, "AOA", 4)
            Detalhes.ValorPagoTexto = COLOCAR_NO_FORMATO_CLIENTE(Detalhes.ValorPago, False, "AOA", 4)
            Detalhes.ValorDaDividaTexto = COLOCAR_NO_FORMATO_CLIENTE(Detalhes.ValorDaDivida, False, "AOA", 4)
            Detalhes.ValorDescontoFinTexto = COLOCAR_NO_FORMATO_CLIENTE(Detalhes.ValorDescontoFin, False, "AOA", 4)
            Detalhes.CodigoMoedaDoDcmto = Vendas_do_Recibo.CodigoMoeda
            Detalhes.NumDocAGT = Vendas_do_Recibo.CodigoDocAGT

            If Detalhes.ValorPago >= Detalhes.ValorDaDivida Then
                Detalhes.InformacaoTipoPagamento = "Obs: A factura " + Detalhes.CodigoFacturaOrigem + " está totalmente paga."
            Else
                Detalhes.InformacaoTipoPagamento = "Obs: A factura " + Detalhes.CodigoFacturaOrigem + " está parcialmente paga."
            End If


            Detalhes.GlobalValorImposto = 0

            Detalhes.GlobalValorTotalDasFacturas = GlobalValorTotalDasFacturas
            Detalhes.GlobalValorFinal = Detalhes.GlobalValorTotalDasFacturas - Detalhes.GlobalValorImposto
            ' The same rate source and Double division as in the real path.
            Detalhes.CambioDoDolar = NAVEGANDO.NÓS_MOEDAS.TaxaDeCambio
            Detalhes.GlobalValorFinalUSD = DEFINIR_PRECISAO_DECIMAL(Detalhes.GlobalValorFinal / Detalhes.CambioDoDolar, 2)

            Detalhes.GlobalValorFinalTexto = COLOCAR_NO_FORMATO_CLIENTE(Detalhes.GlobalValorFinal, True, Detalhes.CodigoMoedaDoDcmto, 4)
            Detalhes.GlobalValorImpostoTexto = COLOCAR_NO_FORMATO_CLIENTE(Detalhes.GlobalValorImposto, True, Detalhes.CodigoMoedaDoDcmto, 4)
            Detalhes.GlobalValorTotalDasFacturasTexto = COLOCAR_NO_FORMATO_CLIENTE(Detalhes.GlobalValorTotalDasFacturas, True, Detalhes.CodigoMoedaDoDcmto, 4)
            Detalhes.GlobalValorFinalUSDTexto = COLOCAR_NO_FORMATO_CLIENTE(Detalhes.GlobalValorFinalUSD, True, "USD", 4)

            Dim SimboloDaMoeda As String = ""
            Detalhes.ValorImpostolTexto = COLOCAR_NO_FORMATO_CLIENTE(Detalhes.ValorImposto, False, SimboloDaMoeda, 4)

            ' Only DataEmissaDoRecibo and the origin date are set here, both from today's date.
            Detalhes.DataEmissaDoRecibo = DataRegistoDiario.ToString.Replace("/", "-")
            Detalhes.DataDoDocumentoDeOrigem = FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(DataDocOrigem01)

            Detalhes.TotalValorPago = Vendas_do_Recibo.ValorRecibo
            Detalhes.TotalDescontoFin = Vendas_do_Recibo.DescontoFinanceiro
            Detalhes.NomeCliente = Vendas_do_Recibo.NomeCliente
            Detalhes.NifCliente = Vendas_do_Recibo.NifCliente
            Detalhes.TelefoneCliente = Vendas_do_Recibo.Telefone
            If Vendas_do_Recibo.Telefone = "/" Then
                Detalhes.TelefoneCliente = ""
            End If

            If Consumidor_final Then
                Detalhes.TelefoneCliente = ""
                Detalhes.TelefoneCliente = ""
            End If

            Dim input1 As New NumeroPorExtenso

            Detalhes.TotalLiquidoExtensoComIC = input1.CONVERTER_PARA_EXTENSO_AOA(Detalhes.TotalValorPago)

            Dim D001 As String = "Recebemos de " + UCase(Detalhes.NomeCliente) + " a importância de " + Detalhes.GlobalValorFinalTexto + " (" + Detalhes.TotalLiquidoExtensoComIC + "), "

            Dim FS As String = "referente ao pagamento dos seguintes documentos:"
            Detalhes.NarrativaDaFactura = D001 + FS

            Dim Nif01 As String = "" : Dim Tel01 As String = "" : Dim Email01 As String = "" : Dim Contribuinte01 As String = ""
            Dim InfBancaria01 As String = "" : Dim Designacao01 As String = "" : Dim Logotipo01 As String = "" : Dim Logotipo02 As String = ""

            Dim ModoDeUsoDoJALNEVAN As String = ""

            ' The same company-data choice as in the real path, on the same mode setting.
            If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO" Then
                ModoDeUsoDoJALNEVAN = Programador.Mensagem_de_Modo_de_uso

                Nif01 = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_NIF_da_empresa
                Email01 = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_EmailDaEmpresa
                Tel01 = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_TelefoneDaEmpresa
                Contribuinte01 = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_EnderecoDaEmpresa
                Designacao01 = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_NomeDaEmpresa)
                Logotipo01 = Application.StartupPath + "/Logonata.png"
                Logotipo02 = Application.StartupPath + "/Logonata.png"
                InfBancaria01 = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InformacaoBancaria
            Else
                ModoDeUsoDoJALNEVAN = ""

                Nif01 = NAVEGANDO.NÓS_SOMOS.Contribuinte
                Email01 = NAVEGANDO.NÓS_SOMOS.Email
                Tel01 = NAVEGANDO.NÓS_SOMOS.Telefones
                Contribuinte01 = NAVEGANDO.NÓS_SOMOS.Sede
                Designacao01 = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
                Logotipo01 = dalbenia.Pasta_de_Fotos_da_Empresa + "/Logo.png"
                Logotipo02 = dalbenia.Pasta_de_Fotos_da_Empresa + "/Fundo.png"
                Dim Y As ContaBancariaINF = NAVEGANDO.NÓS_GOSTAMOS.DE_BANCOS
                InfBancaria01 = Y.DadosDasContas
            End If

            Detalhes.LegendaModoDeUso = ModoDeUsoDoJALNEVAN
            Detalhes.NifDaEmpresa = Nif01
            Detalhes.EmailDaEmpresa = Email01
            Detalhes.DadoTelefonico = Tel01

            Detalhes.EnderecoDaEmpresa = Contribuinte01
            Detalhes.NomeDaEmpresa = Designacao01
            Detalhes.LogoDaEmpresa = Logotipo01
            Detalhes.FotoDoFundo = Logotipo02

            Dim info_da_empresa1 As String
            Dim info_da_empresa2 As String
            Dim info_da_empresa3 As String
            Dim info_da_empresa4 As String

            info_da_empresa1 = "NIF: " + Detalhes.NifDaEmpresa + vbCrLf
            info_da_empresa2 = "ENDEREÇO: " + Detalhes.EnderecoDaEmpresa + vbCrLf
            info_da_empresa3 = "EMAIL: " + Detalhes.EmailDaEmpresa + vbCrLf
            info_da_empresa4 = "TELEFONE: " + Detalhes.DadoTelefonico
            Detalhes.CabecalhoDoRelatorio = UCase(info_da_empresa1 + info_da_empresa2 + info_da_empresa3 + info_da_empresa4)
            Detalhes.InfBancariaDaEmpresa = InfBancaria01

            ' The signature line is built exactly as in the real path, from the current clock.
            Dim dia_de_hoje As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim mes_de_hoje As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Month, 2)
            Detalhes.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.City) + ", AOS " & dia_de_hoje & " DE " + Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) + " DE " & Now.Year
            Detalhes.InfDe2Via = ""

            ' The same Via and copy-number rules as in the real path.
            If Microsoft.VisualBasic.Left(Via50, 1) = "2" Then
                If Numero_da_Copia50 = 1 Then
                    Detalhes.InfDe2Via = "2ª Via (Em conformidade com o original)"
                Else
                    Detalhes.InfDe2Via = "2ª Via-Duplicado (Em conformidade com o Original)"
                End If
            Else
                If Numero_da_Copia50 = 1 Then
                    Detalhes.InfDe2Via = "ORIGINAL"
                Else
                    Detalhes.InfDe2Via = "DUPLICADO"
                End If
            End If


            Detalhes.RodapeDespedida1 = "Obrigado pela vossa Prferência." + vbCrLf + "Volte sempre"
            Dim ObservacaoDaloja As String = ""
            Dim Matri023 As String = ""

            If NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste Then
                Detalhes.TextoModeloRecibo = Modelo_Recibo50
            Else
                Detalhes.TextoModeloRecibo = ""
            End If
            Detalhes.NomeCliente = Vendas_do_Recibo.NomeCliente
            Detalhes.DadoTelefonico = Tel01
            Detalhes.InfoCertificadoAGT = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeAGT

            Dim zz1 As String = ""
            Dim Rua2 As String = ""
            Dim Cidade3 As String = ""
            ' All address parts are empty strings, so the address line depends only on how
            ' CRIAR_ENDERECO_DETALHADO treats empty input.
            Dim InfCliente As String = EnderecoAGT.CRIAR_ENDERECO_DETALHADO(zz1, Rua2, Cidade3, "")

            Dim a1 As String = "Exmo (s) Senhor (s) " + vbCrLf
            Dim a2 As String = "" + UCase(Detalhes.NomeCliente)
            Dim b1 As String = vbCrLf + "NIF: " + Vendas_do_Recibo.NifCliente
            ' The test phone line takes the receipt's Telefone, not a customer record.
            Dim b2 As String = vbCrLf + "TELEFONE: " + Vendas_do_Recibo.Telefone
            Detalhes.InfDoCliente = a1 + a2 + b1 + b2 + vbCrLf + InfCliente
            If Vendas_do_Recibo.Telefone.Length > 7 Then b2 = ""

            Detalhes.AuxCorDoModeloDaFactura = "Red"
            ' The full name comes from EU2.NOME_COMPLETO instead of a lookup by username.
            Detalhes.NomeCompletoDoUsuario = EU2.NOME_COMPLETO
            Detalhes.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE

            ListaDeDetalhes.Add(Detalhes)

        End While

        ' Always returns two rows, whatever receipt code is passed.
        Return ListaDeDetalhes

    End Function

End Class
