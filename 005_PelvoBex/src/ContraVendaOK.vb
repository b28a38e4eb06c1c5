' Loads sales-return (credit note) records from the tb03ContraVendasMercadoria table through
' OleDb, either one in full or a date range as VendaUniversalOK objects. ContraVendaOK is a plain
' property holder. BUSCAR_UMA_VENDA1 reads every column of one row by position and also computes
' total and net values. LISTAR_VENDAS_DE_UM_PERIODO reads only the codes in a date range and hands
' each one to VendaUniversalOK for conversion. Each method opens its own connection from the
' shared connection string and closes it before a normal return.
Imports Torvalor
Imports System.Data.OleDb


''' <summary>
''' Holds one credit note. Most values are copied from database columns, but the total, net and
''' combined-discount amounts are calculated when the note is loaded.
''' </summary>
Public Class ContraVendaOK
    Public Property CodigoContaVenda As String
    Public Property CodigoCliente As String
    Public Property Nome_Cliente As String
    Public Property DataVenda As Date
    Public Property DataDocOrigem As Date
    Public Property DataUltimaModificacao As Date
    Public Property Username As String
    Public Property UsernameUltimaModificacao As String
    Public Property AnoEconomico As Integer
    ''' <summary>
    ''' Calculated in BUSCAR_UMA_VENDA1 from the net sale value, the commercial discount and the
    ''' tax, rather than read from a column.
    ''' </summary>
    Public Property Valor_Total_Com_imposto As Double
    Public Property ValorLiquido As Double
    Public Property Valor_Entregue As Double
    Public Property ValorDescontoComercial As Double
    Public Property ValorDescontoFinanceiro As Double
    Public Property ValorDescontoTotal As Double
    ''' <summary>
    ''' BUSCAR_UMA_VENDA1 never assigns this, so loaded objects keep the 0.0 default.
    ''' </summary>
    Public Property Valor_JaLiquidado As Double = 0.0
    Public Property ValorCliente As Double = 0.0
    Public Property ValorCaixa As Double
    Public Property ValorBanco As Double
    Public Property Data_de_entrega_da_mercadoria As Date
    Public Property Foi_Confirmada As Boolean
    Public Property ValorVendaSemImposto As Double
    Public Property Valor_Adiantado_na_encomenda As Double
    Public Property ValorImposto As Double
    Public Property Valor_adiantado As Double
    Public Property Hora_Venda As Integer
    Public Property Minuto_Venda As Integer
    Public Property NumeroDaFacturaAGT As String
    Public Property ValorTributavel As Double
    Public Property NifDoCliente As String
    Public Property Estado_do_documento As String
    Public Property FoiAnulada As Boolean
    Public Property Lancado_na_tesouraria As Boolean
    Public Property Lancado_na_Contabilidade As Boolean
    Public Property Codigo_Encomenda As String
    Public Property Motivo_da_modificacao As String
    Public Property segundo As Integer
    Public Property Tipo_de_documento As String
    Public Property Valor_Residual As Double
    Public Property OrigemDoDocumento As String
    Public Property TipoDeNota As String
    Public Property CodigoMoeda As String
    Public Property TaxaMoeda As Double
    Public Property ValorMoedaExtrangeira As Double
    Public Property MotivoDaEmissao As String

    ''' <summary>
    ''' Loads one credit note by its code, or Nothing when no note has it. None of the read columns
    ''' may be null, because each field is cast straight into a typed property.
    ''' </summary>
    Public Shared Function BUSCAR_UMA_VENDA1(ByVal Codigo_da_Venda50 As String) As ContraVendaOK
        'Codigo CONTRAVENDA
        Dim Conn_VENDA As New OleDbConnection
        Dim Comm_VENDA As New OleDbCommand
        ' The connection string comes from the shared settings object, so both methods query the
        ' same database.
        Conn_VENDA.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Conn_VENDA.Open()


        'Aqui vou extrair os dados do documento
        Dim ColunasST As String
        Dim ValorTotalCOMImposto As Double
        Dim ValorEmDivida As Double
        Dim Residuo, Prioridade As Integer
        Dim comando_SQL, Filtro_Comando As String
        Dim CodigoVenda As String
        Dim TelefoneDoCliente, OrderReferencesAGT, ReferencesAGT As String



        ' Each reader index below is tied to this column order, from 0 for CodigoContraVenda to 45
        ' for DataDocumentoOrigem. Inserting, removing or reordering a name here shifts every
        ' later leitor(n) onto the wrong field.
        ColunasST = "CodigoContraVenda, CodigoCliente, NomeCliente, ValorVenda, ValorTributaval," & _
                    "DataRegistoDiario, PrazoEmDias, Username, ValorCliente, ValorCaixa," & _
                    "ValorBanco, DescontoComercial, DescontoFinanceiro, AnoEconomico, ValorLiquidoEntregue," & _
                    "TaxaJuros, NumeroDePrestacoes, Confirmada, CMV, ImpostoDeConsumo," & _
                    "Hora, Minuto, EstadoDoDocumento, LancadaNaTesouraria, LancadaNaContabilidade, CodigoEncomenda," & _
                    "ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador, CodigoDeBarrasDaVenda," & _
                    "Segundo, TipoDeEmissao, ValorAindaNaoLiquidado, NifDoCliente, TelefoneDoCliente," & _
                    "CodigoDoDocumentoNoSaft, DataEnvioDaMercadoria, OrigemDoDocumento, CodigoMoeda, TaxaDeCambio, MotivoDaEmissao, OrderReferencesAGT, ReferencesAGT, TipoDeNota, DataDocumentoOrigem" 'Esta tem o maior numero possível de colunas

        comando_SQL = " WHERE CodigoContraVenda = ?"
        Filtro_Comando = "SELECT " & ColunasST & " FROM tb03ContraVendasMercadoria" & comando_SQL & ""
        Dim comando_mestre2 As String = Filtro_Comando
        Comm_VENDA.CommandText = comando_mestre2
        Comm_VENDA.CommandType = CommandType.Text
        Comm_VENDA.Connection = Conn_VENDA
        ' OleDb binds the ? placeholders by position, so the parameter name is only a label. A
        ' Nothing code is sent as an empty string, so it matches only a note whose stored code is
        ' empty.
        Comm_VENDA.Parameters.AddWithValue("@CodigoContraVenda", If(Codigo_da_Venda50, ""))

        Dim leitor As OleDbDataReader = Comm_VENDA.ExecuteReader

        ' Only the first matching row is used. With no match, Nothing is returned.
        If Not leitor.Read() Then
            Conn_VENDA.Close()
            Return Nothing
        End If

        Dim Objecto_Linha_De_Venda_OK2 = New ContraVendaOK
        ' Each column value is an Object that VB converts implicitly to the property's type. A
        ' null or badly typed column makes the assignment throw before the connection is closed.
        Objecto_Linha_De_Venda_OK2.CodigoContaVenda = leitor(0)

        ''codigo do cliente
        Objecto_Linha_De_Venda_OK2.CodigoCliente = leitor(1)

        Objecto_Linha_De_Venda_OK2.Nome_Cliente = leitor(2)
        Objecto_Linha_De_Venda_OK2.ValorVendaSemImposto = leitor(3)
        Objecto_Linha_De_Venda_OK2.ValorTributavel = leitor(4)
        Objecto_Linha_De_Venda_OK2.DataVenda = leitor(5)
        'Prazo em dias
        Prioridade = leitor(6)
        'Codigo do vendedor
        Objecto_Linha_De_Venda_OK2.Username = leitor(7)
        Objecto_Linha_De_Venda_OK2.ValorCliente = leitor(8)
        Objecto_Linha_De_Venda_OK2.ValorCaixa = leitor(9)
        Objecto_Linha_De_Venda_OK2.ValorBanco = leitor(10)
        Objecto_Linha_De_Venda_OK2.ValorDescontoComercial = leitor(11)
        Objecto_Linha_De_Venda_OK2.ValorDescontoFinanceiro = leitor(12)
        ' The combined discount is the sum of the two discount kinds. For example, commercial 10
        ' plus financial 5 gives 15.
        Objecto_Linha_De_Venda_OK2.ValorDescontoTotal = Objecto_Linha_De_Venda_OK2.ValorDescontoComercial + Objecto_Linha_De_Venda_OK2.ValorDescontoFinanceiro

        Objecto_Linha_De_Venda_OK2.AnoEconomico = leitor(13)
        Objecto_Linha_De_Venda_OK2.Valor_Entregue = leitor(14)
        ValorEmDivida = leitor(15)
        Residuo = leitor(16)
        Objecto_Linha_De_Venda_OK2.Foi_Confirmada = leitor(17)
        ValorTotalCOMImposto = leitor(18)
        Objecto_Linha_De_Venda_OK2.ValorImposto = leitor(19)

        Objecto_Linha_De_Venda_OK2.ValorImposto = Objecto_Linha_De_Venda_OK2.ValorImposto
        Objecto_Linha_De_Venda_OK2.Hora_Venda = leitor(20)
        Objecto_Linha_De_Venda_OK2.Minuto_Venda = leitor(21)
        'Comando do Estado do documento
        Objecto_Linha_De_Venda_OK2.Estado_do_documento = leitor(22)
        ' The check ignores case, so a stored "a" or "A" sets FoiAnulada to True and any other
        ' state sets it to False.
        Objecto_Linha_De_Venda_OK2.FoiAnulada = (UCase(Objecto_Linha_De_Venda_OK2.Estado_do_documento) = "A")
        Objecto_Linha_De_Venda_OK2.Lancado_na_tesouraria = leitor(23)
        Objecto_Linha_De_Venda_OK2.Lancado_na_Contabilidade = leitor(24)
        ' Only the commercial discount is applied before tax. For example, 1000 net of tax, minus
        ' 50 commercial discount, plus 133 tax gives 1083. This must run after ValorImposto is
        ' read at index 19.
        Objecto_Linha_De_Venda_OK2.Valor_Total_Com_imposto = Objecto_Linha_De_Venda_OK2.ValorVendaSemImposto - Objecto_Linha_De_Venda_OK2.ValorDescontoComercial + Objecto_Linha_De_Venda_OK2.ValorImposto
        ' The financial discount is then taken off the taxed total. Continuing the example, 1083
        ' minus 20 gives 1063.
        Objecto_Linha_De_Venda_OK2.ValorLiquido = Objecto_Linha_De_Venda_OK2.Valor_Total_Com_imposto - Objecto_Linha_De_Venda_OK2.ValorDescontoFinanceiro
        Objecto_Linha_De_Venda_OK2.Codigo_Encomenda = leitor(25)
        Objecto_Linha_De_Venda_OK2.Valor_adiantado = leitor(26)
        Objecto_Linha_De_Venda_OK2.DataUltimaModificacao = leitor(27)
        Objecto_Linha_De_Venda_OK2.Motivo_da_modificacao = leitor(28)
        Objecto_Linha_De_Venda_OK2.UsernameUltimaModificacao = leitor(29)
        CodigoVenda = leitor(30)
        Objecto_Linha_De_Venda_OK2.segundo = leitor(31)
        Objecto_Linha_De_Venda_OK2.Tipo_de_documento = leitor(32)
        Objecto_Linha_De_Venda_OK2.Valor_Residual = leitor(33)
        Objecto_Linha_De_Venda_OK2.NifDoCliente = leitor(34)
        TelefoneDoCliente = leitor(35)
        Objecto_Linha_De_Venda_OK2.NumeroDaFacturaAGT = leitor(36)
        Objecto_Linha_De_Venda_OK2.Data_de_entrega_da_mercadoria = leitor(37)

        ' Indices 38 to 45 cover the currency, origin and note-type columns at the end of the
        ' column list. They must stay aligned with that list.
        Objecto_Linha_De_Venda_OK2.OrigemDoDocumento = leitor(38)
        Objecto_Linha_De_Venda_OK2.CodigoMoeda = leitor(39)
        Objecto_Linha_De_Venda_OK2.TaxaMoeda = leitor(40)
        Objecto_Linha_De_Venda_OK2.MotivoDaEmissao = leitor(41)
        OrderReferencesAGT = leitor(42)
        ReferencesAGT = leitor(43)

        Objecto_Linha_De_Venda_OK2.TipoDeNota = leitor(44)
        Objecto_Linha_De_Venda_OK2.DataDocOrigem = leitor(45)


        Dim opaaaa As Double
        opaaaa = Objecto_Linha_De_Venda_OK2.Valor_Entregue - Objecto_Linha_De_Venda_OK2.ValorLiquido
        Dim NumeroPorExtensoM3 As New NumeroPorExtenso

        ' The connection is closed only after every field has been read, because the reader
        ' depends on it staying open.
        Conn_VENDA.Close()

        Return Objecto_Linha_De_Venda_OK2


    End Function


    ''' <summary>
    ''' Returns one VendaUniversalOK for each credit note whose daily-register date falls in the
    ''' range. Each item is built from its code alone. The result is an empty list when nothing
    ''' matches.
    ''' </summary>
    Public Shared Function LISTAR_VENDAS_DE_UM_PERIODO(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date) As List(Of VendaUniversalOK)
        Dim Conn_VENDA As New OleDbConnection
        Dim Comm_VENDA As New OleDbCommand
        Conn_VENDA.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Conn_VENDA.Open()

        Dim Colunas As String = "CodigoContraVenda"

        ' CDATE converts the stored value to a date so the comparison is by date. BETWEEN includes
        ' both ends, and if the start is later than the end no rows are returned.
        Dim Comando_SQL As String = " WHERE CDATE(DataRegistoDiario) BETWEEN ? AND ?"
        Dim Comando As String = "SELECT " & Colunas & " FROM tb03ContraVendasMercadoria" & Comando_SQL & ""
        Dim Comando_mestre2 As String = Comando
        Comm_VENDA.CommandText = Comando_mestre2
        Comm_VENDA.CommandType = CommandType.Text
        Comm_VENDA.Connection = Conn_VENDA
        ' The start date is added before the end date because OleDb fills the two ? placeholders
        ' in that order.
        Comm_VENDA.Parameters.Add("@DataInicio", OleDbType.Date).Value = Data_Inicio50
        Comm_VENDA.Parameters.Add("@DataFim", OleDbType.Date).Value = Data_Fim50

        Dim leitor As OleDbDataReader = Comm_VENDA.ExecuteReader
        'Comando de recuperacao dos dados

        Dim Lista_de_vendas As New List(Of VendaUniversalOK)

        Dim CodigoBase As String
        Dim Objecto_Linha_De_Venda_OK2 As VendaUniversalOK
        Do While leitor.Read

            CodigoBase = leitor(0)
            Objecto_Linha_De_Venda_OK2 = New VendaUniversalOK
            ' The full record for each code is fetched by the converter, which is called with the
            ' fixed "NC" document type. The instance created on the line above is replaced by the
            ' converter's result. This runs while the reader on this connection is still open.
            Objecto_Linha_De_Venda_OK2 = VendaUniversalOK.CONVERTER_DOCUMENTO_PARA_VENDA_UNIVERSAL(CodigoBase, "NC")
            Lista_de_vendas.Add(Objecto_Linha_De_Venda_OK2)

        Loop

        ' The connection is closed after the loop has read every code.
        Conn_VENDA.Close()
        Return Lista_de_vendas
    End Function

End Class
