' Loads pro-forma sales from the Access-style table tb03VendasMercadoriaProf through OleDb and
' turns each row into an instance of this same class, which serves as both the loader and the row
' object. Both list methods build the same 22-column SELECT and open their own connection from the
' stored connection string. They walk the reader once and derive gross-with-tax, net value, due
' date and a payment-state code for each row. LISTAR_VENDAS filters by date, user and settled
' flag; LISTAR_VENDAS_POR_N also filters by a client-name fragment.
Imports System.Data.OleDb
Imports Torvalor
Public Class VerVendasGerenteRESUMO555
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
    Public Property DataVenda As Date
    Public Property DataHoraVenda As String
    Public Property Hora As Integer
    Public Property Minuto As Integer
    Public Property Segundo As Integer
    Public Property Estado_do_Documento As String
    Public Property Id_TipoDoc As String
    Public Property Nome_TipoDoc As String
    Public Property Valor_em_Kilapi As Double
    Public Property Estado_de_pagamento As String
    Public Property Cod_Doc_Saft As String
    Public Property OrigemDoDocumento As String
    Public Property Username As String
    Public Property DataVencimento As Date
    Public Property FoiEfectivada As Boolean
    Public Property IdVendaRealSige As String
    Public Property IdVendaRealAGT As String
    ''' <summary>
    ''' Set only by the constructor. Every instance built by the list methods receives the same
    ''' value.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' The other properties stay at their defaults here; the list methods fill them one row at a
    ''' time.
    ''' </summary>
    Public Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Returns at most TopDeVendasAMostrar50 rows dated from Data_Inicio50 to Data_Fim50, both ends
    ''' included by BETWEEN. When Mostrar_de_Todos_Usuarios50 is False, only rows whose UsuarioMesmo
    ''' equals Username50 are returned. When MostrarEfectivadas50 is False, only rows with
    ''' FoiEfectivada = False are returned. DiasParaVencimentoPP50 is added to each sale date to get
    ''' DataVencimento.
    ''' </summary>
    Public Function LISTAR_VENDAS(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date, ByVal Mostrar_de_Todos_Usuarios50 As Boolean, ByVal MostrarEfectivadas50 As Boolean, ByVal TopDeVendasAMostrar50 As Integer, ByVal Username50 As String, ByVal DiasParaVencimentoPP50 As Integer) As List(Of VerVendasGerenteRESUMO555)
        Dim conexao6 As New OleDbConnection()
        Dim comando6 As New OleDbCommand()

        conexao6.ConnectionString = String_de_conexao_local80
        ' The connection is opened before the Try, so a failure here leaves nothing for the
        ' Finally to close.
        conexao6.Open()

        Dim StrLigacao0 As String
        Dim camposFixos, camposDinamicos, camposDinamicos3, StrCampos As String
        Dim StrCondicao0 As String
        Try
        ' The single "?" placeholder is bound further down, but only when the filter is kept. The
        ' check at that point must stay in step with this one, or the placeholder and parameter
        ' count will differ.
        Dim StrCondicao_PorPessoa As String = " and UsuarioMesmo = ?"

        If Mostrar_de_Todos_Usuarios50 = True Then
            StrCondicao_PorPessoa = ""
        End If


        Dim StrCondicao3_Efectivadas As String = " and FoiEfectivada = False"
        If MostrarEfectivadas50 = True Then
            StrCondicao3_Efectivadas = ""
        End If

        ' Each list ends with a comma, except the last one, so plain concatenation gives one valid
        ' column list. The position of each column here is the ordinal read later: 0 to 4 come
        ' from camposFixos, 5 to 10 from camposDinamicos and 11 to 21 from camposDinamicos3.
        camposFixos = "CodigoVenda, CodigoCliente, NomeCliente, ValorVenda, DataRegistoDiario,"
        camposDinamicos = "UsuarioMesmo, DescontoComercial, DescontoFinanceiro, ImpostoDeConsumo, Hora, Minuto,"
        camposDinamicos3 = "EstadoDoDocumento, CodigoEncomenda, TipoDeEmissao, Segundo, ValorAindaNaoLiquidado, CodigoDoDocumentoNoSaft, OrigemDoDocumento, EstadoDeRectificacaoPorNC, FoiEfectivada, CodigoFacturaAGT, CodigoFacturaSige"

        StrCampos = camposFixos & camposDinamicos & camposDinamicos3
        ' The two dates are turned into text by VB string conversion and parsed back by CDATE
        ' inside the query; only the user value is passed as a parameter.
        StrCondicao0 = " where CodigoVenda <> '0' and (CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "'))" & StrCondicao_PorPessoa
        StrLigacao0 = "SELECT TOP " & TopDeVendasAMostrar50 & " " & StrCampos & " FROM tb03VendasMercadoriaProf" & StrCondicao0 & "" & StrCondicao3_Efectivadas & ""

        comando6.CommandText = StrLigacao0
        comando6.CommandType = CommandType.Text
        comando6.Connection = conexao6
        If Mostrar_de_Todos_Usuarios50 = False Then
            ' OleDb binds "?" placeholders by position, not by name, so "@UsuarioMesmo" is only a
            ' label. A Nothing username is sent as an empty string, which matches only rows with
            ' an empty UsuarioMesmo.
            comando6.Parameters.AddWithValue("@UsuarioMesmo", If(Username50, ""))
        End If

        'NOTA: É sempre necessário ligar à base de dados.

        Dim MEU_RECEPTOR6 As OleDb.OleDbDataReader = comando6.ExecuteReader
        Dim Valor_bruto_Da_Venda_IVA_ALugado70 As Double = 0

        'DECLARAR LISTA
        Dim LISTA = New List(Of VerVendasGerenteRESUMO555)
        'DECLARAR CONTADORES SE HOUVER NECESSIDADE
        Dim contador32 As Integer = 0
        ' A single forward pass over the reader. Each row becomes one new object appended to LISTA
        ' in reader order.
        While MEU_RECEPTOR6.Read = True

            Dim VerVendasGerenteRESUMO30 As VerVendasGerenteRESUMO555 = New VerVendasGerenteRESUMO555(String_de_conexao_local80)
            contador32 = contador32 + 1
            'ADICIONA NA LISTA E PREENCHE
            VerVendasGerenteRESUMO30.Nº = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contador32, 2)
            ' GetString, GetDouble, GetDateTime and GetInt32 throw when the column holds DBNull.
            ' Implicit conversion of Item(n) to a typed property fails the same way, and the
            ' Finally still closes the connection.
            VerVendasGerenteRESUMO30.Id_Venda = MEU_RECEPTOR6.GetString(0)
            VerVendasGerenteRESUMO30.Id_do_Cliente = MEU_RECEPTOR6.GetString(1)
            VerVendasGerenteRESUMO30.None_do_Cliente = MEU_RECEPTOR6.GetString(2)
            VerVendasGerenteRESUMO30.Valor_bruto_da_Venda_sem_imposto = MEU_RECEPTOR6.GetDouble(3)
            VerVendasGerenteRESUMO30.DataVenda = MEU_RECEPTOR6.GetDateTime(4)
            VerVendasGerenteRESUMO30.Username = MEU_RECEPTOR6.GetString(5)

            Dim Desconto1 As Double = MEU_RECEPTOR6.GetDouble(6)
            Dim Desconto2 As Double = MEU_RECEPTOR6.GetDouble(7)
            ' The stored discount is the commercial plus the financial discount, for example 3 + 1
            ' = 4.
            VerVendasGerenteRESUMO30.Desconto = Desconto1 + Desconto2
            VerVendasGerenteRESUMO30.Imposto_IVA = MEU_RECEPTOR6.Item(8)
            VerVendasGerenteRESUMO30.Hora = MEU_RECEPTOR6.GetInt32(9)
            VerVendasGerenteRESUMO30.Minuto = MEU_RECEPTOR6.GetInt32(10)
            VerVendasGerenteRESUMO30.Estado_do_Documento = MEU_RECEPTOR6.Item(11)
            Dim CodigoEncomendaDaVENDA67 As String = MEU_RECEPTOR6.Item(12)
            VerVendasGerenteRESUMO30.Id_TipoDoc = MEU_RECEPTOR6.Item(13)
            VerVendasGerenteRESUMO30.Segundo = MEU_RECEPTOR6.Item(14)
            VerVendasGerenteRESUMO30.Valor_em_Kilapi = MEU_RECEPTOR6.Item(15)
            VerVendasGerenteRESUMO30.Cod_Doc_Saft = MEU_RECEPTOR6.Item(16)
            VerVendasGerenteRESUMO30.OrigemDoDocumento = MEU_RECEPTOR6.Item(17)
            Dim EstadoDeRectificacaoPorNC As String = UCase(MEU_RECEPTOR6.Item(18))
            VerVendasGerenteRESUMO30.FoiEfectivada = MEU_RECEPTOR6.Item(19)
            VerVendasGerenteRESUMO30.IdVendaRealAGT = MEU_RECEPTOR6.Item(20)
            VerVendasGerenteRESUMO30.IdVendaRealSige = MEU_RECEPTOR6.Item(21)


            ' Gross with tax is the gross value plus ImpostoDeConsumo, for example 100 + 14 = 114.
            VerVendasGerenteRESUMO30.Valor_bruto_da_Venda_com_imposto = VerVendasGerenteRESUMO30.Valor_bruto_da_Venda_sem_imposto + VerVendasGerenteRESUMO30.Imposto_IVA
            VerVendasGerenteRESUMO30.DataHoraVenda = Tempo.Criar_data_Completa_Em_TEXTO(VerVendasGerenteRESUMO30.DataVenda, VerVendasGerenteRESUMO30.Hora, VerVendasGerenteRESUMO30.Minuto, VerVendasGerenteRESUMO30.Segundo)


            ' Net is gross with tax minus the combined discount, for example 114 - 4 = 110.
            Dim Valor_liquido40 As Double = VerVendasGerenteRESUMO30.Valor_bruto_da_Venda_com_imposto - VerVendasGerenteRESUMO30.Desconto
            ' Format gives a two-decimal string that is converted back to Double for
            ' Valor_Liquido. The comparison below uses that converted value.
            VerVendasGerenteRESUMO30.Valor_Liquido = Format(Valor_liquido40, "###,##.00")

            ' A negative or zero day count gives a due date on or before the sale date.
            VerVendasGerenteRESUMO30.DataVencimento = VerVendasGerenteRESUMO30.DataVenda.AddDays(DiasParaVencimentoPP50)


            ' ValorAindaNaoLiquidado decides the code. With a net value of 110: 0 or below gives
            ' "TP", exactly 110 gives "NP", and 50 gives "PP". A value above 110 also falls to
            ' "PP". The equality test is exact, so a tiny rounding gap between the two values
            ' yields "PP" instead of "NP".
            If VerVendasGerenteRESUMO30.Valor_em_Kilapi <= 0 Then
                'TOTALMENTE PAGA
                VerVendasGerenteRESUMO30.Estado_de_pagamento = "TP"
            ElseIf VerVendasGerenteRESUMO30.Valor_em_Kilapi = VerVendasGerenteRESUMO30.Valor_Liquido Then
                'NAO PAGA
                VerVendasGerenteRESUMO30.Estado_de_pagamento = "NP"
            Else
                'PARCIALMENTE PAGA
                VerVendasGerenteRESUMO30.Estado_de_pagamento = "PP"
            End If

            ' Every row gets this label whatever TipoDeEmissao held in Id_TipoDoc.
            VerVendasGerenteRESUMO30.Nome_TipoDoc = "Pró-Forma"
            LISTA.Add(VerVendasGerenteRESUMO30)
        End While

        Return LISTA
        Finally
            ' Runs on the return path and on any exception thrown inside the Try.
            conexao6.Close()
        End Try
    End Function

    ''' <summary>
    ''' Same query, mapping and derivations as LISTAR_VENDAS, with an extra name filter. NomeCliente
    ''' must contain Nome50, using % wildcards on both sides. When the user filter applies, it tests
    ''' the Username column against Username50.
    ''' </summary>
    Public Function LISTAR_VENDAS_POR_N(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date, ByVal Mostrar_de_Todos_Usuarios50 As Boolean, ByVal MostrarEfectivadas50 As Boolean, ByVal Nome50 As String, ByVal TopoDeVendas50 As Integer, ByVal Username50 As String, ByVal DiasParaVencimentoPP50 As Integer) As List(Of VerVendasGerenteRESUMO555)
        Dim conexao6 As New OleDbConnection()
        Dim comando6 As New OleDbCommand()

        conexao6.ConnectionString = String_de_conexao_local80
        conexao6.Open()

        Dim StrLigacao0 As String
        Dim camposFixos, camposDinamicos, camposDinamicos3, StrCampos As String
        Dim StrCondicao0 As String
        Try
        ' The name placeholder comes first in both variants, so the name parameter is always the
        ' first one added. The user parameter is added second, and only when its placeholder
        ' exists.
        Dim StrCondicao_PorPessoa As String = " and NomeCliente Like ? and Username = ?"

        If Mostrar_de_Todos_Usuarios50 = True Then
            StrCondicao_PorPessoa = " and NomeCliente Like ?"
        End If

        Dim StrCondicao3_Efectivadas As String = " and FoiEfectivada = False"
        If MostrarEfectivadas50 = True Then
            StrCondicao3_Efectivadas = ""
        End If

        camposFixos = "CodigoVenda, CodigoCliente, NomeCliente, ValorVenda, DataRegistoDiario,"
        camposDinamicos = "UsuarioMesmo, DescontoComercial, DescontoFinanceiro, ImpostoDeConsumo, Hora, Minuto,"
        camposDinamicos3 = "EstadoDoDocumento, CodigoEncomenda, TipoDeEmissao, Segundo, ValorAindaNaoLiquidado, CodigoDoDocumentoNoSaft, OrigemDoDocumento, EstadoDeRectificacaoPorNC, FoiEfectivada, CodigoFacturaAGT, CodigoFacturaSige"

        StrCampos = camposFixos & camposDinamicos & camposDinamicos3

        StrCondicao0 = " where CodigoVenda <> '0' and (CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "'))" & StrCondicao_PorPessoa
        StrLigacao0 = "SELECT TOP " & TopoDeVendas50 & " " & StrCampos & " FROM tb03VendasMercadoriaProf" & StrCondicao0 & "" & StrCondicao3_Efectivadas & ""

        comando6.CommandText = StrLigacao0
        comando6.CommandType = CommandType.Text
        comando6.Connection = conexao6
        ' Added before the user parameter because OleDb matches values to "?" by order. With
        ' Nome50 as Nothing the pattern becomes "%%", which matches any non-null name.
        comando6.Parameters.AddWithValue("@NomeCliente", "%" & Nome50 & "%")
        If Mostrar_de_Todos_Usuarios50 = False Then
            comando6.Parameters.AddWithValue("@Username", If(Username50, ""))
        End If

        'NOTA: É sempre necessário ligar à base de dados.

        Dim MEU_RECEPTOR6 As OleDb.OleDbDataReader = comando6.ExecuteReader
        Dim Valor_bruto_Da_Venda_IVA_ALugado70 As Double = 0

        'DECLARAR LISTA
        Dim LISTA = New List(Of VerVendasGerenteRESUMO555)
        'DECLARAR CONTADORES SE HOUVER NECESSIDADE
        Dim contador32 As Integer = 0
        ' From here on each row is read and derived exactly as in LISTAR_VENDAS. A change to the
        ' column list or the rules must be made in both methods.
        While MEU_RECEPTOR6.Read = True

            Dim VerVendasGerenteRESUMO30 As VerVendasGerenteRESUMO555 = New VerVendasGerenteRESUMO555(String_de_conexao_local80)
            contador32 = contador32 + 1
            'ADICIONA NA LISTA E PREENCHE
            VerVendasGerenteRESUMO30.Nº = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contador32, 2)
            VerVendasGerenteRESUMO30.Id_Venda = MEU_RECEPTOR6.GetString(0)
            VerVendasGerenteRESUMO30.Id_do_Cliente = MEU_RECEPTOR6.GetString(1)
            VerVendasGerenteRESUMO30.None_do_Cliente = MEU_RECEPTOR6.GetString(2)
            VerVendasGerenteRESUMO30.Valor_bruto_da_Venda_sem_imposto = MEU_RECEPTOR6.GetDouble(3)
            VerVendasGerenteRESUMO30.DataVenda = MEU_RECEPTOR6.GetDateTime(4)
            VerVendasGerenteRESUMO30.Username = MEU_RECEPTOR6.GetString(5)

            Dim Desconto1 As Double = MEU_RECEPTOR6.GetDouble(6)
            Dim Desconto2 As Double = MEU_RECEPTOR6.GetDouble(7)
            VerVendasGerenteRESUMO30.Desconto = Desconto1 + Desconto2
            VerVendasGerenteRESUMO30.Imposto_IVA = MEU_RECEPTOR6.Item(8)
            VerVendasGerenteRESUMO30.Hora = MEU_RECEPTOR6.GetInt32(9)
            VerVendasGerenteRESUMO30.Minuto = MEU_RECEPTOR6.GetInt32(10)
            VerVendasGerenteRESUMO30.Estado_do_Documento = MEU_RECEPTOR6.Item(11)
            Dim CodigoEncomendaDaVENDA67 As String = MEU_RECEPTOR6.Item(12)
            VerVendasGerenteRESUMO30.Id_TipoDoc = MEU_RECEPTOR6.Item(13)
            VerVendasGerenteRESUMO30.Segundo = MEU_RECEPTOR6.Item(14)
            VerVendasGerenteRESUMO30.Valor_em_Kilapi = MEU_RECEPTOR6.Item(15)
            VerVendasGerenteRESUMO30.Cod_Doc_Saft = MEU_RECEPTOR6.Item(16)
            VerVendasGerenteRESUMO30.OrigemDoDocumento = MEU_RECEPTOR6.Item(17)
            Dim EstadoDeRectificacaoPorNC As String = UCase(MEU_RECEPTOR6.Item(18))
            VerVendasGerenteRESUMO30.FoiEfectivada = MEU_RECEPTOR6.Item(19)
            VerVendasGerenteRESUMO30.IdVendaRealAGT = MEU_RECEPTOR6.Item(20)
            VerVendasGerenteRESUMO30.IdVendaRealSige = MEU_RECEPTOR6.Item(21)


            VerVendasGerenteRESUMO30.Valor_bruto_da_Venda_com_imposto = VerVendasGerenteRESUMO30.Valor_bruto_da_Venda_sem_imposto + VerVendasGerenteRESUMO30.Imposto_IVA
            VerVendasGerenteRESUMO30.DataHoraVenda = Tempo.Criar_data_Completa_Em_TEXTO(VerVendasGerenteRESUMO30.DataVenda, VerVendasGerenteRESUMO30.Hora, VerVendasGerenteRESUMO30.Minuto, VerVendasGerenteRESUMO30.Segundo)

            Dim Valor_liquido40 As Double = VerVendasGerenteRESUMO30.Valor_bruto_da_Venda_com_imposto - VerVendasGerenteRESUMO30.Desconto
            ' As in the first method, the formatted string is converted back to Double before the
            ' payment-state comparison.
            VerVendasGerenteRESUMO30.Valor_Liquido = Format(Valor_liquido40, "###,##.00")

            VerVendasGerenteRESUMO30.DataVencimento = VerVendasGerenteRESUMO30.DataVenda.AddDays(DiasParaVencimentoPP50)

            ' Same rule: 0 or below gives "TP", equal to the net value gives "NP", and anything
            ' else gives "PP".
            If VerVendasGerenteRESUMO30.Valor_em_Kilapi <= 0 Then
                'TOTALMENTE PAGA
                VerVendasGerenteRESUMO30.Estado_de_pagamento = "TP"
            ElseIf VerVendasGerenteRESUMO30.Valor_em_Kilapi = VerVendasGerenteRESUMO30.Valor_Liquido Then
                'NAO PAGA
                VerVendasGerenteRESUMO30.Estado_de_pagamento = "NP"
            Else
                'PARCIALMENTE PAGA
                VerVendasGerenteRESUMO30.Estado_de_pagamento = "PP"
            End If

            VerVendasGerenteRESUMO30.Nome_TipoDoc = "Pró-Forma"
            LISTA.Add(VerVendasGerenteRESUMO30)
        End While

        Return LISTA
        Finally
            ' The connection is closed on both the normal return and on failure.
            conexao6.Close()
        End Try
    End Function

End Class
