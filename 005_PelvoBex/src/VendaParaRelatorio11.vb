' Loads one sale by its code from tb03VendasMercadoria and turns it into a VendaParaRelatorio11
' for a printed report. The shared BUSCAR_UMA_VENDA opens an OleDb connection, reads a fixed
' column list by position and copies the values into properties. It then derives the currency
' amounts, totals, discounts, change, settled amount and the net amount in words. These steps run
' in a fixed order because later values are built from earlier ones. When the code is "0", empty
' or "VAZIO", the same arithmetic runs on literal values, with no database access.
Imports Torvalor

''' <summary>
''' Holds columns copied from the sale row alongside values computed from them; these are plain
''' auto-properties, so nothing recomputes the derived ones if a caller later changes a stored one.
''' </summary>
Public Class VendaParaRelatorio11

    Public Property Nome_Cliente As String
    Public Property CodigoCliente As String

    'Esta é a data em que foi efectuado o documento
    Public Property DataVenda As Date


    ''' <summary>
    ''' Not read from the table: set to DataVenda plus Prazo_em_dias, e.g. a sale on the 1st with 30
    ''' days gives the 31st.
    ''' </summary>
    Public Property DataPrazoFinalDivida As Date ' Data_Point_Prazo

    Public Property Username As String
    Public Property Hora_Venda As Integer
    Public Property Minuto_Venda As Integer
    ''' <summary>
    ''' Filled from the CodigoDoDocumentoNoSaft column.
    ''' </summary>
    Public Property NumeroDaFacturaAGT As String
    Public Property NifDoCliente As String
    Public Property TelefoneDoCliente As String
    ''' <summary>
    ''' Empty string when the stored reason is "Nenhum" in any letter case, otherwise the stored
    ''' text.
    ''' </summary>
    Public Property Motivo_da_Isencao As String
    ''' <summary>
    ''' Filled from NomeCompletoDoUtilizador, while Username comes from the Username column.
    ''' </summary>
    Public Property Nome_do_Atendente As String
    Public Property Valor_Total_Sem_imposto As Double
    'Comprados que tem IVA
    Public Property ValorTributavel As Double
    'Comprados que não tem IVA
    Public Property ValorNaoTributavel As Double
    Public Property Valor_Total_IVA As Double
    ''' <summary>
    ''' Derived as Valor_Total_Sem_imposto plus Valor_Total_IVA; no column feeds it.
    ''' </summary>
    Public Property Valor_Total_Com_imposto As Double
    Public Property Valor_Desconto_Comercial As Double
    Public Property Valor_Desconto_Financeiro As Double

    'Este é o desconto ou modificação["Soma do desconto comercial com o financeiro"]
    Public Property Valor_Desconto_Global As Double
    Public Property Valor_Liquido_sem_imposto As Double
    ''' <summary>
    ''' Derived as the total with tax minus Valor_Desconto_Global.
    ''' </summary>
    Public Property Valor_Liquido_Com_imposto As Double
    ''' <summary>
    ''' Words for Valor_Liquido_Com_imposto, produced by NumeroPorExtensoRELATORIO in the document's
    ''' currency.
    ''' </summary>
    Public Property Valor_Liquido_Extenso As String
    Public Property Valor_Caixa As Double
    Public Property Valor_Adiantado As Double
    Public Property Valor_Banco As Double

    'Esta é a quantidade de dinheiro(Kwanza) que o cliente entregou para pagar o produto
    Public Property ValorEntregueAOA As Double

    'Esta é a quantidade de dinheiro(Dollar Americano) que o cliente entregou para pagar o produto
    Public Property ValorEntregueUSD As Double


    'Este é o Valor exacto do troco a ser entregue ao cliente em moeda Nacional
    Public Property ValorTrocoEmMoedaNacional As Double

    Public Property Valor_JaLiquidado As Double
    ''' <summary>
    ''' Filled from the ValorCliente column.
    ''' </summary>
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
    ''' True only when EstadoDoDocumento is "A" in either case.
    ''' </summary>
    Public Property EstaAnulado As Boolean
    Public Property Segundo As String
    ''' <summary>
    ''' Only the database path sets this, from the EnderecoDeDescargaXML column via
    ''' Lanrobex.EnderecoAGT.CONVERTER_DE_XML_PARA_AGT.
    ''' </summary>
    Public Property EnderecoDeDescarga As Lanrobex.EnderecoAGT
    Public Property CodigoDaMoedaDoDocumento As String
    Public Property CodigoDaMoedaPadrao As String
    ''' <summary>
    ''' Starts as "USD" and is replaced by the document's own currency code whenever that code is
    ''' not AOA.
    ''' </summary>
    Public Property CodigoDaMoedaEstrangeira As String
    Public Property TaxaDeCambio As Double
    Public Property RetencaoNaFonte As Double
    Public Property VendaEmMoedaEstrangeira As Boolean
    Public Property FizemosEntregaAoDomicilio As Boolean




    ''' <summary>
    ''' Shared, so no instance is needed. A Nothing argument equals "" under VB string comparison,
    ''' so it takes the literal branch.
    ''' </summary>
    Public Shared Function BUSCAR_UMA_VENDA(ByVal Codigo_da_Venda50 As String) As VendaParaRelatorio11

        ' UCase lets "vazio" or "Vazio" match as well; all three tests must pass to query the
        ' database.
        If Codigo_da_Venda50 <> "0" And Codigo_da_Venda50 <> "" And UCase(Codigo_da_Venda50) <> "VAZIO" Then

            Dim CONEXAO As New OleDb.OleDbConnection
            Dim COMANDO As New OleDb.OleDbCommand

            CONEXAO.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            ' Opened before Try, so a failed Open leaves nothing to close; the Finally below
            ' closes the connection after the Return as well.
            CONEXAO.Open()
            Try


            ' Order matters: every DADOS(n) below reads by position, so inserting a column here
            ' shifts all later indexes. For example, CodigoMoeda is position 34 and TaxaDeCambio
            ' is 35.
            Dim ListaDeAtributos As String = "CodigoCliente, NomeCliente, ValorVenda, ValorTributaval, DataRegistoDiario," & _
            "PrazoEmDias, Username, ValorCliente, ValorCaixa, ValorBanco," & _
            "DescontoComercial, DescontoFinanceiro, ValorLiquidoEntregue, NumeroDePrestacoes, ImpostoDeConsumo," & _
            "Hora, Minuto, EstadoDoDocumento, ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador, Segundo, TipoDeEmissao, NifDoCliente, TelefoneDoCliente, CodigoDoDocumentoNoSaft," & _
            "NomeCompletoDoUtilizador, MotivoDaIsencao, QuatroDigitosDoHash, DataDaEntrega, EnderecoDeDescargaXML, MoradaDoCliente, OrigemDoDocumento, CodigoMoeda, TaxaDeCambio, LocalDeEntregaDosprodutos"


            Dim Condicao As String = " WHERE CodigoVenda = ?"

            Dim ComandoParaExecutar As String = "SELECT " & ListaDeAtributos & " FROM tb03VendasMercadoria" & Condicao + ""

            COMANDO.CommandText = ComandoParaExecutar
            COMANDO.CommandType = CommandType.Text
            COMANDO.Connection = CONEXAO
            ' OleDb binds parameters by position and ignores their names, so this first parameter
            ' fills the single ? in the WHERE clause.
            COMANDO.Parameters.AddWithValue("@CodigoVenda", Codigo_da_Venda50)

            Dim DADOS As OleDb.OleDbDataReader
            DADOS = COMANDO.ExecuteReader

            ' Only the first matching row is read; any further rows for the same code are ignored.
            DADOS.Read()

            Dim venda As New VendaParaRelatorio11
            ' Values come out of the reader as Object and are converted implicitly. A NULL column
            ' arrives as DBNull, which does not convert to String, Double or Date.
            venda.CodigoCliente = DADOS(0)
            venda.Nome_Cliente = DADOS(1)
            venda.Valor_Total_Sem_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(DADOS(2), 4)
            venda.ValorTributavel = Converter.DEFINIR_PRECISAO_DECIMAL(DADOS(3), 4)
            ' Not a column: the untaxed part is the pre-tax total minus the taxable part, e.g.
            ' 2000 - 200 = 1800.
            venda.ValorNaoTributavel = Converter.DEFINIR_PRECISAO_DECIMAL(venda.Valor_Total_Sem_imposto - venda.ValorTributavel, 4)
            venda.DataVenda = DADOS(4)
            venda.Prazo_em_dias = DADOS(5)
            venda.Username = DADOS(6)
            venda.Valor_a_prazo = DADOS(7)
            venda.Valor_Caixa = DADOS(8)
            venda.Valor_Banco = DADOS(9)
            venda.Valor_Desconto_Comercial = Converter.DEFINIR_PRECISAO_DECIMAL(DADOS(10), 4)
            venda.Valor_Desconto_Financeiro = DADOS(11)
            ' Kept local because the currency test below decides whether it is the AOA or the
            ' foreign amount.
            Dim Valor_Liquido_Entregue As Double = Converter.DEFINIR_PRECISAO_DECIMAL(DADOS(12), 4)
            venda.Numero_de_prestacoes = DADOS(13)
            venda.Valor_Total_IVA = Converter.DEFINIR_PRECISAO_DECIMAL(DADOS(14), 4)
            venda.Hora_Venda = DADOS(15)
            venda.Minuto_Venda = DADOS(16)
            venda.EstadoDoDocumento = DADOS(17)
            venda.Valor_Adiantado = Converter.DEFINIR_PRECISAO_DECIMAL(DADOS(18), 4)
            venda.DataUltimaModificacao = DADOS(19)
            venda.MotivoUltimaModificacao = DADOS(20)
            venda.UsuarioUltimaModificacao = DADOS(21)
            venda.Segundo = DADOS(22)
            venda.TipoDeEmissao = DADOS(23)
            venda.NifDoCliente = DADOS(24)
            venda.TelefoneDoCliente = DADOS(25)
            venda.NumeroDaFacturaAGT = DADOS(26)

            venda.Nome_do_Atendente = DADOS(27)
            Dim MotivoDaIsencao As String = DADOS(28)
            venda.QuatroDigitosDoHash = DADOS(29)
            venda.DataEntregaProduto = DADOS(30)
            ' Untyped local holding the raw column value, handed as-is to the address converter.
            Dim EnderecoDeDescargaXML = DADOS(31)
            venda.MoradaDoCLiente = DADOS(32)
            venda.OrigemDoDocumento = DADOS(33)
            venda.CodigoDaMoedaDoDocumento = DADOS(34)
            venda.TaxaDeCambio = Converter.DEFINIR_PRECISAO_DECIMAL(DADOS(35), 4)
            Dim LocalDeEntregaDosprodutos As String = DADOS(36)
            ' Only the exact text ALI or ALÍ, in any case, counts as home delivery; anything else,
            ' including padded text, gives False.
            venda.FizemosEntregaAoDomicilio = UCase(LocalDeEntregaDosprodutos) = "ALI" Or UCase(LocalDeEntregaDosprodutos) = "ALÍ"


            If UCase(venda.EstadoDoDocumento) = "A" Then
                venda.EstaAnulado = True
            Else
                venda.EstaAnulado = False
            End If

            Dim Endereco As New Lanrobex.EnderecoAGT

            venda.EnderecoDeDescarga = Lanrobex.EnderecoAGT.CONVERTER_DE_XML_PARA_AGT(EnderecoDeDescargaXML)

            If UCase(MotivoDaIsencao) <> UCase("Nenhum") Then

                venda.Motivo_da_Isencao = MotivoDaIsencao

            Else

                venda.Motivo_da_Isencao = ""

            End If

            ' Both codes are reset for every sale before the currency test overrides the foreign
            ' one.
            venda.CodigoDaMoedaPadrao = "AOA"
            venda.CodigoDaMoedaEstrangeira = "USD"

            ' Any code other than AOA is foreign. The handed amount is in that currency and is
            ' multiplied by the rate. For example, 100 handed at rate 850 gives 85000 AOA and
            ' ValorEntregueUSD 100, even when the code is not USD.
            If UCase(venda.CodigoDaMoedaDoDocumento) <> "AOA" Then

                venda.ValorEntregueAOA = Valor_Liquido_Entregue * venda.TaxaDeCambio
                venda.ValorEntregueUSD = Valor_Liquido_Entregue

                venda.CodigoDaMoedaEstrangeira = venda.CodigoDaMoedaDoDocumento
                venda.VendaEmMoedaEstrangeira = True
            Else

                venda.ValorEntregueAOA = Valor_Liquido_Entregue
                ' Double division, so a rate of 0 yields Infinity, or NaN when nothing was handed,
                ' rather than an exception.
                venda.ValorEntregueUSD = Valor_Liquido_Entregue / venda.TaxaDeCambio
                venda.VendaEmMoedaEstrangeira = False

            End If

            venda.DataPrazoFinalDivida = venda.DataVenda.AddDays(venda.Prazo_em_dias)
            ' Order is required: the total with tax feeds the net with tax, which feeds the
            ' change, which feeds the settled amount.
            venda.Valor_Total_Com_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(venda.Valor_Total_Sem_imposto + venda.Valor_Total_IVA, 4)
            venda.Valor_Desconto_Global = Converter.DEFINIR_PRECISAO_DECIMAL(venda.Valor_Desconto_Comercial + venda.Valor_Desconto_Financeiro, 4)
            venda.Valor_Liquido_Com_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(venda.Valor_Total_Com_imposto - venda.Valor_Desconto_Global, 4)
            ' The whole global discount comes off the pre-tax total too, e.g. 2000 - 110 = 1890.
            venda.Valor_Liquido_sem_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(venda.Valor_Total_Sem_imposto - venda.Valor_Desconto_Global, 4)
            ' Negative when less than the net total was handed, e.g. 20 handed against 2090 gives
            ' -2070.
            venda.ValorTrocoEmMoedaNacional = Converter.DEFINIR_PRECISAO_DECIMAL(venda.ValorEntregueAOA - venda.Valor_Liquido_Com_imposto, 4)
            ' Handed minus the change given back: when less than the net total was handed (an FT
            ' paid later), only what was handed is settled, e.g. 20 handed against 2090 settles 20.
            venda.Valor_JaLiquidado = Converter.DEFINIR_PRECISAO_DECIMAL((venda.ValorEntregueAOA - Math.Max(venda.ValorTrocoEmMoedaNacional, 0)), 4)


            Dim Conversor As New NumeroPorExtensoRELATORIO

            ' The words are built from the net total with tax, after discounts, in the document's
            ' currency.
            venda.Valor_Liquido_Extenso = Conversor.CONVERTER_PARA_EXTENSO(venda.Valor_Liquido_Com_imposto, venda.CodigoDaMoedaDoDocumento)

            Return venda

            Finally
                ' Runs both after the Return above and when any step throws, so the connection is
                ' released on every path.
                CONEXAO.Close()
            End Try

        Else

            ' Same fields as the database path, but from literals. Totals trace as 2000 + 200 =
            ' 2200 with tax, discounts 10 + 100 = 110, and net 2090 with tax and 1890 without.
            Dim venda As New VendaParaRelatorio11
            venda.CodigoCliente = "0"
            venda.Nome_Cliente = "Carlos Alberto Sousa"
            venda.Valor_Total_Sem_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(2000, 4)
            venda.ValorTributavel = Converter.DEFINIR_PRECISAO_DECIMAL(200, 4)
            venda.ValorNaoTributavel = Converter.DEFINIR_PRECISAO_DECIMAL(venda.Valor_Total_Sem_imposto - venda.ValorTributavel, 4)
            venda.DataVenda = Now.Date
            venda.Prazo_em_dias = 1
            venda.Valor_a_prazo = 200
            venda.Valor_Caixa = 2000
            venda.Valor_Banco = 0
            venda.Valor_Desconto_Comercial = Converter.DEFINIR_PRECISAO_DECIMAL(10, 4)
            venda.Valor_Desconto_Financeiro = 100
            Dim Valor_Liquido_Entregue As Double = Converter.DEFINIR_PRECISAO_DECIMAL(20, 4)
            venda.Numero_de_prestacoes = 1
            venda.Valor_Total_IVA = Converter.DEFINIR_PRECISAO_DECIMAL(200, 4)
            venda.Hora_Venda = 10
            venda.Minuto_Venda = 14
            ' The number becomes the text "18", which is not "A", so EstaAnulado ends False.
            venda.EstadoDoDocumento = 18
            venda.Valor_Adiantado = Converter.DEFINIR_PRECISAO_DECIMAL(0, 4)
            venda.DataUltimaModificacao = Now.Date
            venda.MotivoUltimaModificacao = "ddddddddddddd"
            venda.UsuarioUltimaModificacao = "0"
            venda.Segundo = 10
            venda.TipoDeEmissao = "FR"
            venda.NifDoCliente = "0000000000"
            venda.TelefoneDoCliente = "00000000000"
            venda.NumeroDaFacturaAGT = "FR 2022/001"
            venda.Nome_do_Atendente = "xxxxxxxxxxxxxxxxxxxxx"
            Dim MotivoDaIsencao As String = "xxxxxxxxxxxxx"
            venda.QuatroDigitosDoHash = "1234"
            venda.DataEntregaProduto = Now.Date
            ' Never converted here, so EnderecoDeDescarga stays Nothing on this path.
            Dim EnderecoDeDescargaXML As Object = "Vazio"
            venda.MoradaDoCLiente = "xxxxxxxxxxxxxx"
            venda.OrigemDoDocumento = "M"
            ' AOA with rate 1 takes the national branch, giving 20 in both ValorEntregueAOA and
            ' ValorEntregueUSD.
            venda.CodigoDaMoedaDoDocumento = "AOA"
            venda.TaxaDeCambio = Converter.DEFINIR_PRECISAO_DECIMAL(1, 4)
            Dim LocalDeEntregaDosprodutos As String = "xxxxxxxxxxxxxxxx"
            venda.FizemosEntregaAoDomicilio = UCase(LocalDeEntregaDosprodutos) = "ALI" Or UCase(LocalDeEntregaDosprodutos) = "ALÍ"


            If UCase(venda.EstadoDoDocumento) = "A" Then
                venda.EstaAnulado = True
            Else
                venda.EstaAnulado = False
            End If

            If UCase(MotivoDaIsencao) <> UCase("Nenhum") Then

                venda.Motivo_da_Isencao = MotivoDaIsencao

            Else

                venda.Motivo_da_Isencao = ""

            End If

            venda.CodigoDaMoedaPadrao = "AOA"
            venda.CodigoDaMoedaEstrangeira = "USD"

            If UCase(venda.CodigoDaMoedaDoDocumento) <> "AOA" Then

                venda.ValorEntregueAOA = Valor_Liquido_Entregue * venda.TaxaDeCambio
                venda.ValorEntregueUSD = Valor_Liquido_Entregue

                venda.CodigoDaMoedaEstrangeira = venda.CodigoDaMoedaDoDocumento
                venda.VendaEmMoedaEstrangeira = True

            Else

                venda.ValorEntregueAOA = Valor_Liquido_Entregue
                venda.ValorEntregueUSD = Valor_Liquido_Entregue / venda.TaxaDeCambio
                venda.VendaEmMoedaEstrangeira = False

            End If

            venda.DataPrazoFinalDivida = venda.DataVenda.AddDays(venda.Prazo_em_dias)
            venda.Valor_Total_Com_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(venda.Valor_Total_Sem_imposto + venda.Valor_Total_IVA, 4)
            venda.Valor_Desconto_Global = Converter.DEFINIR_PRECISAO_DECIMAL(venda.Valor_Desconto_Comercial + venda.Valor_Desconto_Financeiro, 4)
            venda.Valor_Liquido_Com_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(venda.Valor_Total_Com_imposto - venda.Valor_Desconto_Global, 4)
            venda.Valor_Liquido_sem_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(venda.Valor_Total_Sem_imposto - venda.Valor_Desconto_Global, 4)
            ' With 20 handed and a net of 2090 this is -2070, and Math.Max then keeps the settled
            ' amount at the full 20 handed.
            venda.ValorTrocoEmMoedaNacional = Converter.DEFINIR_PRECISAO_DECIMAL(venda.ValorEntregueAOA - venda.Valor_Liquido_Com_imposto, 4)
            venda.Valor_JaLiquidado = Converter.DEFINIR_PRECISAO_DECIMAL((venda.ValorEntregueAOA - Math.Max(venda.ValorTrocoEmMoedaNacional, 0)), 4)


            Dim Conversor As New NumeroPorExtensoRELATORIO

            ' Converts 2090 in AOA, the net total with tax traced above.
            venda.Valor_Liquido_Extenso = Conversor.CONVERTER_PARA_EXTENSO(venda.Valor_Liquido_Com_imposto, venda.CodigoDaMoedaDoDocumento)

            Return venda

        End If

    End Function

End Class
