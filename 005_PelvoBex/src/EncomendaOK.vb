' Loads sales orders from the tb03Encomendas table through OleDb, using the shared connection
' string from the imported module. BUSCAR_UMA_ENCOMENDA reads one row by its code with a
' parameterized query. It maps the columns by position into an EncomendaOK and derives the totals
' and the cancelled and rectified flags from the stored fields. LISTAR_VENDAS_DE_UM_PERIODO
' selects the codes whose record date lies in a range. It turns each code into a VendaUniversalOK
' through CONVERTER_DOCUMENTO_PARA_VENDA_UNIVERSAL with the type "ENCO". Each method opens its own
' connection.
Imports System.Data
Imports Torvalor
Imports System.Data.OleDb
Imports VARIAVEIS_DE_CONEXAO

''' <summary>
''' Holds one order's header values. BUSCAR_UMA_ENCOMENDA sets most of them from columns and
''' computes the discount total, the two totals and the two flags from other properties.
''' </summary>
Public Class EncomendaOK

    Public Property CodigoEncomenda As String
    Public Property CodigoCliente As String
    Public Property DataVenda As Date
    Public Property DataUltimaModificacao As Date
    Public Property Username As String
    Public Property UsernameUltimaModificacao As String
    Public Property AnoEconomico As Integer
    ''' <summary>
    ''' Computed by the lookup as net sale minus commercial discount plus tax, not read from a
    ''' column.
    ''' </summary>
    Public Property Valor_Total_Com_imposto As Double
    Public Property ValorLiquido As Double
    Public Property ValorDescontoComercial As Double
    Public Property ValorDescontoFinanceiro As Double
    ''' <summary>
    ''' Sum of the commercial and financial discounts, set by the lookup.
    ''' </summary>
    Public Property ValorDescontoTotal As Double
    ''' <summary>
    ''' Starts at 0, and the lookup shown here does not set it.
    ''' </summary>
    Public Property Valor_JaLiquidado As Double = 0
    Public Property ValorCliente As Double = 0
    Public Property ValorCaixa As Double
    Public Property ValorBanco As Double
    Public Property Foi_Confirmada As Boolean
    Public Property Foi_Rectificada As Boolean
    Public Property ValorVendaSemImposto As Double
    Public Property Valor_Adiantado_na_encomenda As Double
    Public Property ValorImposto As Double
    Public Property Valor_adiantado As Double
    Public Property Hora_Venda As Integer
    Public Property Minuto_Venda As Integer
    Public Property NumeroDaFacturaAGT As String
    Public Property ValorTributavel As Double
    Public Property Estado_do_documento As String
    ''' <summary>
    ''' True only when Estado_do_documento is "A", compared without regard to case.
    ''' </summary>
    Public Property FoiAnulada As Boolean
    Public Property Lancado_na_tesouraria As Boolean
    Public Property Lancado_na_Contabilidade As Boolean
    Public Property Codigo_Encomenda As String
    Public Property Motivo_da_modificacao As String
    Public Property Codigo_de_barras As String
    Public Property segundo As Integer
    Public Property Tipo_de_documento As String
    Public Property Valor_Residual As Double
    Public Property OrigemDoDocumento As String
    Public Property CodigoMoeda As String
    Public Property TaxaMoeda As Double
    Public Property ValorMoedaExtrangeira As Double
    ''' <summary>
    ''' The lookup shown here leaves this empty, and the same holds for Valor_Adiantado_na_encomenda
    ''' and ValorMoedaExtrangeira.
    ''' </summary>
    Public Property AcordoXML As Object
    Public Property CodigoCAE As String
    Public Property EstadoDeRectificacao As String


    Public Shared Function BUSCAR_UMA_ENCOMENDA(Codigo_da_Venda50 As String) As EncomendaOK

        Dim Cn As New OleDbConnection
        Dim Cmd As New OleDbCommand

        Dim Codigo_da_Encomenda As String

        Dim Nome_do_Cliente50 As String


        Dim Campo1 As String
        Dim Campo2 As String
        Dim Campo3 As String
        Dim Campo4 As String
        Dim Campo5 As String
        Dim Campo6 As String
        Dim Campo7 As String
        Dim Campo8 As String
        Dim Campo9 As String

        Dim Primeiros_Campos As String


        Cn.ConnectionString = String_de_Conexao
        Cn.Open()


        ' The order of these names fixes the DR indexes used below, from DR(0) for CodigoVenda to
        ' DR(45) for EstadoDeRectificacaoPorNC. Adding or moving a name shifts every later index.
        ' Each chunk ends with a comma except the last, so joining them gives one valid list.
        Campo1 = "CodigoVenda, CodigoCliente, NomeCliente, ValorVenda, ValorTributaval,"
        Campo2 = "DataRegistoDiario, PrazoEmDias, Username, ValorCliente, ValorCaixa,"
        Campo3 = "ValorBanco, DescontoComercial, DescontoFinanceiro, AnoEconomico, ValorLiquidoEntregue,"
        Campo4 = "TaxaJuros, NumeroDePrestacoes, Confirmada, CMV, ImpostoDeConsumo,"
        Campo5 = "Hora, Minuto, EstadoDoDocumento, LancadaNaTesouraria, LancadaNaContabilidade, CodigoEncomenda,"
        Campo6 = "ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador, CodigoDeBarrasDaVenda,"
        Campo7 = "Segundo, TipoDeEmissao, ValorAindaNaoLiquidado, NifDoCliente, TelefoneDoCliente,"
        Campo8 = "CodigoDoDocumentoNoSaft, DataEnvioDaMercadoria, EnderecoDeCargaXML, EnderecoDeDescargaXML, MoradaDoCliente, OrigemDoDocumento, CodigoMoeda, TaxaDeCambio, CodigoActividadeEconomicaAGT, EstadoDeRectificacaoPorNC, FoiRectificada"

        Primeiros_Campos = Campo1 + Campo2 + Campo3 + Campo4 + Campo5 + Campo6 + Campo7 + Campo8


        Dim Sql, Sql0, Sql1, Sql2, Sql3, Sql4, Sql5, sql9, sql10 As String
        Dim DR As OleDbDataReader

        Sql4 = " WHERE CodigoVenda = ?"


        Sql = "SELECT " & Primeiros_Campos & " FROM tb03Encomendas" & Sql4 & ""

        Cmd.CommandText = Sql
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Cn
        ' A Nothing code is sent as an empty string, so the query still runs and matches only rows
        ' whose CodigoVenda is empty.
        Cmd.Parameters.AddWithValue("?", If(Codigo_da_Venda50, ""))

        Try
        DR = Cmd.ExecuteReader
        ' When no row matches the code, Nothing is returned.
        If Not DR.Read() Then Return Nothing


        Dim Encomenda_Enc As New EncomendaOK

        ' Values go straight from the reader into typed properties and locals through implicit
        ' conversion. Every mapped column must therefore hold a non-null value of a compatible
        ' type, or the assignment throws.
        Encomenda_Enc.CodigoEncomenda = DR(0)
        Encomenda_Enc.CodigoCliente = DR(1)

        Nome_do_Cliente50 = DR(2)


        Encomenda_Enc.ValorVendaSemImposto = DR(3)


        Encomenda_Enc.ValorTributavel = DR(4)
        Encomenda_Enc.DataVenda = DR(5)

        Dim Prazo50 As Integer
        Prazo50 = DR(6)

        Encomenda_Enc.Username = DR(7)
        Encomenda_Enc.ValorCliente = DR(8)
        Encomenda_Enc.ValorCaixa = DR(9)
        Encomenda_Enc.ValorBanco = DR(10)
        Encomenda_Enc.ValorDescontoComercial = DR(11)
        Encomenda_Enc.ValorDescontoFinanceiro = DR(12)
        ' For example, a commercial discount of 50 and a financial discount of 20 give 70.
        Encomenda_Enc.ValorDescontoTotal = Encomenda_Enc.ValorDescontoComercial + Encomenda_Enc.ValorDescontoFinanceiro


        Encomenda_Enc.AnoEconomico = DR(13)

        Dim Valor_Total50 As Double
        Valor_Total50 = DR(14)

        Dim Juro50 As Double
        Juro50 = DR(15)

        Dim Numero_de_Prestacoes50 As Integer
        Numero_de_Prestacoes50 = DR(16)
        Encomenda_Enc.Foi_Confirmada = DR(17)

        Dim CMV498 As Double
        CMV498 = DR(18)

        Encomenda_Enc.ValorImposto = DR(19)


        Encomenda_Enc.Hora_Venda = DR(20)
        Encomenda_Enc.Minuto_Venda = DR(21)

        Encomenda_Enc.Estado_do_documento = DR(22)
        ' UCase makes "a" and "A" both mark the order as cancelled. Any other state, including an
        ' empty one, leaves it active.
        If UCase(Encomenda_Enc.Estado_do_documento) = "A" Then

            Encomenda_Enc.FoiAnulada = True
        Else
            Encomenda_Enc.FoiAnulada = False
        End If

        Encomenda_Enc.Lancado_na_tesouraria = DR(23)
        Encomenda_Enc.Lancado_na_Contabilidade = DR(24)
        Encomenda_Enc.Codigo_Encomenda = DR(25)


        Encomenda_Enc.Valor_adiantado = DR(26)
        Encomenda_Enc.DataUltimaModificacao = DR(27)
        Encomenda_Enc.Motivo_da_modificacao = DR(28)
        Encomenda_Enc.UsernameUltimaModificacao = DR(29)


        Encomenda_Enc.Codigo_de_barras = DR(30)
        Encomenda_Enc.segundo = DR(31)
        Encomenda_Enc.Tipo_de_documento = DR(32)


        Encomenda_Enc.Valor_Residual = DR(33)

        Dim NUIT50 As String
        Dim Telefone50 As String
        NUIT50 = DR(34)
        Telefone50 = DR(35)

        Encomenda_Enc.NumeroDaFacturaAGT = DR(36)

        Dim DataEnvioMercadoria50 As String
        Dim CargaEndereco50 As String
        Dim DescargaEndereco50 As String


        DataEnvioMercadoria50 = DR(37)
        CargaEndereco50 = DR(38)
        DescargaEndereco50 = DR(39)


        Dim Morada50 As String

        Morada50 = DR(40)

        Encomenda_Enc.OrigemDoDocumento = DR(41)

        Encomenda_Enc.CodigoMoeda = DR(42)
        Encomenda_Enc.TaxaMoeda = DR(43)

        Encomenda_Enc.CodigoCAE = DR(44)


        ' The value is stored upper-cased, so "t" and "T" both set Foi_Rectificada.
        Encomenda_Enc.EstadoDeRectificacao = UCase(DR(45))
        Encomenda_Enc.Foi_Rectificada = (UCase(Encomenda_Enc.EstadoDeRectificacao) = "T")

        ' The commercial discount comes off before tax is added, and the financial discount comes
        ' off after. For example, 1000 net, 100 commercial discount and 126 tax give 1026, and a
        ' financial discount of 20 then leaves ValorLiquido at 1006.
        Encomenda_Enc.Valor_Total_Com_imposto = Encomenda_Enc.ValorVendaSemImposto - Encomenda_Enc.ValorDescontoComercial + Encomenda_Enc.ValorImposto
        Encomenda_Enc.ValorLiquido = Encomenda_Enc.Valor_Total_Com_imposto - Encomenda_Enc.ValorDescontoFinanceiro

        Dim N As New NumeroPorExtenso


        Return Encomenda_Enc
        Finally
            ' Runs on every exit from the Try, including the early Return Nothing. The check
            ' covers the case where ExecuteReader threw before DR was assigned.
            If DR IsNot Nothing Then DR.Close()
            Cn.Close()
        End Try


    End Function

    ''' <summary>
    ''' Gathers every order dated within the period, both ends included, as VendaUniversalOK
    ''' objects. The result is an empty list when nothing matches.
    ''' </summary>
    Shared Function LISTAR_VENDAS_DE_UM_PERIODO(Data_Inicio50 As Date, Data_Fim50 As Date) As List(Of VendaUniversalOK)

        Dim Cn As New OleDbConnection
        Dim Cmd As New OleDbCommand


        Dim Primeiros_Campos As String
        Dim Condicao As String

        Cn.ConnectionString = String_de_Conexao
        Cn.Open()


        Primeiros_Campos = "CodigoVenda"

        'Updatado para ajustar ao formato dd/mm/yyyy
        Condicao = " WHERE CodigoVenda <> '0' and (CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "'))"


        Dim Sql, Sql0, Sql1, Sql2, Sql3, Sql4, Sql5, sql9, sql10 As String
        Dim DR As OleDbDataReader

        ' The rows with code '0' are excluded. The two dates are written into the SQL as text and
        ' turned back into dates by CDATE on the database side.
        Sql3 = "SELECT " & Primeiros_Campos & " FROM tb03Encomendas" & Condicao & ""


        Cmd.CommandText = Sql3
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Cn

        ' This reader stays open on Cn for the whole loop while each conversion call runs.
        DR = Cmd.ExecuteReader

        Dim Lista_de_documentos_pendentes50 As New List(Of VendaUniversalOK)


        Do While DR.Read = True


            Dim Codigo_da_Encomenda As String
            Dim Encomenda_Enc As New VendaUniversalOK

            Codigo_da_Encomenda = DR(0)



            ' Each code is converted as an "ENCO" document, and the returned object replaces the
            ' one created just above. No ORDER BY is used, so the list follows the order in which
            ' the database returns the rows.
            Encomenda_Enc = VendaUniversalOK.CONVERTER_DOCUMENTO_PARA_VENDA_UNIVERSAL(Codigo_da_Encomenda, "ENCO")

            Lista_de_documentos_pendentes50.Add(Encomenda_Enc)


        Loop

        Cn.Close()


        Return Lista_de_documentos_pendentes50


    End Function

End Class
