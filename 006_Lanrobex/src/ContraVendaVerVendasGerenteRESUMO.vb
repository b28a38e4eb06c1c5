' Reads sales rows from the table tb03ContraVendasMercadoria through OleDb for a date range,
' optionally only those of one username. Each row becomes an instance of this same class, carrying
' derived totals, a payment-state code and a document-type label. The class serves both as the row
' record and as the query object: the constructor stores the connection string, and each listing
' method opens its own connection, builds a TOP-limited SELECT, reads the rows in order and closes
' the reader and the connection in Finally. LISTAR_VENDAS_POR_N adds a client-name filter and one
' more type code.
Imports System.Data.OleDb
Public Class ContraVendaVerVendasGerenteRESUMO
    Public Property Nº As String
    Public Property Id_Venda As String
    Public Property Valor_bruto_da_Venda_sem_imposto As Double
    Public Property Valor_bruto_da_Venda_com_imposto As Double
    Public Property Desconto As Double
    Public Property Valor_Liquido As Double
    Public Property Imposto_IVA As Double
    Public Property Id_do_Cliente As String
    Public Property None_do_Cliente As String
    Public Property Id_do_Funcionario As String
    Public Property Nome_do_Funcionario As String
    Public Property Data_da_Venda As String
    Public Property Codigo_Encomenda As String
    Public Property Hora As Integer
    Public Property Minuto As Integer
    Public Property Estado_do_Documento As String
    Public Property Id_TipoDoc As String
    Public Property Nome_TipoDoc As String
    Public Property Valor_em_Kilapi As Double
    Public Property Estado_de_pagamento As String
    Public Property Cod_Doc_Saft As String
    Public Property OrigemDoDocumento As String
    Public Property CodigoContraVendaOrigemAGT As String
    Public Property CodigoContraVendaOrigemSIGE As String

    Public Property LancadoNaTesouraria As Boolean
    Public Property LancadoNaContabilidade As Boolean

    ''' <summary>
    ''' Passed on unchanged to every row instance that a listing creates, so those instances can run
    ''' listings too.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' Only stores the connection string; no connection is opened until a listing method runs.
    ''' </summary>
    Public Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    ''' <summary>
    ''' The date range is inclusive at both ends through BETWEEN, and TopDeVendasAMostrar50 caps the
    ''' row count. Username50 is used only when Mostrar_de_Todos_Usuarios50 is False, with Nothing
    ''' sent as an empty string.
    ''' </summary>
    Public Function LISTAR_VENDAS(Data_Inicio50 As Date, Data_Fim50 As Date, Mostrar_de_Todos_Usuarios50 As Boolean, TopDeVendasAMostrar50 As Integer, Username50 As String) As List(Of ContraVendaVerVendasGerenteRESUMO)
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Dr As OleDbDataReader = Nothing
        Try
        ' The reader below reads these columns by ordinal 0 to 20, so adding, removing or
        ' reordering a column shifts every index. The trailing commas in parts 1 to 3 are what
        ' separate them once concatenated.
        Dim VendasCAMPOS1 As String = "CodigoContraVenda, CodigoCliente, NomeCliente, ValorVenda, DataRegistoDiario,"
        Dim VendasCAMPOS2 As String = "Username, DescontoComercial, DescontoFinanceiro, ImpostoDeConsumo, Hora, Minuto,"
        Dim VendasCAMPOS3 As String = "EstadoDoDocumento, LancadaNaTesouraria, LancadaNaContabilidade, CodigoEncomenda, TipoDeEmissao, ValorAindaNaoLiquidado, CodigoDoDocumentoNoSaft,"
        Dim VendasCAMPOS4 As String = "OrigemDoDocumento,CodigoVendaOrigem, CodigoVendaOrigemAGT"
        Dim VendasCAMPOS As String = VendasCAMPOS1 & VendasCAMPOS2 & VendasCAMPOS3 & VendasCAMPOS4
        ' OleDb binds ? placeholders by position, not by name, so parameters must be added in the
        ' order the placeholders appear.
        Dim FiltroUser As String = " and Username = ?"
        If Mostrar_de_Todos_Usuarios50 = True Then
            FiltroUser = ""
        End If
        ' Both dates enter the SQL text in their default string form, wrapped in CDATE, and are
        ' compared against DataRegistoDiario after converting it the same way.
        Dim Filtro As String = " where CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "')" & FiltroUser
        Dim Ordenar As String = ""
        ' Ordenar is empty, so there is no ORDER BY and rows arrive in provider order. With a cap
        ' of 50 this yields "SELECT TOP 50 CodigoContraVenda, ... FROM tb03ContraVendasMercadoria
        ' where ...".
        Dim Sql As String = "SELECT TOP " & TopDeVendasAMostrar50 & " " & VendasCAMPOS & " FROM tb03ContraVendasMercadoria" & Filtro & Ordenar
        Comando.CommandText = Sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        If Mostrar_de_Todos_Usuarios50 = False Then
            Comando.Parameters.AddWithValue("@Username", If(Username50, ""))
        End If
        Dr = Comando.ExecuteReader
        Dim Valor_Liquido_total As Double = 0
        Dim ListaDeVendas As New List(Of ContraVendaVerVendasGerenteRESUMO)
        ' Numbers rows from 1 in read order, and each number goes with a length of 2 to the
        ' conversion that fills Nº.
        Dim Contador As Integer = 0
        While Dr.Read()
            Dim Venda As New ContraVendaVerVendasGerenteRESUMO(String_de_conexao_local80)
            Contador += 1
            Venda.Nº = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador, 2)
            ' GetString, GetDouble, GetDateTime and the implicit conversions of Item all assume
            ' non-null values in these columns.
            Venda.Id_Venda = Dr.GetString(0)
            Venda.Id_do_Cliente = Dr.GetString(1)
            Venda.None_do_Cliente = Dr.GetString(2)
            Venda.Valor_bruto_da_Venda_sem_imposto = Dr.GetDouble(3)
            Venda.Data_da_Venda = Dr.GetDateTime(4)

            Dim Username As String = Dr.GetString(5)
            Dim DescontoComercial As Double = Dr.GetDouble(6)
            Dim DescontoFinanceiro As Double = Dr.GetDouble(7)
            ' The two discount columns are summed, for example 10 + 5 gives 15.
            Venda.Desconto = DescontoComercial + DescontoFinanceiro
            Venda.Imposto_IVA = Dr.Item(8)
            Venda.Hora = Dr.GetInt32(9)
            Venda.Minuto = Dr.GetInt32(10)

            Venda.Estado_do_Documento = Dr.Item(11)
            Venda.LancadoNaTesouraria = Dr.Item(12)
            Venda.LancadoNaContabilidade = Dr.Item(13)
            Venda.Codigo_Encomenda = Dr.Item(14)
            Venda.Id_TipoDoc = Dr.Item(15)
            Venda.Valor_em_Kilapi = Dr.Item(16)
            Venda.Cod_Doc_Saft = Dr.Item(17)
            Venda.OrigemDoDocumento = Dr.Item(18)
            Venda.CodigoContraVendaOrigemSIGE = Dr.Item(19)
            Venda.CodigoContraVendaOrigemAGT = Dr.Item(20)
            ' Worked example: a gross of 1000 plus 140 tax gives 1140, and with Desconto 40 the
            ' net is 1100.
            Venda.Valor_bruto_da_Venda_com_imposto = Venda.Valor_bruto_da_Venda_sem_imposto + Venda.Imposto_IVA
            Dim Valor_Liquido As Double = Venda.Valor_bruto_da_Venda_com_imposto - Venda.Desconto
            ' Formatting rounds the net to two decimals, and the text is converted back to Double
            ' for the property, so 1100.456 becomes 1100.46.
            Venda.Valor_Liquido = Format(Valor_Liquido, "###,##.00")

            ' Valor_em_Kilapi comes from ValorAindaNaoLiquidado. With a net of 1100, a value of 0
            ' gives "TP", 1100 gives "NP" and 300 gives "PP". The equality test is an exact Double
            ' comparison against the rounded net.
            If Venda.Valor_em_Kilapi <= 0 Then
                Venda.Estado_de_pagamento = "TP"
            ElseIf Venda.Valor_em_Kilapi = Venda.Valor_Liquido Then
                Venda.Estado_de_pagamento = "NP"
            Else
                Venda.Estado_de_pagamento = "PP"
            End If
            ' Only FT, FR and NC are named here, so VD falls to "Outro" in this method.
            If Venda.Id_TipoDoc = "FT" Then
                Venda.Nome_TipoDoc = "Factura"
            ElseIf Venda.Id_TipoDoc = "FR" Then
                Venda.Nome_TipoDoc = "Factura/Recibo"
            ElseIf Venda.Id_TipoDoc = "NC" Then
                Venda.Nome_TipoDoc = "Nota de Crédito"
            Else
                Venda.Nome_TipoDoc = "Outro"
            End If
            ListaDeVendas.Add(Venda)
        End While
        ' The Finally block still runs after this Return, closing the reader before its
        ' connection.
        Return ListaDeVendas
        Finally
            If Dr IsNot Nothing Then Dr.Close()
            Conexao.Close()
        End Try
    End Function
    ''' <summary>
    ''' The same as LISTAR_VENDAS, with an extra contains-match on NomeCliente taken from Nome50.
    ''' </summary>
    Public Function LISTAR_VENDAS_POR_N(Data_Inicio50 As Date, Data_Fim50 As Date, Mostrar_de_Todos_Usuarios50 As Boolean, Nome50 As String, TopoDeVendas50 As Integer, Username50 As String) As List(Of ContraVendaVerVendasGerenteRESUMO)
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Dr As OleDbDataReader = Nothing
        Try
        Dim VendasCAMPOS1 As String = "CodigoContraVenda, CodigoCliente, NomeCliente, ValorVenda, DataRegistoDiario,"
        Dim VendasCAMPOS2 As String = "Username, DescontoComercial, DescontoFinanceiro, ImpostoDeConsumo, Hora, Minuto,"
        Dim VendasCAMPOS3 As String = "EstadoDoDocumento, LancadaNaTesouraria, LancadaNaContabilidade, CodigoEncomenda, TipoDeEmissao, ValorAindaNaoLiquidado, CodigoDoDocumentoNoSaft,"
        Dim VendasCAMPOS4 As String = "OrigemDoDocumento,CodigoVendaOrigem, CodigoVendaOrigemAGT"
        Dim VendasCAMPOS As String = VendasCAMPOS1 & VendasCAMPOS2 & VendasCAMPOS3 & VendasCAMPOS4
        ' The name placeholder comes before the username one, which is why the name parameter is
        ' added first below.
        Dim FiltroUser As String = " and NomeCliente Like ? and Username = ?"
        If Mostrar_de_Todos_Usuarios50 = True Then
            FiltroUser = " and NomeCliente Like ?"
        End If
        Dim Filtro As String = " where CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "')" & FiltroUser
        Dim Ordenar As String = ""
        Dim Sql As String = "SELECT TOP " & TopoDeVendas50 & " " & VendasCAMPOS & " FROM tb03ContraVendasMercadoria" & Filtro & Ordenar

        Comando.CommandText = Sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' Wraps the name for a substring match, so "Silva" becomes "%Silva%", and a Nothing name
        ' becomes "%%".
        Comando.Parameters.AddWithValue("@Nome", "%" & Nome50 & "%")
        If Mostrar_de_Todos_Usuarios50 = False Then
            Comando.Parameters.AddWithValue("@Username", If(Username50, ""))
        End If
        Dr = Comando.ExecuteReader
        Dim Valor_Liquido_total As Double = 0
        Dim ListaDeVendas As New List(Of ContraVendaVerVendasGerenteRESUMO)
        Dim Contador As Integer = 0
        While Dr.Read()
            Dim Venda As New ContraVendaVerVendasGerenteRESUMO(String_de_conexao_local80)
            Contador += 1
            Venda.Nº = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador, 2)
            Venda.Id_Venda = Dr.GetString(0)
            Venda.Id_do_Cliente = Dr.GetString(1)
            Venda.None_do_Cliente = Dr.GetString(2)
            Venda.Valor_bruto_da_Venda_sem_imposto = Dr.GetDouble(3)
            Venda.Data_da_Venda = Dr.GetDateTime(4)

            Dim Username As String = Dr.GetString(5)
            Dim DescontoComercial As Double = Dr.GetDouble(6)
            Dim DescontoFinanceiro As Double = Dr.GetDouble(7)
            Venda.Desconto = DescontoComercial + DescontoFinanceiro
            Venda.Imposto_IVA = Dr.Item(8)
            Venda.Hora = Dr.GetInt32(9)
            Venda.Minuto = Dr.GetInt32(10)

            Venda.Estado_do_Documento = Dr.Item(11)
            Venda.LancadoNaTesouraria = Dr.Item(12)
            Venda.LancadoNaContabilidade = Dr.Item(13)
            Venda.Codigo_Encomenda = Dr.Item(14)
            Venda.Id_TipoDoc = Dr.Item(15)
            Venda.Valor_em_Kilapi = Dr.Item(16)
            Venda.Cod_Doc_Saft = Dr.Item(17)
            Venda.OrigemDoDocumento = Dr.Item(18)
            Venda.CodigoContraVendaOrigemSIGE = Dr.Item(19)
            Venda.CodigoContraVendaOrigemAGT = Dr.Item(20)
            Venda.Valor_bruto_da_Venda_com_imposto = Venda.Valor_bruto_da_Venda_sem_imposto + Venda.Imposto_IVA
            Dim Valor_Liquido As Double = Venda.Valor_bruto_da_Venda_com_imposto - Venda.Desconto
            Venda.Valor_Liquido = Format(Valor_Liquido, "###,##.00")

            If Venda.Valor_em_Kilapi <= 0 Then
                Venda.Estado_de_pagamento = "TP"
            ElseIf Venda.Valor_em_Kilapi = Venda.Valor_Liquido Then
                Venda.Estado_de_pagamento = "NP"
            Else
                Venda.Estado_de_pagamento = "PP"
            End If
            If Venda.Id_TipoDoc = "FT" Then
                Venda.Nome_TipoDoc = "Factura"
            ElseIf Venda.Id_TipoDoc = "FR" Then
                Venda.Nome_TipoDoc = "Factura/Recibo"
            ElseIf Venda.Id_TipoDoc = "VD" Then
                Venda.Nome_TipoDoc = "Venda à Dinheiro"
            ElseIf Venda.Id_TipoDoc = "NC" Then
                Venda.Nome_TipoDoc = "Nota de Crédito"
            Else
                Venda.Nome_TipoDoc = "Outro"
            End If
            ListaDeVendas.Add(Venda)
        End While
        Return ListaDeVendas
        Finally
            If Dr IsNot Nothing Then Dr.Close()
            Conexao.Close()
        End Try
    End Function
End Class
