' Loads one service sale by its code from the tb011VendasServicos table through OleDb and turns it
' into a flat object of printable fields for a receipt-style report. The single shared function
' reads the raw columns by position. It then derives the non-taxable amount, the totals with tax,
' the combined discount, the net amounts, the change, the settled amount, the due date and the net
' amount in words. The delivered amount is split into a national (AOA) figure and a foreign figure
' using the stored exchange rate, depending on the document's currency code. When the code given
' is "0", empty or "VAZIO", the database is not touched and a fixed sample sale goes through the
' same derivations.
Imports Torvalor

''' <summary>
''' Holds one sale's values ready for a report; in the shown code every property is filled by
''' BUSCAR_UMA_VENDA and nothing is written back to the database.
''' </summary>
Public Class VendaServicoParaRelatorioBILHETE

    Public Property Nome_Cliente As String
    Public Property CodigoCliente As String
    Public Property DataVenda As Date
    Public Property DataPrazoFinalDivida As Date
    Public Property Username As String
    Public Property Hora_Venda As Integer
    Public Property Minuto_Venda As Integer
    Public Property NumeroDaFacturaAGT As String
    Public Property NifDoCliente As String
    Public Property TelefoneDoCliente As String
    Public Property Motivo_da_Isencao As String
    Public Property Nome_do_Atendente As String
    Public Property Valor_Total_Sem_imposto As Double
    Public Property ValorTributavel As Double
    ''' <summary>
    ''' Not read from the table: it is the total without tax minus the taxable value, e.g. 2000 -
    ''' 200 = 1800.
    ''' </summary>
    Public Property ValorNaoTributavel As Double
    Public Property Valor_Total_IVA As Double
    ''' <summary>
    ''' Derived as the total without tax plus the total IVA, e.g. 2000 + 200 = 2200.
    ''' </summary>
    Public Property Valor_Total_Com_imposto As Double
    Public Property Valor_Desconto_Comercial As Double
    Public Property Valor_Desconto_Financeiro As Double
    ''' <summary>
    ''' Sum of the commercial and financial discounts, subtracted from both gross totals to get the
    ''' two net values.
    ''' </summary>
    Public Property Valor_Desconto_Global As Double
    Public Property Valor_Liquido_sem_imposto As Double  'Valor sem iva (Nao esta a ser usado em lada ) 09/10/2020
    Public Property Valor_Liquido_Com_imposto As Double  'Valor com iva
    Public Property Valor_Liquido_Extenso As String
    Public Property Valor_Caixa As Double
    Public Property Valor_Adiantado As Double
    Public Property Valor_Banco As Double
    Public Property ValorEntregueAOA As Double
    ''' <summary>
    ''' When the document currency is not AOA this holds the amount in that currency, whatever its
    ''' code, not necessarily dollars.
    ''' </summary>
    Public Property ValorEntregueUSD As Double
    ''' <summary>
    ''' Negative when less than the net total with tax was delivered.
    ''' </summary>
    Public Property ValorTrocoEmMoedaNacional As Double
    Public Property Valor_JaLiquidado As Double
    Public Property Valor_a_prazo As Double
    Public Property Prazo_em_dias As Integer
    Public Property Numero_de_prestacoes As Integer
    Public Property TipoDeEmissao As String
    Public Property QuatroDigitosDoHash As String
    Public Property OrigemDoDocumento As String
    Public Property MoradaDoCLiente As String 'Nao se usa MORADA DE ENTREGA DO produto. 22/08/2021
    Public Property DataEntregaProduto As Date
    Public Property DataUltimaModificacao As String
    Public Property MotivoUltimaModificacao As String      '06/11/2020 Fizemos alteracao do codigo para receber dadoos de documento anulado usando esta variavel
    Public Property UsuarioUltimaModificacao As String
    Public Property EstadoDoDocumento As String
    Public Property EstaAnulado As Boolean        '06/11/2020 Fizemos alteracao do codigo para receber dadoos de documento anulado usando esta variavel
    Public Property Segundo As String
    ''' <summary>
    ''' The sample branch never sets this, so it stays Nothing there.
    ''' </summary>
    Public Property EnderecoDeDescarga As Lanrobex.EnderecoAGT
    Public Property CodigoDaMoedaDoDocumento As String
    Public Property CodigoDaMoedaPadrao As String
    Public Property CodigoDaMoedaEstrangeira As String
    Public Property TaxaDeCambio As Double
    Public Property RetencaoNaFonte As Double
    Public Property VendaEmMoedaEstrangeira As Boolean
    Public Property FizemosEntregaAoDomicilio As Boolean
    Public Property ObservacaoGeralDaFactura1 As String
    Public Property ObservacaoGeralDaFactura2 As String
    Public Property CodigoDocumentoDeOrigem As String
    Public Property CodigoDocumentoDeOrigemAGT As String

    ''' <summary>
    ''' Builds and returns a new object on each call. The code is compared as a string, and VB
    ''' treats Nothing as equal to "", so a Nothing code also yields the sample. The connection is
    ''' opened before the Try, so a failing Open throws without reaching Finally; once open, Finally
    ''' closes it on Return or on any error.
    ''' </summary>
    Public Shared Function BUSCAR_UMA_VENDA(ByVal Codigo_da_Venda50 As String) As VendaServicoParaRelatorioBILHETE


        Dim Campos_1 As String = ""
        Dim Coluna_com_filtro As String = ""
        Dim Valor_do_filtro As String = ""

        Dim Filtros As String = ""
        Dim Sql_command As String = ""

        ' "VAZIO" matches in any letter case, while "0" and "" must match exactly, so a code such
        ' as " 0" still goes to the database.
        If Codigo_da_Venda50 <> "0" And Codigo_da_Venda50 <> "" And UCase(Codigo_da_Venda50) <> "VAZIO" Then
            Dim Tabela As String = "tb011VendasServicos"

            Dim Reader As OleDb.OleDbDataReader

            Dim Objecto As OleDb.OleDbCommand
            Dim Conexao_com_o_banco As OleDb.OleDbConnection
            Conexao_com_o_banco = New OleDb.OleDbConnection
            Objecto = New OleDb.OleDbCommand
            Conexao_com_o_banco.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            Conexao_com_o_banco.Open()
            Try

            ' Every Reader(n) index below depends on this column order; inserting or moving a
            ' column here means shifting each index that follows it.
            Campos_1 = "CodigoCliente, NomeCliente, ValorVenda, ValorTributaval, DataRegistoDiario," _
                         & "PrazoEmDias, ValorCliente, ValorCaixa, ValorBanco," _
                         & "DescontoComercial, DescontoFinanceiro, ValorLiquidoEntregue, NumeroDePrestacoes, ImpostoDeConsumo," _
                         & "Hora, Minuto, EstadoDoDocumento, ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador, Segundo, TipoDeEmissao, NifDoCliente, TelefoneDoCliente, CodigoDoDocumentoNoSaft," _
                         & "NomeCompletoDoUtilizador, MotivoDaIsencao, QuatroDigitosDoHash, DataDaEntrega, EnderecoDeDescargaXML, MoradaDoCliente, OrigemDoDocumento, CodigoMoeda, TaxaDeCambio, LocalDeEntregaDosprodutos, CodigoDaPreFactura, CodigoDaPreFacturaAGT, Aux1, Aux2"

            Coluna_com_filtro = "CodigoVendaServico"
            Valor_do_filtro = Codigo_da_Venda50

            ' OleDb binds ? placeholders by position, so the name given to AddWithValue is ignored
            ' and only the order of added parameters matters; the sale code travels as a
            ' parameter, never inside the SQL text.
            Filtros = " WHERE " & Coluna_com_filtro & " = ?"

            Sql_command = "SELECT " & Campos_1 & " FROM " & Tabela & "" & Filtros & ""

            Objecto.CommandText = Sql_command
            Objecto.Parameters.AddWithValue("?", Valor_do_filtro)

            Objecto.CommandType = CommandType.Text

            Objecto.Connection = Conexao_com_o_banco

            Reader = Objecto.ExecuteReader

            Dim enderecos As Object
            Dim Entregamos_ao_domicilio As String
            Dim Motivo_da_isencao As String
            Dim Descarga As Lanrobex.EnderecoAGT
            Dim conversor_numero_por_extenso As NumeroPorExtensoRELATORIO

            ' Only the first matching row is read.
            Reader.Read()

            Dim Svd As New VendaServicoParaRelatorioBILHETE

            Svd.CodigoCliente = Reader(0)

            Svd.Nome_Cliente = Reader(1)

            Svd.Valor_Total_Sem_imposto = Converter.DEFINIR_PRECISAO_DECIMAL((Reader(2)), 4)

            Svd.ValorTributavel = Converter.DEFINIR_PRECISAO_DECIMAL((Reader(3)), 4)

            ' Worked through the same numbers as the sample: 2000 without tax, 200 taxable, 1800
            ' not taxable.
            Svd.ValorNaoTributavel = Converter.DEFINIR_PRECISAO_DECIMAL((Svd.Valor_Total_Sem_imposto - Svd.ValorTributavel), 4)

            Svd.DataVenda = Reader(4)
            Svd.Prazo_em_dias = Reader(5)

            Svd.Valor_a_prazo = Reader(6)
            Svd.Valor_Caixa = Reader(7)
            Svd.Valor_Banco = Reader(8)

            Svd.Valor_Desconto_Comercial = Converter.DEFINIR_PRECISAO_DECIMAL((Reader(9)), 4)
            Svd.Valor_Desconto_Financeiro = Reader(10)

            ' Kept local because it is the amount handed over in the document's currency; it only
            ' feeds the AOA and foreign delivered amounts below.
            Dim valor_entregue As Double = Converter.DEFINIR_PRECISAO_DECIMAL((Reader(11)), 4)

            Svd.Numero_de_prestacoes = Reader(12)
            Svd.Valor_Total_IVA = Converter.DEFINIR_PRECISAO_DECIMAL((Reader(13)), 4)
            Svd.Hora_Venda = Reader(14)
            Svd.Minuto_Venda = Reader(15)

            Svd.EstadoDoDocumento = Reader(16)

            Svd.Valor_Adiantado = Converter.DEFINIR_PRECISAO_DECIMAL((Reader(17)), 4)

            Svd.DataUltimaModificacao = Reader(18)
            Svd.MotivoUltimaModificacao = Reader(19)
            Svd.UsuarioUltimaModificacao = Reader(20)
            Svd.Segundo = Reader(21)
            Svd.TipoDeEmissao = Reader(22)
            Svd.NifDoCliente = Reader(23)
            Svd.TelefoneDoCliente = Reader(24)

            Svd.NumeroDaFacturaAGT = Reader(25)

            Svd.Nome_do_Atendente = Reader(26)

            ' Held in a local until the "NENHUM" check below decides what the report gets.
            Motivo_da_isencao = Reader(27)
            Svd.QuatroDigitosDoHash = Reader(28)
            Svd.DataEntregaProduto = Reader(29)

            ' Raw address column value, converted to an address object further down.
            enderecos = Reader(30)

            Svd.MoradaDoCLiente = Reader(31)
            Svd.OrigemDoDocumento = Reader(32)
            Svd.CodigoDaMoedaDoDocumento = Reader(33)
            Svd.TaxaDeCambio = Converter.DEFINIR_PRECISAO_DECIMAL((Reader(34)), 4)
            Entregamos_ao_domicilio = Reader(35)
            Svd.CodigoDocumentoDeOrigem = Reader(36)
            Svd.CodigoDocumentoDeOrigemAGT = Reader(37)
            Svd.ObservacaoGeralDaFactura1 = Reader(38)
            Svd.ObservacaoGeralDaFactura2 = Reader(39)

            ' Matches either spelling, with or without the accent, in any letter case; any other
            ' value, including empty, gives False.
            If UCase(Entregamos_ao_domicilio) = "ALI" Or UCase(Entregamos_ao_domicilio) = "ALÍ" Then
                Svd.FizemosEntregaAoDomicilio = True
            Else
                Svd.FizemosEntregaAoDomicilio = False
            End If

            ' Only the state "A", in any letter case, marks the document as cancelled.
            If UCase(Svd.EstadoDoDocumento) = "A" Then  '06/11/2020 Acresentei esta linha
                Svd.EstaAnulado = True
            Else
                Svd.EstaAnulado = False  '06/11/2020 Acresentei esta linha
            End If

            Descarga = New Lanrobex.EnderecoAGT
            ' Converts the raw column read earlier into the address object the report uses.
            Svd.EnderecoDeDescarga = Lanrobex.EnderecoAGT.CONVERTER_DE_XML_PARA_AGT(enderecos)

            ' "NENHUM" in any case becomes an empty string, so the report shows no exemption
            ' reason.
            If UCase(Motivo_da_isencao) <> "NENHUM" Then
                Svd.Motivo_da_Isencao = Motivo_da_isencao
            Else
                Svd.Motivo_da_Isencao = ""
            End If

            ' Defaults; the foreign code is replaced below when the document is not in AOA.
            Svd.CodigoDaMoedaPadrao = "AOA"
            Svd.CodigoDaMoedaEstrangeira = "USD"

            ' Foreign document: 10 delivered at a rate of 850 gives AOA 8500 and foreign 10. AOA
            ' document: 8500 delivered at 850 gives foreign 10. A rate of zero on an AOA document
            ' makes the Double division return infinity or NaN rather than throw.
            If UCase(Svd.CodigoDaMoedaDoDocumento) <> "AOA" Then 'Estamos a emitir um dcumento em moeda estrangeira
                Svd.ValorEntregueAOA = valor_entregue * Svd.TaxaDeCambio
                Svd.ValorEntregueUSD = valor_entregue
                Svd.CodigoDaMoedaEstrangeira = Svd.CodigoDaMoedaDoDocumento
                Svd.VendaEmMoedaEstrangeira = True
            Else
                Svd.ValorEntregueAOA = valor_entregue
                Svd.ValorEntregueUSD = valor_entregue / Svd.TaxaDeCambio
                Svd.VendaEmMoedaEstrangeira = False
            End If

            ' Sale date plus the term in days, so a term of 0 gives the sale date itself.
            Svd.DataPrazoFinalDivida = Svd.DataVenda.AddDays(Svd.Prazo_em_dias)

            Svd.Valor_Total_Com_imposto = Converter.DEFINIR_PRECISAO_DECIMAL((Svd.Valor_Total_Sem_imposto + Svd.Valor_Total_IVA), 4)

            Svd.Valor_Desconto_Global = Converter.DEFINIR_PRECISAO_DECIMAL((Svd.Valor_Desconto_Comercial + Svd.Valor_Desconto_Financeiro), 4)

            ' With the sample values, 2200 - 110 = 2090.
            Svd.Valor_Liquido_Com_imposto = Converter.DEFINIR_PRECISAO_DECIMAL((Svd.Valor_Total_Com_imposto - Svd.Valor_Desconto_Global), 4)

            ' With the sample values, 2000 - 110 = 1890.
            Svd.Valor_Liquido_sem_imposto = Converter.DEFINIR_PRECISAO_DECIMAL((Svd.Valor_Total_Sem_imposto - Svd.Valor_Desconto_Global), 4) ' 09/10/2020

            ' Positive means change is due; e.g. 2500 delivered against 2090 gives 410, and the
            ' settled amount is then 2500 - 410 = 2090.
            Svd.ValorTrocoEmMoedaNacional = Converter.DEFINIR_PRECISAO_DECIMAL((Svd.ValorEntregueAOA - Svd.Valor_Liquido_Com_imposto), 4)

            ' Delivered minus the change given back: when less than the net total was delivered,
            ' only what was delivered is settled. In the sample this is 20 - 0 = 20.
            Svd.Valor_JaLiquidado = Converter.DEFINIR_PRECISAO_DECIMAL((Svd.ValorEntregueAOA - Math.Max(Svd.ValorTrocoEmMoedaNacional, 0)), 4)

            conversor_numero_por_extenso = New NumeroPorExtensoRELATORIO

            ' The words are built from the net total with tax, after discounts, in the document's
            ' currency code.
            Svd.Valor_Liquido_Extenso = conversor_numero_por_extenso.CONVERTER_PARA_EXTENSO(Svd.Valor_Liquido_Com_imposto, Svd.CodigoDaMoedaDoDocumento)

            Return Svd
            Finally
                ' Runs after the Return above as well as on exceptions.
                Conexao_com_o_banco.Close()
            End Try

        Else

            ' Sample branch: fixed values run through the same derivations as the database path;
            ' the address, observation and origin document fields are left Nothing.
            Dim Svd As New VendaServicoParaRelatorioBILHETE
            Svd.CodigoCliente = "0"
            Svd.Nome_Cliente = "Ana Exemplo Costa"
            Svd.Valor_Total_Sem_imposto = Converter.DEFINIR_PRECISAO_DECIMAL(2000, 4)
            Svd.ValorTributavel = Converter.DEFINIR_PRECISAO_DECIMAL(200, 4)
            Svd.ValorNaoTributavel = Converter.DEFINIR_PRECISAO_DECIMAL((Svd.Valor_Total_Sem_imposto - Svd.ValorTributavel), 4)
            ' The due date becomes tomorrow because the term below is 1 day.
            Svd.DataVenda = Now.Date.Date
            Svd.Prazo_em_dias = 1
            Svd.Valor_a_prazo = 200
            Svd.Valor_Caixa = 2000
            Svd.Valor_Banco = 0
            Svd.Valor_Desconto_Comercial = Converter.DEFINIR_PRECISAO_DECIMAL(10, 4)
            Svd.Valor_Desconto_Financeiro = 100
            ' Against a net total of 2090 this makes the change 20 - 2090 = -2070.
            Dim valor_entregue As Double = Converter.DEFINIR_PRECISAO_DECIMAL(20, 4)
            Svd.Numero_de_prestacoes = 1
            Svd.Valor_Total_IVA = Converter.DEFINIR_PRECISAO_DECIMAL(200, 4)
            Svd.Hora_Venda = 10
            Svd.Minuto_Venda = 14
            ' The number is stored as the text "18", which is not "A", so the sample is not marked
            ' as cancelled.
            Svd.EstadoDoDocumento = 18
            Svd.Valor_Adiantado = Converter.DEFINIR_PRECISAO_DECIMAL(0, 4)
            Svd.DataUltimaModificacao = Now.Date
            Svd.MotivoUltimaModificacao = "ddddddddddddd"
            Svd.UsuarioUltimaModificacao = "0"
            Svd.Segundo = 10
            Svd.TipoDeEmissao = "FR"
            Svd.NifDoCliente = "0000000000"
            Svd.TelefoneDoCliente = "00000000000"
            Svd.NumeroDaFacturaAGT = "FR 2022/001"
            Svd.Nome_do_Atendente = "xxxxxxxxxxxxxxxxxxxxx"
            Dim Motivo_da_isencao As String = "xxxxxxxxxxxxx"
            Svd.QuatroDigitosDoHash = "1234"
            Svd.DataEntregaProduto = Now.Date
            ' Unused afterwards: this branch never converts an address.
            Dim enderecos As Object = "Vazio"
            Svd.MoradaDoCLiente = "Vazio"
            Svd.OrigemDoDocumento = "M"
            Svd.CodigoDaMoedaDoDocumento = "AOA"
            Svd.TaxaDeCambio = Converter.DEFINIR_PRECISAO_DECIMAL(1, 4)
            Dim Entregamos_ao_domicilio As String = "Vazio"
            If UCase(Entregamos_ao_domicilio) = "ALI" Or UCase(Entregamos_ao_domicilio) = "ALÍ" Then
                Svd.FizemosEntregaAoDomicilio = True
            Else
                Svd.FizemosEntregaAoDomicilio = False
            End If
            If UCase(Svd.EstadoDoDocumento) = "A" Then  '06/11/2020 Acresentei esta linha
                Svd.EstaAnulado = True
            Else
                Svd.EstaAnulado = False  '06/11/2020 Acresentei esta linha
            End If
            If UCase(Motivo_da_isencao) <> "NENHUM" Then
                Svd.Motivo_da_Isencao = Motivo_da_isencao
            Else
                Svd.Motivo_da_Isencao = ""
            End If
            Svd.CodigoDaMoedaPadrao = "AOA"
            Svd.CodigoDaMoedaEstrangeira = "USD"

            ' The document code is "AOA" and the rate is 1, so the foreign figure equals the
            ' delivered 20.
            If UCase(Svd.CodigoDaMoedaDoDocumento) <> "AOA" Then 'Estamos a emitir um dcumento em moeda estrangeira
                Svd.ValorEntregueAOA = valor_entregue * Svd.TaxaDeCambio
                Svd.ValorEntregueUSD = valor_entregue
                Svd.CodigoDaMoedaEstrangeira = Svd.CodigoDaMoedaDoDocumento
                Svd.VendaEmMoedaEstrangeira = True
            Else
                Svd.ValorEntregueAOA = valor_entregue
                Svd.ValorEntregueUSD = valor_entregue / Svd.TaxaDeCambio
                Svd.VendaEmMoedaEstrangeira = False
            End If

            ' Today plus the 1-day term.
            Svd.DataPrazoFinalDivida = Svd.DataVenda.AddDays(Svd.Prazo_em_dias)

            Svd.Valor_Total_Com_imposto = Converter.DEFINIR_PRECISAO_DECIMAL((Svd.Valor_Total_Sem_imposto + Svd.Valor_Total_IVA), 4)

            Svd.Valor_Desconto_Global = Converter.DEFINIR_PRECISAO_DECIMAL((Svd.Valor_Desconto_Comercial + Svd.Valor_Desconto_Financeiro), 4)

            Svd.Valor_Liquido_Com_imposto = Converter.DEFINIR_PRECISAO_DECIMAL((Svd.Valor_Total_Com_imposto - Svd.Valor_Desconto_Global), 4)

            Svd.Valor_Liquido_sem_imposto = Converter.DEFINIR_PRECISAO_DECIMAL((Svd.Valor_Total_Sem_imposto - Svd.Valor_Desconto_Global), 4) ' 09/10/2020

            ' -2070 here; the Math.Max below turns it into 0, so nothing is subtracted from the
            ' delivered 20.
            Svd.ValorTrocoEmMoedaNacional = Converter.DEFINIR_PRECISAO_DECIMAL((Svd.ValorEntregueAOA - Svd.Valor_Liquido_Com_imposto), 4)

            Svd.Valor_JaLiquidado = Converter.DEFINIR_PRECISAO_DECIMAL((Svd.ValorEntregueAOA - Math.Max(Svd.ValorTrocoEmMoedaNacional, 0)), 4)

            Dim Conversor_de_numero As New NumeroPorExtensoRELATORIO

            ' Spells out 2090 in AOA, the same conversion as the database path.
            Svd.Valor_Liquido_Extenso = Conversor_de_numero.CONVERTER_PARA_EXTENSO(Svd.Valor_Liquido_Com_imposto, Svd.CodigoDaMoedaDoDocumento)

            Return Svd

        End If

    End Function


End Class
