''' <summary>
''' Loads pro-forma sales from the tb03VendasMercadoriaProf table through OleDb and derives totals
''' and a payment status from the stored amounts. BUSCAR_UMA_VENDA reads one pro-forma by its code
''' into a VendaProformaOK, computing the total discount, gross, net, a combined date-time text and
''' a status code. LISTAR_VENDAS_DE_UM_PERIODO only collects the codes of pro-formas registered in a
''' date range. It hands each code, tagged "PROFORMA", to
''' VendaUniversalOK.CONVERTER_DOCUMENTO_PARA_VENDA_UNIVERSAL, so the period list holds
''' VendaUniversalOK objects, not instances of this class. Each method opens its own connection from
''' VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao.
''' </summary>
Public Class VendaProformaOK

    Property CodigoVendaProforma As String
    Property ValorVendaSemImposto As Double
    Property Valor_bruto_da_Venda_com_imposto As Double
    Property ValorDescontoComercial As Double
    Property ValorDescontFinanceiro As Double
    Property ValorDescontoTotal As Double
    Property ValorLiquido As Double
    Property ValorImposto As Double

    Property CodigoCliente As String
    Property None_do_Cliente As String

    Property Id_do_Funcionario As String
    Property Nome_do_Funcionario As String

    Property DataVenda As DateTime
    Property DataHoraVenda As String
    Property Hora As Integer
    Property Minuto As Integer
    Property Segundo As Integer

    Property Estado_do_Documento As String
    Property Id_TipoDoc As String
    Property Nome_TipoDoc As String

    ''' <summary>
    ''' Filled from the ValorAindaNaoLiquidado column and compared with ValorLiquido to choose
    ''' Estado_de_pagamento.
    ''' </summary>
    Property Valor_em_Kilapi As Double
    Property Estado_de_pagamento As String

    Property CodigoVendaAGT As String
    Property OrigemDoDocumento As String

    Property Username As String
    Property DataVencimento As DateTime

    Property FoiAnulada As Boolean

    Public Property IdVendaResultanteSige As String
    Property IdVendaResultanteAGT As String

    ''' <summary>
    ''' Reads only the first row matching the code. The reader indexes below follow the order of the
    ''' field list built from Campos1 to Campos5, so adding or reordering a field shifts every index
    ''' after it.
    ''' </summary>
    Public Shared Function BUSCAR_UMA_VENDA(ByVal CodigoVendaProforma50 As String) As VendaProformaOK

        Dim ComandConn As New OleDb.OleDbCommand
        Dim Connect As New OleDb.OleDbConnection

        Connect.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Connect.Open()
        ' The Finally block closes the connection on every exit from this block, including the
        ' early Return Nothing and any exception thrown while reading or converting a column.
        Try


        Dim Campos1 As String
        Campos1 = "CodigoVenda, CodigoCliente, NomeCliente, ValorVenda, DataRegistoDiario,"
        Dim Campos2 As String
        Campos2 = "UsuarioMesmo, DescontoComercial, DescontoFinanceiro, ImpostoDeConsumo, Hora, Minuto,"
        Dim Campos3 As String
        Campos3 = "EstadoDoDocumento, CodigoEncomenda, TipoDeEmissao, Segundo,"
        Dim Campos4 As String
        Campos4 = "ValorAindaNaoLiquidado, CodigoDoDocumentoNoSaft, OrigemDoDocumento, EstadoDeRectificacaoPorNC,"
        Dim Campos5 As String
        Campos5 = "FoiEfectivada, CodigoFacturaAGT, CodigoFacturaSige"
        ' The five pieces join into 22 column names, read as indexes 0 to 21. Each piece except
        ' the last ends with a comma so that the concatenation stays a valid list.
        Dim Campos As String = Campos1 + Campos2 + Campos3 + Campos4 + Campos5

        Dim Condicao As String
        Condicao = " where CodigoVenda = ?"


        Dim Venda_final As VendaProformaOK
        Dim Cmd As String
        Cmd = "SELECT " + Campos + " FROM tb03VendasMercadoriaProf" + Condicao + ""

        ComandConn.CommandText = Cmd
        ComandConn.CommandType = CommandType.Text
        ComandConn.Connection = Connect
        ' OleDb binds parameters by position rather than by name, so this value fills the single ?
        ' in the where clause.
        ComandConn.Parameters.AddWithValue("?", CodigoVendaProforma50)

        Dim Lender As OleDb.OleDbDataReader
        Lender = ComandConn.ExecuteReader

        Dim SomaDescVendaEspecifica As Double
        SomaDescVendaEspecifica = 0

        Dim lista_Vendas_deste_vendedor As New List(Of VendaProformaOK), Contador As Integer
        Contador = 0

        ' When no pro-forma has this code, Nothing is returned.
        If Not Lender.Read() Then Return Nothing
        Venda_final = New VendaProformaOK
        Contador = Contador + 1

        Dim EstadoAnulacao As String
        Dim Desivel_estorno As Boolean
        Dim EstadoDeEstorno As String

        Venda_final.CodigoVendaProforma = Lender.GetString(0)
        Venda_final.CodigoCliente = Lender.GetString(1)
        Venda_final.None_do_Cliente = Lender.GetString(2)
        Venda_final.ValorVendaSemImposto = Lender.GetDouble(3)
        Venda_final.DataVenda = Lender.GetDateTime(4)
        Venda_final.Username = Lender.GetString(5)
        Venda_final.ValorDescontoComercial = Lender.GetDouble(6)
        Venda_final.ValorDescontFinanceiro = Lender.GetDouble(7)
        Venda_final.ValorDescontoTotal = Venda_final.ValorDescontoComercial + Venda_final.ValorDescontFinanceiro
        Venda_final.ValorImposto = Lender(8)
        Venda_final.Hora = Lender.GetInt32(9)
        Venda_final.Minuto = Lender.GetInt32(10)
        Venda_final.Estado_do_Documento = Lender(11)
        ' True only when the document state is "A", in either letter case.
        Venda_final.FoiAnulada = (UCase(Venda_final.Estado_do_Documento) = "A")

        EstadoAnulacao = Lender(12)
        ' Several columns land in differently named properties: TipoDeEmissao in Id_TipoDoc,
        ' ValorAindaNaoLiquidado in Valor_em_Kilapi, CodigoDoDocumentoNoSaft in CodigoVendaAGT,
        ' and CodigoFacturaAGT and CodigoFacturaSige in the IdVendaResultante pair.
        Venda_final.Id_TipoDoc = Lender(13)
        Venda_final.Segundo = Lender(14)
        Venda_final.Valor_em_Kilapi = Lender(15)
        Venda_final.CodigoVendaAGT = Lender(16)
        Venda_final.OrigemDoDocumento = Lender(17)
        EstadoDeEstorno = UCase(Lender(18))
        Desivel_estorno = Lender(19)
        Venda_final.IdVendaResultanteAGT = Lender(20)
        Venda_final.IdVendaResultanteSige = Lender(21)
        ' Gross subtracts only the commercial discount before adding tax. For example, 1000 minus
        ' 100 plus 126 gives 1026.
        Venda_final.Valor_bruto_da_Venda_com_imposto = (Venda_final.ValorVendaSemImposto - Venda_final.ValorDescontoComercial) + Venda_final.ValorImposto

        Venda_final.DataHoraVenda = Torvalor.Tempo.Criar_data_Completa_Em_TEXTO(Venda_final.DataVenda, Venda_final.Hora, Venda_final.Minuto, Venda_final.Segundo)

        Dim Valor_final_sem_virgula As Double
        ' The financial discount comes off after tax. Continuing the example, 1026 minus 26 gives
        ' a net of 1000.
        Valor_final_sem_virgula = Venda_final.Valor_bruto_da_Venda_com_imposto - Venda_final.ValorDescontFinanceiro
        ' The net is passed through a two-decimal format string and stored back into a Double.
        Venda_final.ValorLiquido = Format(Valor_final_sem_virgula, "###,##.00")
        ' The due date is simply the sale date.
        Venda_final.DataVencimento = Venda_final.DataVenda
        ' With a net of 1000, an outstanding value of 0 or less gives "TP", exactly 1000 gives
        ' "NP", and any other positive value, such as 400, gives "PP".
        If Venda_final.Valor_em_Kilapi <= 0 Then
            Venda_final.Estado_de_pagamento = "TP"
        Else
            If Venda_final.Valor_em_Kilapi = Venda_final.ValorLiquido Then
                Venda_final.Estado_de_pagamento = "NP"
            Else
                Venda_final.Estado_de_pagamento = "PP"
            End If
        End If
        Venda_final.Nome_TipoDoc = "Pró-Forma"
        Return Venda_final
        Finally
            Connect.Close()
        End Try
    End Function

    Public Shared Function LISTAR_VENDAS_DE_UM_PERIODO(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date) As List(Of VendaUniversalOK)

        Dim ComandConn As New OleDb.OleDbCommand
        Dim Connect As New OleDb.OleDbConnection

        Connect.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Connect.Open()


        Dim Campos As String
        Campos = "CodigoVenda"
        Dim Condicao As String
        ' BETWEEN includes both ends. The dates travel as text through CStr and are turned back
        ' into dates by CDATE inside the query. Rows whose code is '0' are skipped.
        Condicao = " where CodigoVenda <> '0' and (CDATE(DataRegistoDiario) BETWEEN CDATE(?) AND CDATE(?))"

        Dim Venda_final As VendaUniversalOK

        Dim Cmd As String
        Cmd = "SELECT " + Campos + " FROM tb03VendasMercadoriaProf" + Condicao + ""

        ComandConn.CommandText = Cmd
        ComandConn.CommandType = CommandType.Text
        ComandConn.Connection = Connect
        ComandConn.Parameters.AddWithValue("?", CStr(Data_Inicio50))
        ComandConn.Parameters.AddWithValue("?", CStr(Data_Fim50))

        Dim Lender As OleDb.OleDbDataReader
        Lender = ComandConn.ExecuteReader

        Dim SomaDescVendaEspecifica As Double
        SomaDescVendaEspecifica = 0

        Dim lista_Vendas_deste_vendedor As New List(Of VendaUniversalOK), Contador As Integer
        Contador = 0

        Dim CodigoDaVenda As String
        While Lender.Read = True
            CodigoDaVenda = Lender.GetString(0)

            Venda_final = New VendaUniversalOK

            ' Each code triggers its own conversion call while this reader is still open, and its
            ' result replaces the object created just above.
            Venda_final = VendaUniversalOK.CONVERTER_DOCUMENTO_PARA_VENDA_UNIVERSAL(CodigoDaVenda, "PROFORMA")

            lista_Vendas_deste_vendedor.Add(Venda_final)

        End While
        ' The connection is closed only after every row has been read and converted.
        Connect.Close()


        Return lista_Vendas_deste_vendedor

    End Function
End Class
