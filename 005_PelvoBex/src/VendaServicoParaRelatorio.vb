' Loads one sale or service document from either the final or the proforma table and turns its
' columns into a report-ready object, filling in derived totals, change, settled amount, currency
' figures and the amount in words. Each database method opens its own OleDb connection, binds the
' sale code as a positional parameter and closes the connection in a Finally block.
' BUSCAR_UMA_VENDA is the main entry point. The two instance methods read one named column and
' write the Aux1/Aux2 columns, which BUSCAR_UMA_VENDA later reads back as the invoice
' observations. BUSCAR_EXPRESSAO picks the label for the total line.
Imports System.Data.OleDb
Imports Torvalor
Imports PelvoBex.UTILIZADOR_DA_SESSAO
Imports Lanrobex.EnderecoAGT
Public Class VendaServicoParaRelatorio

    Public Property Nome_Cliente As String
    Public Property CodigoCliente As String
    Public Property DataVenda As DateTime
    Public Property DataPrazoFinalDivida As DateTime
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
    ''' Not stored in the table; BUSCAR_UMA_VENDA sets it to the total without tax minus the taxable
    ''' value, e.g. 2000 - 200 = 1800.
    ''' </summary>
    Public Property ValorNaoTributavel As Double
    Public Property Valor_Total_IVA As Double
    Public Property Valor_Total_Com_imposto As Double
    Public Property Valor_Desconto_Comercial As Double
    Public Property Valor_Desconto_Financeiro As Double
    Public Property Valor_Desconto_Global As Double
    Public Property Valor_Liquido_sem_imposto As Double
    Public Property Valor_Liquido_Com_imposto As Double
    Public Property Valor_Liquido_Extenso As String
    Public Property Valor_Caixa As Double
    Public Property Valor_Adiantado As Double
    Public Property Valor_Banco As Double
    Public Property ValorEntregueAOA As Double
    Public Property ValorEntregueUSD As Double
    Public Property ValorTrocoEmMoedaNacional As Double
    ''' <summary>
    ''' Set to the amount received in AOA minus any positive change, so it never exceeds what was
    ''' received.
    ''' </summary>
    Public Property Valor_JaLiquidado As Double
    Public Property Valor_a_prazo As Double
    Public Property Prazo_em_dias As Integer
    Public Property Numero_de_prestacoes As Integer
    Public Property TipoDeEmissao As String
    Public Property QuatroDigitosDoHash As String
    Public Property OrigemDoDocumento As String
    Public Property MoradaDoCLiente As String
    Public Property DataEntregaProduto As DateTime
    Public Property DataUltimaModificacao As String
    Public Property MotivoUltimaModificacao As String
    Public Property UsuarioUltimaModificacao As String
    Public Property EstadoDoDocumento As String
    Public Property EstaAnulado As Boolean
    Public Property Segundo As String
    Public Property EnderecoDeDescarga As Lanrobex.EnderecoAGT  '' AQUI IRA ARMAZENAR OS DADOS PARA GERAR A FACTURA ACT
    Public Property CodigoDaMoedaDoDocumento As String
    Public Property CodigoDaMoedaPadrao As String
    ''' <summary>
    ''' Starts as "USD" and is replaced by the document's own currency code whenever that code is
    ''' not AOA.
    ''' </summary>
    Public Property CodigoDaMoedaEstrangeira As String
    Public Property TaxaDeCambio As Double  ' ESTE VALO AQUI E PARA PREMITIR GUARDAR A TAXA DE CAMBIO APLIACADA NUMA TRANSACAO EM MOEDA ESTE VALOR SO E ATIVADO QUANDO A MOEDA SELECIONADA FROO USD OU EURO
    Public Property RetencaoNaFonte As Double
    Public Property VendaEmMoedaEstrangeira As Boolean  ' INIDICA SE A VENDA FOI FEITO EM MOEDA ESTRANGEIRA
    Public Property FizemosEntregaAoDomicilio As Boolean
    Public Property ObservacaoGeralDaFactura1 As String
    Public Property ObservacaoGeralDaFactura2 As String
    Public Property CodigoDocumentoDeOrigem As String
    Public Property CodigoDocumentoDeOrigemAGT As String
    ''' <summary>
    ''' Copies of ObservacaoGeralDaFactura1/2, except that "VAZIO" (any case) or "." becomes an
    ''' empty string, so the report prints nothing for those markers.
    ''' </summary>
    Public Property ComentarioZona1 As String
    Public Property ComentarioZona2 As String


    ''' <summary>
    ''' Returns the first column of the first row for the given sale code, reading from the proforma
    ''' table when EhProforma50 is True. NomeAtributo50 is placed directly into the SELECT text as
    ''' the column name, so it must be an exact column of the chosen table.
    ''' </summary>
    Public Function BUSCAR_VALOR_DE_UM_ATRIBUTO_STRIN(IdVenda50 As String, NomeAtributo50 As String, EhProforma50 As Boolean) As String
        Dim Comando As String
        Dim NomeDaTabela As String
        ' The same True/False switch between tb011VendasServicosProf and tb011VendasServicos
        ' appears in every database method here, so both tables must share the column names used
        ' below.
        If EhProforma50 Then
            NomeDaTabela = "tb011VendasServicosProf"
        Else
            NomeDaTabela = "tb011VendasServicos"
        End If
        'BASE DE DADOS
        Dim conec As New OleDb.OleDbConnection
        Dim cmdSelect As New OleDb.OleDbCommand
        conec.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        conec.Open()

        '2. criar  uma string de instrução;
        Dim Criterio As String = " WHERE CodigoVendaServico = ?"
        ' Only the sale code travels as a parameter; the table and column names are part of the
        ' text itself.
        Comando = "SELECT " & NomeAtributo50 & " FROM " & NomeDaTabela & "" & Criterio & ""

        '3. associar a instrução ao comando;   
        cmdSelect.CommandText = Comando
        cmdSelect.CommandType = CommandType.Text
        cmdSelect.Connection = conec
        ' OleDb binds "?" placeholders by the order they are added, not by name. A Nothing code is
        ' sent as "", so it matches no real sale instead of failing during binding.
        cmdSelect.Parameters.AddWithValue("?", If(IdVenda50, ""))
        Dim ValorFinal As String
        Try
        Dim leitor As OleDb.OleDbDataReader = cmdSelect.ExecuteReader
        ' The result of Read is not checked. If no row matches the code, reading Item(0) raises an
        ' exception, which leaves the method after the connection is closed in Finally.
        leitor.Read()
        ' 4. aceder aos registos;
        ValorFinal = leitor.Item(0)
        Finally
            'FECHAR A CONEXAO COM O BASE DE DADOS
            conec.Close()
        End Try

        Return ValorFinal

    End Function
    ''' <summary>
    ''' Writes Coment1 and Coment2 into Aux1 and Aux2 of the given sale. These are the columns
    ''' BUSCAR_UMA_VENDA returns as ObservacaoGeralDaFactura1/2. It returns True only when exactly
    ''' one row changed.
    ''' </summary>
    Public Function ACTUALIZA_VALOR_DE_UMA_VARIAVEL_STRING(IdVenda50 As String, Coment1 As String, Coment2 As String, EhProforma50 As Boolean) As Boolean
        Dim Comando As String
        Dim NomeDaTabela As String
        If EhProforma50 Then
            NomeDaTabela = "tb011VendasServicosProf"
        Else
            NomeDaTabela = "tb011VendasServicos"
        End If
        'BASE DE DADOS
        Dim conec As New OleDb.OleDbConnection
        Dim cmdSelect As New OleDb.OleDbCommand
        conec.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        conec.Open()

        '2. definir as variaveis de actualizacao
        Dim NovoValor As String = "Aux1 = ?, Aux2 = ?"
        Dim Criterio As String = " WHERE CodigoVendaServico = ?"
        ' Builds "UPDATE <table> SET Aux1 = ?, Aux2 = ? WHERE CodigoVendaServico = ?".
        Comando = "UPDATE " & NomeDaTabela & " SET " & NovoValor & "" & Criterio & ""


        '3. associar a instrução ao comando;   
        cmdSelect.CommandText = Comando
        cmdSelect.CommandType = CommandType.Text
        cmdSelect.Connection = conec
        ' These parameters must be added in the same order as the three placeholders: Aux1, Aux2,
        ' then the code. Swapping them would write the comments into the wrong columns or filter
        ' on a comment. Nothing is stored as "".
        cmdSelect.Parameters.AddWithValue("?", If(Coment1, ""))
        cmdSelect.Parameters.AddWithValue("?", If(Coment2, ""))
        cmdSelect.Parameters.AddWithValue("?", If(IdVenda50, ""))

        '4.Executar a instrução SQL
        Dim QuantidadeDeRegistosAfectados50 As Integer
        Try
        ' ExecuteReader runs the UPDATE, and RecordsAffected reports how many rows it changed.
        Dim leitor As OleDbDataReader = cmdSelect.ExecuteReader
        QuantidadeDeRegistosAfectados50 = leitor.RecordsAffected
        Finally
            conec.Close()
        End Try
        ' Zero rows (an unknown code) and more than one row (a duplicated code) both give False.
        If QuantidadeDeRegistosAfectados50 = 1 Then Return True Else Return False

    End Function

    ''' <summary>
    ''' Returns a filled report object for the sale code. For "0", "" or "VAZIO" in any case, it
    ''' builds the object from fixed literal values and never opens the database; every other code
    ''' is read from the table chosen by EhProforma50.
    ''' </summary>
    Public Shared Function BUSCAR_UMA_VENDA(Codigo_da_Venda50 As String, EhProforma50 As Boolean) As VendaServicoParaRelatorio
        If Codigo_da_Venda50 <> "0" And Codigo_da_Venda50 <> "" And UCase(Codigo_da_Venda50) <> "VAZIO" Then


            Dim CamposEscolhidos1 As String
            Dim CamposEscolhidos2 As String
            Dim CamposEscolhidos3 As String
            Dim CamposEscolhidos4 As String
            Dim CamposEscolhidos5 As String
            Dim CamposEscolhidos6 As String
            Dim CamposEscolhidos As String
            Dim Criterio As String
            Dim Comando As String

            'BASE DE DADOS
            Dim conec As New OleDb.OleDbConnection
            Dim cmdSelect As New OleDb.OleDbCommand
            Dim NomeDaTabela As String
            If EhProforma50 Then
                NomeDaTabela = "tb011VendasServicosProf"
            Else
                NomeDaTabela = "tb011VendasServicos"
            End If
            conec.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao


            'ABRIR A BASE DE DADOS

            conec.Open()


            '2. criar  uma string de instrução;

            CamposEscolhidos1 = "CodigoCliente, NomeCliente, ValorVenda, ValorTributaval, DataRegistoDiario,"
            CamposEscolhidos2 = "PrazoEmDias, Username, ValorCliente, ValorCaixa, ValorBanco,"
            CamposEscolhidos3 = "DescontoComercial, DescontoFinanceiro, ValorLiquidoEntregue, NumeroDePrestacoes, ImpostoDeConsumo,"
            CamposEscolhidos4 = "Hora, Minuto, EstadoDoDocumento, ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador, Segundo, TipoDeEmissao, NifDoCliente, TelefoneDoCliente, CodigoDoDocumentoNoSaft,"
            CamposEscolhidos5 = "NomeCompletoDoUtilizador, MotivoDaIsencao, QuatroDigitosDoHash, DataDaEntrega, EnderecoDeDescargaXML, MoradaDoCliente, OrigemDoDocumento, CodigoMoeda, TaxaDeCambio,"
            ' Each list ends with a comma except the last one, so joining them gives one valid
            ' column list. The reader positions 0 to 40 used below depend on this exact order, and
            ' the last column is read by name.
            CamposEscolhidos6 = "LocalDeEntregaDosprodutos, CodigoDaPreFactura, CodigoDaPreFacturaAGT, Aux1, Aux2, ValorRetencaoNaFonte"

            CamposEscolhidos = CamposEscolhidos1 & CamposEscolhidos2 & CamposEscolhidos3 & CamposEscolhidos4 & CamposEscolhidos5 & CamposEscolhidos6

            Criterio = " WHERE CodigoVendaServico = ?"
            Comando = "SELECT " & CamposEscolhidos & " FROM " & NomeDaTabela & "" & Criterio & ""

            '3. associar a instrução ao comando;   
            cmdSelect.CommandText = Comando
            cmdSelect.CommandType = CommandType.Text
            cmdSelect.Connection = conec
            ' The code is passed as typed; unlike the other two methods, it is not coalesced from
            ' Nothing.
            cmdSelect.Parameters.AddWithValue("?", Codigo_da_Venda50)


            ' 4. aceder aos registos;
            Try
            Dim leitor As OleDb.OleDbDataReader = cmdSelect.ExecuteReader
            leitor.Read()


            ' 5. usar o registo;

            Dim Venda As VendaServicoParaRelatorio = New VendaServicoParaRelatorio
            Dim EnderecoDeDescargaXML50 As Object

            Venda.CodigoCliente = leitor.Item(0)
            Venda.Nome_Cliente = leitor.Item(1)
            Venda.Valor_Total_Sem_imposto = DEFINIR_PRECISAO_DECIMAL(leitor.Item(2), 4)
            Venda.ValorTributavel = DEFINIR_PRECISAO_DECIMAL(leitor.Item(3), 4)
            ' The non-taxable part is derived rather than read, from the total without tax (column
            ' 2) and the taxable value (column 3).
            Venda.ValorNaoTributavel = DEFINIR_PRECISAO_DECIMAL(Venda.Valor_Total_Sem_imposto - Venda.ValorTributavel, 4)
            Venda.DataVenda = leitor.Item(4)
            Venda.Prazo_em_dias = leitor.Item(5)
            Venda.Username = leitor.Item(6)
            Venda.Valor_a_prazo = leitor.Item(7)
            Venda.Valor_Caixa = leitor.Item(8)
            Venda.Valor_Banco = leitor.Item(9)
            Venda.Valor_Desconto_Comercial = DEFINIR_PRECISAO_DECIMAL(leitor.Item(10), 4)
            Venda.Valor_Desconto_Financeiro = leitor.Item(11)
            ' The amount handed over, read from ValorLiquidoEntregue in the document's currency.
            ' It is kept local and converted into AOA and USD figures further down.
            Dim ValorRecebido As Double = DEFINIR_PRECISAO_DECIMAL(leitor.Item(12), 4)
            Venda.Numero_de_prestacoes = leitor.Item(13)
            Venda.Valor_Total_IVA = DEFINIR_PRECISAO_DECIMAL(leitor.Item(14), 4)
            Venda.Hora_Venda = leitor.Item(15)
            Venda.Minuto_Venda = leitor.Item(16)
            Venda.EstadoDoDocumento = leitor.Item(17)
            Venda.Valor_Adiantado = DEFINIR_PRECISAO_DECIMAL(leitor.Item(18), 4)
            Venda.DataUltimaModificacao = leitor.Item(19)
            Venda.MotivoUltimaModificacao = leitor.Item(20)
            Venda.UsuarioUltimaModificacao = leitor.Item(21)
            Venda.Segundo = leitor.Item(22)
            Venda.TipoDeEmissao = leitor.Item(23)
            Venda.NifDoCliente = leitor.Item(24)
            Venda.TelefoneDoCliente = leitor.Item(25)
            Venda.NumeroDaFacturaAGT = leitor.Item(26)
            Venda.Nome_do_Atendente = leitor.Item(27)
            Dim Motivo_da_ISenca50 As String = leitor.Item(28)
            Venda.QuatroDigitosDoHash = leitor.Item(29)
            Venda.DataEntregaProduto = leitor.Item(30)
            EnderecoDeDescargaXML50 = leitor.Item(31)
            Venda.MoradaDoCLiente = leitor.Item(32)
            Venda.OrigemDoDocumento = leitor.Item(33)
            Venda.CodigoDaMoedaDoDocumento = leitor.Item(34)
            Venda.TaxaDeCambio = DEFINIR_PRECISAO_DECIMAL(leitor.Item(35), 4)
            ' Read from LocalDeEntregaDosprodutos; it only decides FizemosEntregaAoDomicilio.
            Dim TipoDeVenda50 As String = leitor.Item(36)
            Venda.CodigoDocumentoDeOrigem = leitor.Item(37)
            Venda.CodigoDocumentoDeOrigemAGT = leitor.Item(38)
            Venda.ObservacaoGeralDaFactura1 = leitor.Item(39)
            Venda.ObservacaoGeralDaFactura2 = leitor.Item(40)
            ' Read by column name rather than position, and converted to text before being
            ' assigned to the Double property.
            Venda.RetencaoNaFonte = leitor.Item("ValorRetencaoNaFonte").ToString
            Venda.ComentarioZona1 = Venda.ObservacaoGeralDaFactura1
            Venda.ComentarioZona2 = Venda.ObservacaoGeralDaFactura2
            If UCase(Venda.ComentarioZona1) = "VAZIO" Or UCase(Venda.ComentarioZona1) = "." Then Venda.ComentarioZona1 = ""
            If UCase(Venda.ComentarioZona2) = "VAZIO" Or UCase(Venda.ComentarioZona2) = "." Then Venda.ComentarioZona2 = ""
            ' Both "ALI" and "ALÍ" are accepted, in any case, as home delivery.
            Venda.FizemosEntregaAoDomicilio = IIf(UCase(TipoDeVenda50) = "ALI" Or UCase(TipoDeVenda50) = "ALÍ", True, False)
            ' The document counts as cancelled only when its state is "A", in any case.
            If UCase(Venda.EstadoDoDocumento) = "A" Then Venda.EstaAnulado = True Else Venda.EstaAnulado = False
            Dim MeuEnderecoDeDescarga As New Lanrobex.EnderecoAGT
            ' The raw EnderecoDeDescargaXML value is handed to CONVERTER_DE_XML_PARA_AGT on a
            ' fresh EnderecoAGT instance, and the result becomes the unloading address.
            Venda.EnderecoDeDescarga = MeuEnderecoDeDescarga.CONVERTER_DE_XML_PARA_AGT(EnderecoDeDescargaXML50)
            ' A stored exemption reason of "NENHUM" (any case) is shown as empty; any other text
            ' is kept.
            If UCase(Motivo_da_ISenca50) <> "NENHUM" Then Venda.Motivo_da_Isencao = Motivo_da_ISenca50 Else Venda.Motivo_da_Isencao = ""
            Venda.CodigoDaMoedaPadrao = "AOA"
            Venda.CodigoDaMoedaEstrangeira = "USD"
            ' For a foreign-currency document, the received amount is already in that currency, so
            ' AOA = received × rate; e.g. 100 at rate 850 gives 85000 AOA and 100 in the foreign
            ' field. For an AOA document, the foreign figure is received ÷ rate.
            If UCase(Venda.CodigoDaMoedaDoDocumento) <> "AOA" Then
                Venda.ValorEntregueAOA = ValorRecebido * Venda.TaxaDeCambio
                Venda.ValorEntregueUSD = ValorRecebido
                Venda.CodigoDaMoedaEstrangeira = Venda.CodigoDaMoedaDoDocumento
                Venda.VendaEmMoedaEstrangeira = True
            Else
                Venda.ValorEntregueAOA = ValorRecebido
                Venda.ValorEntregueUSD = ValorRecebido / Venda.TaxaDeCambio
                Venda.VendaEmMoedaEstrangeira = False
            End If
            ' The debt deadline is the sale date plus the stored term in days; e.g. a term of 1
            ' gives the following day.
            Venda.DataPrazoFinalDivida = Venda.DataVenda.AddDays(Venda.Prazo_em_dias)
            Venda.Valor_Total_Com_imposto = DEFINIR_PRECISAO_DECIMAL(Venda.Valor_Total_Sem_imposto + Venda.Valor_Total_IVA, 4)
            Venda.Valor_Desconto_Global = DEFINIR_PRECISAO_DECIMAL(Venda.Valor_Desconto_Comercial + Venda.Valor_Desconto_Financeiro, 4)
            ' The net value with tax takes both discounts off the gross; e.g. 2000 + 200 = 2200,
            ' minus 10 + 100 = 110, gives 2090.
            Venda.Valor_Liquido_Com_imposto = DEFINIR_PRECISAO_DECIMAL(Venda.Valor_Total_Com_imposto - Venda.Valor_Desconto_Global, 4)
            Venda.Valor_Liquido_sem_imposto = DEFINIR_PRECISAO_DECIMAL(Venda.Valor_Total_Sem_imposto - Venda.Valor_Desconto_Global, 4)
            ' The change is negative when less than the net total was received; e.g. 20 - 2090 =
            ' -2070. That is why Math.Max clamps it below.
            Venda.ValorTrocoEmMoedaNacional = DEFINIR_PRECISAO_DECIMAL(Venda.ValorEntregueAOA - Venda.Valor_Liquido_Com_imposto, 4)
            ' Received minus the change given back: when less than the net total was received (an
            ' FT paid later), only what was received is settled, e.g. 20 against 2090 settles 20.
            Venda.Valor_JaLiquidado = DEFINIR_PRECISAO_DECIMAL(Venda.ValorEntregueAOA - Math.Max(Venda.ValorTrocoEmMoedaNacional, 0), 4)
            Dim Meunumero As New NumeroPorExtenso
            ' The net value with tax is turned into words in the document's currency code.
            Venda.Valor_Liquido_Extenso = Meunumero.CONVERTER_PARA_EXTENSO_AOA_USD_EUR(Venda.Valor_Liquido_Com_imposto, Venda.CodigoDaMoedaDoDocumento)

            ' Returning from inside Try still runs the Finally block, so the connection is closed
            ' before the object reaches the caller.
            Return Venda
            Finally
                '6. fechar a leitura;
                'FECHAR A CONEXAO COM O BASE DE DADOS
                conec.Close()
            End Try
        Else
            ' This branch fills every field from literals and repeats the same derived-value steps
            ' as the database branch, so a change to those formulas has to be made in both places.
            Dim Venda As VendaServicoParaRelatorio = New VendaServicoParaRelatorio
            Venda.CodigoCliente = "0"
            Venda.Nome_Cliente = "Cliente de Exemplo Lda"
            Venda.Valor_Total_Sem_imposto = DEFINIR_PRECISAO_DECIMAL(2000, 4)
            Venda.ValorTributavel = DEFINIR_PRECISAO_DECIMAL(200, 4)
            Venda.ValorNaoTributavel = DEFINIR_PRECISAO_DECIMAL(Venda.Valor_Total_Sem_imposto - Venda.ValorTributavel, 4)
            Venda.DataVenda = Now.Date
            Venda.Prazo_em_dias = 1
            Venda.Valor_a_prazo = 200
            Venda.Valor_Caixa = 2000
            Venda.Valor_Banco = 0
            Venda.Valor_Desconto_Comercial = DEFINIR_PRECISAO_DECIMAL(10, 4)
            Venda.Valor_Desconto_Financeiro = 100
            ' With these literals, received is 20 AOA against a net total of 2090. The change
            ' comes out as -2070, the settled amount as 20, and the USD figure as 20 ÷ 1 = 20.
            Dim ValorRecebido As Double = DEFINIR_PRECISAO_DECIMAL(20, 4)
            Venda.Numero_de_prestacoes = 1
            Venda.Valor_Total_IVA = DEFINIR_PRECISAO_DECIMAL(200, 4)
            Venda.Hora_Venda = 10
            Venda.Minuto_Venda = 14
            Venda.EstadoDoDocumento = 18
            Venda.Valor_Adiantado = DEFINIR_PRECISAO_DECIMAL(0, 4)
            Venda.RetencaoNaFonte = 0
            Venda.DataUltimaModificacao = Now.Date
            Venda.MotivoUltimaModificacao = "ddddddddddddd"
            Venda.UsuarioUltimaModificacao = "0"
            Venda.Segundo = 10
            Venda.TipoDeEmissao = "PP"
            Venda.NifDoCliente = "0000000000"
            Venda.TelefoneDoCliente = "00000000000"
            Venda.NumeroDaFacturaAGT = "PP 2023/001"
            Venda.Nome_do_Atendente = "xxxxxxxxxxxxxxxxxxxxx"
            Dim Motivo_da_ISenca50 As String = "xxxxxxxxxxxxx"
            Venda.QuatroDigitosDoHash = "1234"
            Venda.DataEntregaProduto = Now.Date
            Dim EnderecoDeDescargaXML50 As Object = "Vazio"
            Venda.MoradaDoCLiente = "Vazio"
            Venda.OrigemDoDocumento = "M"
            Venda.CodigoDaMoedaDoDocumento = "AOA"
            Venda.TaxaDeCambio = DEFINIR_PRECISAO_DECIMAL(1, 4)
            ' "Vazio" matches neither "ALI" spelling, so home delivery stays False here.
            Dim TipoDeVenda50 As String = "Vazio"
            Venda.FizemosEntregaAoDomicilio = IIf(UCase(TipoDeVenda50) = "ALI" Or UCase(TipoDeVenda50) = "ALÍ", True, False)

            If UCase(Venda.EstadoDoDocumento) = "A" Then Venda.EstaAnulado = True Else Venda.EstaAnulado = False
            If UCase(Motivo_da_ISenca50) <> "NENHUM" Then Venda.Motivo_da_Isencao = Motivo_da_ISenca50 Else Venda.Motivo_da_Isencao = ""
            Venda.CodigoDaMoedaPadrao = "AOA"
            Venda.CodigoDaMoedaEstrangeira = "USD"
            If UCase(Venda.CodigoDaMoedaDoDocumento) <> "AOA" Then
                Venda.ValorEntregueAOA = ValorRecebido * Venda.TaxaDeCambio
                Venda.ValorEntregueUSD = ValorRecebido
                Venda.CodigoDaMoedaEstrangeira = Venda.CodigoDaMoedaDoDocumento
                Venda.VendaEmMoedaEstrangeira = True
            Else
                Venda.ValorEntregueAOA = ValorRecebido
                Venda.ValorEntregueUSD = ValorRecebido / Venda.TaxaDeCambio
                Venda.VendaEmMoedaEstrangeira = False
            End If
            ' DataVenda is today's date here, so the debt deadline becomes tomorrow because
            ' Prazo_em_dias is 1.
            Venda.DataPrazoFinalDivida = Venda.DataVenda.AddDays(Venda.Prazo_em_dias)
            Venda.Valor_Total_Com_imposto = DEFINIR_PRECISAO_DECIMAL(Venda.Valor_Total_Sem_imposto + Venda.Valor_Total_IVA, 4)
            Venda.Valor_Desconto_Global = DEFINIR_PRECISAO_DECIMAL(Venda.Valor_Desconto_Comercial + Venda.Valor_Desconto_Financeiro, 4)
            Venda.Valor_Liquido_Com_imposto = DEFINIR_PRECISAO_DECIMAL(Venda.Valor_Total_Com_imposto - Venda.Valor_Desconto_Global, 4)
            Venda.Valor_Liquido_sem_imposto = DEFINIR_PRECISAO_DECIMAL(Venda.Valor_Total_Sem_imposto - Venda.Valor_Desconto_Global, 4)
            Venda.ValorTrocoEmMoedaNacional = DEFINIR_PRECISAO_DECIMAL(Venda.ValorEntregueAOA - Venda.Valor_Liquido_Com_imposto, 4)
            ' Because the change is negative, Math.Max turns it into 0, and the whole 20 received
            ' counts as settled.
            Venda.Valor_JaLiquidado = DEFINIR_PRECISAO_DECIMAL(Venda.ValorEntregueAOA - Math.Max(Venda.ValorTrocoEmMoedaNacional, 0), 4)
            Dim Meunumero As New NumeroPorExtenso
            Venda.Valor_Liquido_Extenso = Meunumero.CONVERTER_PARA_EXTENSO_AOA_USD_EUR(Venda.Valor_Liquido_Com_imposto, Venda.CodigoDaMoedaDoDocumento)

            Return Venda
        End If

    End Function

    ''' <summary>
    ''' Returns the wording for the total line. "FR" in any case gives "Total pago", and any other
    ''' value, including an empty string, gives "Total à pagar".
    ''' </summary>
    Public Shared Function BUSCAR_EXPRESSAO(TipoDeDoc_FT_ou_FR50 As String) As String
        Dim ValorPrimario As String = "Total à pagar"
        If UCase(TipoDeDoc_FT_ou_FR50) = "FR" Then ValorPrimario = "Total pago"

        Return ValorPrimario
    End Function


End Class
