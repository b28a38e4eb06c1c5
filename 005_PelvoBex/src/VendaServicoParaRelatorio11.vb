' Builds a report-ready service-sale record from one row of tb011VendasServicos. BUSCAR_UMA_VENDA
' reads a fixed list of forty columns by position and copies them into the properties. It then
' derives the rest: non-taxable amount, total with tax, global discount, net totals, both currency
' amounts, change, amount settled, due date and the net total in words. The codes "0", empty or
' "VAZIO" skip the database and yield an object filled from constants through the same
' derivations. No state is shared between calls, and each database call opens and closes its own
' connection.
Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports Torvalor.Converter
Public Class VendaServicoParaRelatorio11

    Public Property Nome_Cliente As String
    Public Property CodigoCliente As String
    Public Property DataVenda As Date
    ''' <summary>
    ''' Not stored in the table; derived as DataVenda plus Prazo_em_dias calendar days.
    ''' </summary>
    Public Property DataPrazoFinalDivida As Date
    Public Property Username As String
    Public Property Hora_Venda As Integer
    Public Property Minuto_Venda As Integer
    Public Property NumeroDaFacturaAGT As String
    Public Property NifDoCliente As String
    Public Property TelefoneDoCliente As String
    ''' <summary>
    ''' Empty when the stored reason is NENHUM in any letter case; otherwise the stored text
    ''' unchanged.
    ''' </summary>
    Public Property Motivo_da_Isencao As String
    Public Property Nome_do_Atendente As String
    Public Property Valor_Total_Sem_imposto As Double
    Public Property ValorTributavel As Double
    ''' <summary>
    ''' Derived rather than read: Valor_Total_Sem_imposto minus ValorTributavel, for example 2000 −
    ''' 200 = 1800.
    ''' </summary>
    Public Property ValorNaoTributavel As Double
    Public Property Valor_Total_IVA As Double
    Public Property Valor_Total_Com_imposto As Double


    Public Property Valor_Desconto_Comercial As Double
    Public Property Valor_Desconto_Financeiro As Double
    ''' <summary>
    ''' Derived as Valor_Desconto_Comercial plus Valor_Desconto_Financeiro; it is subtracted from
    ''' both the with-tax and without-tax totals.
    ''' </summary>
    Public Property Valor_Desconto_Global As Double


    Public Property Valor_Liquido_sem_imposto As Double
    Public Property Valor_Liquido_Com_imposto As Double
    ''' <summary>
    ''' Filled by NumeroPorExtensoRELATORIO from Valor_Liquido_Com_imposto and the document currency
    ''' code.
    ''' </summary>
    Public Property Valor_Liquido_Extenso As String

    Public Property Valor_Caixa As Double
    Public Property Valor_Adiantado As Double
    Public Property Valor_Banco As Double
    ''' <summary>
    ''' When the document currency is not AOA, this is the stored net amount times TaxaDeCambio.
    ''' Otherwise it is the stored net amount itself.
    ''' </summary>
    Public Property ValorEntregueAOA As Double
    ''' <summary>
    ''' Holds the stored net amount unchanged when the document currency is foreign, whatever that
    ''' currency is. For AOA documents it is that amount divided by TaxaDeCambio.
    ''' </summary>
    Public Property ValorEntregueUSD As Double
    ''' <summary>
    ''' Negative when less was handed over than Valor_Liquido_Com_imposto.
    ''' </summary>
    Public Property ValorTrocoEmMoedaNacional As Double
    Public Property Valor_JaLiquidado As Double

    Public Property Valor_a_prazo As Double
    Public Property Prazo_em_dias As Integer
    Public Property Numero_de_prestacoes As Integer

    Public Property TipoDeEmissao As String
    Public Property QuatroDigitosDoHash As String
    Public Property OrigemDoDocumento As String
    Public Property MoradaDoCLiente As String
    Public Property DataEntregaProduto As Date

    Public Property DataUltimaModificacao As String
    Public Property MotivoUltimaModificacao As String
    Public Property UsuarioUltimaModificacao As String
    Public Property EstadoDoDocumento As String
    ''' <summary>
    ''' True only when EstadoDoDocumento is "A" or "a".
    ''' </summary>
    Public Property EstaAnulado As Boolean

    Public Property Segundo As String
    Public Property EnderecoDeDescarga As Lanrobex.EnderecoAGT

    Public Property CodigoDaMoedaDoDocumento As String
    Public Property CodigoDaMoedaPadrao As String
    ''' <summary>
    ''' Starts as USD and is replaced by the document currency code whenever that code is not AOA.
    ''' </summary>
    Public Property CodigoDaMoedaEstrangeira As String
    Public Property TaxaDeCambio As Double
    Public Property RetencaoNaFonte As Double

    Public Property VendaEmMoedaEstrangeira As Boolean
    ''' <summary>
    ''' Set from the LocalDeEntregaDosprodutos column, not from OrigemDoDocumento.
    ''' </summary>
    Public Property FizemosEntregaAoDomicilio As Boolean


    ''' <summary>
    ''' Filled from the Aux1 and Aux2 columns.
    ''' </summary>
    Public Property ObservacaoGeralDaFactura1 As String
    Public Property ObservacaoGeralDaFactura2 As String

    ''' <summary>
    ''' Filled from CodigoDaPreFactura and CodigoDaPreFacturaAGT.
    ''' </summary>
    Public Property CodigoDocumentoDeOrigem As String
    Public Property CodigoDocumentoDeOrigemAGT As String

    ''' <summary>
    ''' Both branches return a populated object. The Return inside the Try leaves before the block
    ''' after End If, so that constant-filled block runs only when the guard rejects the code.
    ''' </summary>
    Public Shared Function BUSCAR_UMA_VENDA(Codigo_da_Venda50 As String) As VendaServicoParaRelatorio11

        ' VAZIO is matched in any letter case, but "0" only exactly. A Nothing code compares equal
        ' to "" under VB string comparison, so it also takes the constant branch.
        If Codigo_da_Venda50 <> "0" And Codigo_da_Venda50 <> "" And UCase(Codigo_da_Venda50) <> "VAZIO" Then

            Dim tabela As String = "tb011VendasServicos"

            Dim coluna0, coluna1, coluna2, coluna3, coluna4 As String


            ' Every segment but the last ends with a comma, so the concatenation forms one list.
            ' The reader below takes columns by index 0 to 39 in exactly this order, so inserting
            ' or moving a column shifts every later Item index.
            coluna0 = "CodigoCliente, NomeCliente, ValorVenda, ValorTributaval, DataRegistoDiario,"
            coluna1 = "PrazoEmDias, ValorCliente, ValorCaixa, ValorBanco,"
            coluna2 = "DescontoComercial, DescontoFinanceiro, ValorLiquidoEntregue, NumeroDePrestacoes, ImpostoDeConsumo,"
            coluna3 = "Hora, Minuto, EstadoDoDocumento, ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador, Segundo, TipoDeEmissao, NifDoCliente, TelefoneDoCliente, CodigoDoDocumentoNoSaft,"
            coluna4 = "NomeCompletoDoUtilizador, MotivoDaIsencao, QuatroDigitosDoHash, DataDaEntrega, EnderecoDeDescargaXML, MoradaDoCliente, OrigemDoDocumento, CodigoMoeda, TaxaDeCambio, LocalDeEntregaDosprodutos, CodigoDaPreFactura, CodigoDaPreFacturaAGT, Aux1, Aux2"


            Dim Colunas, script_de_busca, condição As String

            Colunas = coluna0 & coluna1 & coluna2 & coluna3 & coluna4

            ' OLE DB binds parameters by position. The name given to AddWithValue is not used, and
            ' the single ? receives Codigo_da_Venda50.
            condição = " WHERE CodigoVendaServico = ?"

            script_de_busca = "SELECT " & Colunas & " FROM " & tabela & "" & condição & ""

            Dim conexao1 As New OleDb.OleDbConnection
            Dim comando1 As New OleDb.OleDbCommand

            conexao1.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            conexao1.Open()
            Try

            comando1.CommandText = script_de_busca
            comando1.CommandType = CommandType.Text
            comando1.Connection = conexao1
            comando1.Parameters.AddWithValue("?", Codigo_da_Venda50)
            Dim cLeitor4 As OleDb.OleDbDataReader = comando1.ExecuteReader

            Dim aObjecto As Object


            Dim zOrigemDoDocumento As String
            Dim zMotivoIsencaoString As String



            ' Only the first matching row is read. If no row matches, the Item reads that follow
            ' throw, so the caller must pass an existing sale code.
            cLeitor4.Read()


            '-----Aqui busca os detalhes reais da facturao
            Dim objViasPrePrintadas As New VendaServicoParaRelatorio11


            ' Each Item value is converted implicitly to the property type. A NULL column arrives
            ' as DBNull and fails that conversion, so every column listed must hold a value.
            objViasPrePrintadas.CodigoCliente = cLeitor4.Item(0)
            objViasPrePrintadas.Nome_Cliente = cLeitor4.Item(1)

            objViasPrePrintadas.Valor_Total_Sem_imposto = DEFINIR_PRECISAO_DECIMAL(cLeitor4.Item(2), 4)
            objViasPrePrintadas.ValorTributavel = DEFINIR_PRECISAO_DECIMAL(cLeitor4.Item(3), 4)
            objViasPrePrintadas.ValorNaoTributavel = DEFINIR_PRECISAO_DECIMAL(objViasPrePrintadas.Valor_Total_Sem_imposto - objViasPrePrintadas.ValorTributavel, 4)
            objViasPrePrintadas.DataVenda = cLeitor4.Item(4)
            objViasPrePrintadas.Prazo_em_dias = cLeitor4.Item(5)

            objViasPrePrintadas.Valor_a_prazo = cLeitor4.Item(6)
            objViasPrePrintadas.Valor_Caixa = cLeitor4.Item(7)
            objViasPrePrintadas.Valor_Banco = cLeitor4.Item(8)


            objViasPrePrintadas.Valor_Desconto_Comercial = DEFINIR_PRECISAO_DECIMAL(cLeitor4.Item(9), 4)
            objViasPrePrintadas.Valor_Desconto_Financeiro = cLeitor4.Item(10)
            ' ValorLiquidoEntregue stays in a local and feeds only the AOA/USD amounts below, not
            ' the net totals.
            Dim Valor_Liquido_Com_Desconto As Double = DEFINIR_PRECISAO_DECIMAL(cLeitor4.Item(11), 4)
            objViasPrePrintadas.Numero_de_prestacoes = cLeitor4.Item(12)
            objViasPrePrintadas.Valor_Total_IVA = DEFINIR_PRECISAO_DECIMAL(cLeitor4.Item(13), 4)

            objViasPrePrintadas.Hora_Venda = cLeitor4.Item(14)
            objViasPrePrintadas.Minuto_Venda = cLeitor4.Item(15)
            objViasPrePrintadas.EstadoDoDocumento = cLeitor4.Item(16)
            objViasPrePrintadas.Valor_Adiantado = DEFINIR_PRECISAO_DECIMAL(cLeitor4.Item(17), 4)
            objViasPrePrintadas.DataUltimaModificacao = cLeitor4.Item(18)
            objViasPrePrintadas.MotivoUltimaModificacao = cLeitor4.Item(19)
            objViasPrePrintadas.UsuarioUltimaModificacao = cLeitor4.Item(20)

            objViasPrePrintadas.Segundo = cLeitor4.Item(21)
            objViasPrePrintadas.TipoDeEmissao = cLeitor4.Item(22)

            objViasPrePrintadas.NifDoCliente = cLeitor4.Item(23)
            objViasPrePrintadas.TelefoneDoCliente = cLeitor4.Item(24)
            ' Index 25 is CodigoDoDocumentoNoSaft, and index 26 is NomeCompletoDoUtilizador.
            objViasPrePrintadas.NumeroDaFacturaAGT = cLeitor4.Item(25)

            objViasPrePrintadas.Nome_do_Atendente = cLeitor4.Item(26)
            zMotivoIsencaoString = cLeitor4.Item(27)
            objViasPrePrintadas.QuatroDigitosDoHash = cLeitor4.Item(28)
            objViasPrePrintadas.DataEntregaProduto = cLeitor4.Item(29)
            ' EnderecoDeDescargaXML is kept as a raw Object and handed to
            ' CONVERTER_DE_XML_PARA_AGT further down.
            aObjecto = cLeitor4.Item(30)
            objViasPrePrintadas.MoradaDoCLiente = cLeitor4.Item(31)

            objViasPrePrintadas.OrigemDoDocumento = cLeitor4.Item(32)
            objViasPrePrintadas.CodigoDaMoedaDoDocumento = cLeitor4.Item(33)
            objViasPrePrintadas.TaxaDeCambio = DEFINIR_PRECISAO_DECIMAL(cLeitor4.Item(34), 4)
            ' Index 35 is LocalDeEntregaDosprodutos; it decides only FizemosEntregaAoDomicilio.
            zOrigemDoDocumento = cLeitor4.Item(35)

            objViasPrePrintadas.CodigoDocumentoDeOrigem = cLeitor4.Item(36)
            objViasPrePrintadas.CodigoDocumentoDeOrigemAGT = cLeitor4.Item(37)


            objViasPrePrintadas.ObservacaoGeralDaFactura1 = cLeitor4.Item(38)
            objViasPrePrintadas.ObservacaoGeralDaFactura2 = cLeitor4.Item(39)

            ' UCase makes "ali", "Alí" and similar spellings match; any other value gives False.
            objViasPrePrintadas.FizemosEntregaAoDomicilio = UCase(zOrigemDoDocumento) = "ALI" Or UCase(zOrigemDoDocumento) = "ALÍ"

            If UCase(objViasPrePrintadas.EstadoDoDocumento) = "A" Then
                objViasPrePrintadas.EstaAnulado = True
            Else
                objViasPrePrintadas.EstaAnulado = False
            End If

            Dim objEnderecoAGTDescarga As New Lanrobex.EnderecoAGT

            objViasPrePrintadas.EnderecoDeDescarga = Lanrobex.EnderecoAGT.CONVERTER_DE_XML_PARA_AGT(aObjecto)


            If UCase(zMotivoIsencaoString) <> "NENHUM" Then
                objViasPrePrintadas.Motivo_da_Isencao = zMotivoIsencaoString
            Else
                objViasPrePrintadas.Motivo_da_Isencao = ""
            End If

            objViasPrePrintadas.CodigoDaMoedaPadrao = "AOA"
            objViasPrePrintadas.CodigoDaMoedaEstrangeira = "USD"

            ' Example: an EUR document with net 100 and rate 800 gives ValorEntregueAOA 80000,
            ' ValorEntregueUSD 100 and CodigoDaMoedaEstrangeira EUR.
            If UCase(objViasPrePrintadas.CodigoDaMoedaDoDocumento) <> "AOA" Then

                objViasPrePrintadas.ValorEntregueAOA = Valor_Liquido_Com_Desconto * objViasPrePrintadas.TaxaDeCambio
                objViasPrePrintadas.ValorEntregueUSD = Valor_Liquido_Com_Desconto
                objViasPrePrintadas.CodigoDaMoedaEstrangeira = objViasPrePrintadas.CodigoDaMoedaDoDocumento
                objViasPrePrintadas.VendaEmMoedaEstrangeira = True
            Else
                objViasPrePrintadas.ValorEntregueAOA = Valor_Liquido_Com_Desconto
                ' Double division does not throw, so a rate of zero yields Infinity, or NaN when
                ' the net is also zero.
                objViasPrePrintadas.ValorEntregueUSD = Valor_Liquido_Com_Desconto / objViasPrePrintadas.TaxaDeCambio
                objViasPrePrintadas.VendaEmMoedaEstrangeira = False
            End If

            objViasPrePrintadas.DataPrazoFinalDivida = objViasPrePrintadas.DataVenda.AddDays(objViasPrePrintadas.Prazo_em_dias)

            objViasPrePrintadas.Valor_Total_Com_imposto = DEFINIR_PRECISAO_DECIMAL(objViasPrePrintadas.Valor_Total_Sem_imposto + objViasPrePrintadas.Valor_Total_IVA, 4)

            ' The with-tax and without-tax net totals both subtract the same global discount.
            ' Example: 2200 − 110 = 2090 and 2000 − 110 = 1890.
            objViasPrePrintadas.Valor_Desconto_Global = DEFINIR_PRECISAO_DECIMAL(objViasPrePrintadas.Valor_Desconto_Comercial + objViasPrePrintadas.Valor_Desconto_Financeiro, 4)
            objViasPrePrintadas.Valor_Liquido_Com_imposto = DEFINIR_PRECISAO_DECIMAL(objViasPrePrintadas.Valor_Total_Com_imposto - objViasPrePrintadas.Valor_Desconto_Global, 4)
            objViasPrePrintadas.Valor_Liquido_sem_imposto = DEFINIR_PRECISAO_DECIMAL(objViasPrePrintadas.Valor_Total_Sem_imposto - objViasPrePrintadas.Valor_Desconto_Global, 4)

            ' Example: 2500 handed against a net of 2090 gives change 410, and 2500 − 410 = 2090
            ' settled.
            objViasPrePrintadas.ValorTrocoEmMoedaNacional = DEFINIR_PRECISAO_DECIMAL(objViasPrePrintadas.ValorEntregueAOA - objViasPrePrintadas.Valor_Liquido_Com_imposto, 4)
            ' This is the handed-over amount minus the change given back, at most the net total
            ' with tax: 20 handed against 2090 settles 20.
            objViasPrePrintadas.Valor_JaLiquidado = DEFINIR_PRECISAO_DECIMAL(objViasPrePrintadas.ValorEntregueAOA - Math.Max(objViasPrePrintadas.ValorTrocoEmMoedaNacional, 0), 4)

            Dim NumeroPorExtensoRELATORIOs As New NumeroPorExtensoRELATORIO
            ' The words are built from Valor_Liquido_Com_imposto, which is after discounts, in the
            ' document currency.
            objViasPrePrintadas.Valor_Liquido_Extenso = NumeroPorExtensoRELATORIOs.CONVERTER_PARA_EXTENSO(objViasPrePrintadas.Valor_Liquido_Com_imposto, objViasPrePrintadas.CodigoDaMoedaDoDocumento)


            Return objViasPrePrintadas
            Finally
                ' Runs after the return value is built, and also when any read or conversion above
                ' throws.
                conexao1.Close()
            End Try

        End If

        ' Constant branch: no database access; the values pass through the same derivations as the
        ' query branch.
        Dim p1 As New VendaServicoParaRelatorio11
        p1.CodigoCliente = "0"
        p1.Nome_Cliente = "Joana Silva Costa"
        p1.Valor_Total_Sem_imposto = DEFINIR_PRECISAO_DECIMAL(2000, 4)
        p1.ValorTributavel = DEFINIR_PRECISAO_DECIMAL(200, 4)
        ' 2000 − 200 = 1800.
        p1.ValorNaoTributavel = DEFINIR_PRECISAO_DECIMAL(p1.Valor_Total_Sem_imposto - p1.ValorTributavel, 4)
        p1.DataVenda = Now.Date.Date
        p1.Prazo_em_dias = 1

        p1.Valor_a_prazo = 200
        p1.Valor_Caixa = 2000
        p1.Valor_Banco = 0

        p1.Valor_Desconto_Comercial = DEFINIR_PRECISAO_DECIMAL(10, 4)
        p1.Valor_Desconto_Financeiro = 100
        Dim Valor_Liquido_Com_Desconto2 As Double = DEFINIR_PRECISAO_DECIMAL(20, 4)
        p1.Numero_de_prestacoes = 1
        p1.Valor_Total_IVA = DEFINIR_PRECISAO_DECIMAL(200, 4)

        p1.Hora_Venda = 10
        p1.Minuto_Venda = 14
        ' The Integer 18 converts implicitly to the string "18", which is not "A", so EstaAnulado
        ' ends up False.
        p1.EstadoDoDocumento = 18
        p1.Valor_Adiantado = DEFINIR_PRECISAO_DECIMAL(0, 4)
        ' The Date is converted to a string using the current culture's format.
        p1.DataUltimaModificacao = Now.Date
        p1.MotivoUltimaModificacao = "ddddddddddddd"
        p1.UsuarioUltimaModificacao = "0"
        p1.Segundo = 10
        p1.TipoDeEmissao = "FR"

        p1.NifDoCliente = "0000000000"
        p1.TelefoneDoCliente = "00000000000"
        p1.NumeroDaFacturaAGT = "FR 2022/001"
        p1.Nome_do_Atendente = "xxxxxxxxxxxxxxxxxxxxx"


        Dim zMotivoIsencaoString2 As String = "xxxxxxxxxxxxx"


        p1.QuatroDigitosDoHash = "1234"
        p1.DataEntregaProduto = Now.Date

        Dim aObjecto2 As Object

        aObjecto2 = "Vazio"
        p1.MoradaDoCLiente = "Vazio"

        p1.OrigemDoDocumento = "M"
        p1.CodigoDaMoedaDoDocumento = "AOA"
        p1.TaxaDeCambio = DEFINIR_PRECISAO_DECIMAL(1, 4)

        ' This value never matches ALI or ALÍ, so FizemosEntregaAoDomicilio is False.
        Dim zOrigemDoDocumento2 As String = "Vazio"

        p1.FizemosEntregaAoDomicilio = UCase(zOrigemDoDocumento2) = "ALI" Or UCase(zOrigemDoDocumento2) = "ALÍ"


        If UCase(p1.EstadoDoDocumento) = "A" Then
            p1.EstaAnulado = True
        Else
            p1.EstaAnulado = False
        End If


        If UCase(zMotivoIsencaoString2) <> "NENHUM" Then
            p1.Motivo_da_Isencao = zMotivoIsencaoString2
        Else
            p1.Motivo_da_Isencao = ""
        End If

        p1.CodigoDaMoedaPadrao = "AOA"
        p1.CodigoDaMoedaEstrangeira = "USD"

        ' The currency is AOA, so the Else branch sets ValorEntregueAOA to 20 and ValorEntregueUSD
        ' to 20 / 1 = 20.
        If UCase(p1.CodigoDaMoedaDoDocumento) <> "AOA" Then


            p1.ValorEntregueAOA = Valor_Liquido_Com_Desconto2 * p1.TaxaDeCambio
            p1.ValorEntregueUSD = Valor_Liquido_Com_Desconto2
            p1.CodigoDaMoedaEstrangeira = p1.CodigoDaMoedaDoDocumento
            p1.VendaEmMoedaEstrangeira = True
        Else
            p1.ValorEntregueAOA = Valor_Liquido_Com_Desconto2
            p1.ValorEntregueUSD = Valor_Liquido_Com_Desconto2 / p1.TaxaDeCambio
            p1.VendaEmMoedaEstrangeira = False
        End If

        ' A term of 1 day puts the due date one day after today's date.
        p1.DataPrazoFinalDivida = p1.DataVenda.AddDays(p1.Prazo_em_dias)

        ' 2000 + 200 = 2200.
        p1.Valor_Total_Com_imposto = DEFINIR_PRECISAO_DECIMAL(p1.Valor_Total_Sem_imposto + p1.Valor_Total_IVA, 4)


        ' 10 + 100 = 110; the net totals below then become 2090 with tax and 1890 without.
        p1.Valor_Desconto_Global = DEFINIR_PRECISAO_DECIMAL(p1.Valor_Desconto_Comercial + p1.Valor_Desconto_Financeiro, 4)

        p1.Valor_Liquido_Com_imposto = DEFINIR_PRECISAO_DECIMAL(p1.Valor_Total_Com_imposto - p1.Valor_Desconto_Global, 4)
        p1.Valor_Liquido_sem_imposto = DEFINIR_PRECISAO_DECIMAL(p1.Valor_Total_Sem_imposto - p1.Valor_Desconto_Global, 4)


        ' 20 − 2090 gives change of −2070.
        p1.ValorTrocoEmMoedaNacional = DEFINIR_PRECISAO_DECIMAL(p1.ValorEntregueAOA - p1.Valor_Liquido_Com_imposto, 4)
        p1.Valor_JaLiquidado = DEFINIR_PRECISAO_DECIMAL(p1.ValorEntregueAOA - Math.Max(p1.ValorTrocoEmMoedaNacional, 0), 4)

        Dim NumeroPorExtensoRELATORIOs2 As New NumeroPorExtensoRELATORIO
        ' Spells out 2090 with the currency code AOA.
        p1.Valor_Liquido_Extenso = NumeroPorExtensoRELATORIOs2.CONVERTER_PARA_EXTENSO(p1.Valor_Liquido_Com_imposto, p1.CodigoDaMoedaDoDocumento)

        Return p1
    End Function

End Class
