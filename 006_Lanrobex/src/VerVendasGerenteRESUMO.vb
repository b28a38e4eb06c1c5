' Reads sale documents from the tb03VendasMercadoria table over OleDb and turns each row into an
' instance of this same class, with figures worked out from the stored values. The three listing
' functions share one pattern. Each opens its own connection from the string given to the
' constructor, selects the same 21 columns, reads the rows in order and closes the connection in
' Finally. They differ only in the filter they apply: a date range with a row limit, that range
' plus a client-name match, or a single sale or SAF-T code. For every row they work out the
' sequence number, total discount, gross and net values, due date, days left, overdue flag,
' payment state and document type name.
Imports System.Data.OleDb

Public Class VerVendasGerenteRESUMO

    ''' <summary>
    ''' Set by the listing functions to the row's 1-based position in that call's result, passed
    ''' through the helper with a length of 2.
    ''' </summary>
    Property Nº As String
    Property Id_Venda As String
    Property Valor_bruto_da_Venda_sem_imposto As Double
    Property Valor_bruto_da_Venda_com_imposto As Double
    Property Desconto As Double
    Property Valor_Liquido As Double
    Property Imposto_IVA As Double
    Property Id_do_Cliente As String
    Property None_do_Cliente As String
    Property Id_do_Funcionario As String
    Property Nome_do_Funcionario As String
    Property Username As String
    Property DataVenda As String
    Property DataVencimento As Date
    Property EstaVencida As Boolean
    Property DataHoraVenda As String
    Property Codigo_Encomenda As String
    Property Hora As Integer
    Property Minuto As Integer
    Property Estado_do_Documento As String
    Property Id_TipoDoc As String
    Property Nome_TipoDoc As String
    Property Valor_em_Kilapi As Double
    Property Estado_de_pagamento As String
    Property Cod_Doc_Saft As String
    Property OrigemDoDocumento As String
    Property EstadoDerectificacao As String
    ''' <summary>
    ''' Days from today to DataVencimento, filled in per row; a value of 0 or below marks the sale
    ''' as overdue.
    ''' </summary>
    Property DiasRestantes As Integer = 0
    Property LancadoNaTesouraria As Boolean
    Property LancadoNaContabilidade As Boolean
    ''' <summary>
    ''' Connection string used by every listing call; it is handed on to each row object the
    ''' listings create.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' Only stores the connection string; no connection is opened until a listing function runs.
    ''' </summary>
    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub
    Function LISTAR_VENDAS(ByVal Data_Inicio50 As Date,
                           ByVal Data_Fim50 As Date,
                           ByVal TopDeVendasAMostrar50 As Integer,
                           ByVal Username50 As String) As List(Of VerVendasGerenteRESUMO)

        Dim StringDeConexao As String
        Dim cn As New OleDbConnection
        Dim cmd As New OleDbCommand
        StringDeConexao = String_de_conexao_local80

        cn.ConnectionString = StringDeConexao
        ' Open runs before Try, so if opening fails no Finally runs; once open, the connection is
        ' closed on every exit path below.
        cn.Open()
        Try

        Dim StrCampos1 As String
        Dim StrCampos2 As String
        Dim StrCampos3 As String
        ' The column order here fixes the reader indices 0 to 20 used in the loop, so adding,
        ' removing or reordering a column means changing every ds.Item index to match. The
        ' fragments join as "PrazoEmDias,UsuarioMesmo", which is still a valid column list.
        StrCampos1 = "CodigoVenda, CodigoCliente, NomeCliente, ValorVenda, DataRegistoDiario, PrazoEmDias,"
        StrCampos2 = "UsuarioMesmo, DescontoComercial, DescontoFinanceiro, ImpostoDeConsumo, Hora, Minuto,"
        StrCampos3 = "EstadoDoDocumento, LancadaNaTesouraria, LancadaNaContabilidade, CodigoEncomenda, TipoDeEmissao, ValorAindaNaoLiquidado, CodigoDoDocumentoNoSaft, OrigemDoDocumento, EstadoDeRectificacaoPorNC"

        Dim StrCampos As String

        StrCampos = StrCampos1 & StrCampos2 & StrCampos3

        Select Case UCase(Username50) = "TODOS"
            Case True
                ' The dates go into CDATE as their default Visual Basic text form, so the database
                ' must be able to parse that form. BETWEEN includes both ends, and rows whose
                ' CodigoVenda is '0' are always left out.
                Dim str As String = " where CodigoVenda <> '0' and (CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND " & "CDATE('" & Data_Fim50 & "'))"
                ' With no ORDER BY, TOP keeps whichever matching rows the provider returns first,
                ' up to the given count.
                Dim StrSelect As String = "SELECT TOP " & TopDeVendasAMostrar50 & " " & StrCampos & " " & "FROM tb03VendasMercadoria" & str & ""
                cmd.CommandText = StrSelect
            Case Else
                Dim str As String = " where CodigoVenda <> '0' and (CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND " & "CDATE('" & Data_Fim50 & "')) and Username = ?"
                Dim StrSelect As String = "SELECT TOP " & TopDeVendasAMostrar50 & " " & StrCampos & " " & "FROM tb03VendasMercadoria" & str & ""
                cmd.CommandText = StrSelect
                ' OleDb binds parameters by position, not by name, so this one value fills the
                ' single ? for Username; a Nothing user name is sent as an empty string.
                cmd.Parameters.AddWithValue("@Username", If(Username50, ""))
        End Select



        cmd.CommandType = CommandType.Text
        cmd.Connection = cn
        Dim ds As OleDbDataReader


        Dim Valor_bruto_da_Venda_sem_imposto_Total As Double = 0
        Dim ListaVendas As New List(Of VerVendasGerenteRESUMO)

        Dim o As Integer = 0
        Dim Valor_Liquido As Double

        Dim temp As Double
        Dim Temp_desconto As Object
        Dim item As VerVendasGerenteRESUMO
        Dim Temp_Prazo As Integer

        Dim Temp_Hora As String
        Dim Temp_Minuto As String

        ' Rows are read forward only; each one becomes one list item, in reader order.
        ds = cmd.ExecuteReader
        While ds.Read
            item = New VerVendasGerenteRESUMO(String_de_conexao_local80)
            o += 1
            ' o counts rows within this call only, so the first row is 1 and numbering restarts on
            ' every call.
            item.Nº = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(o, 2)

            ' These assignments convert the raw column values directly, so each selected column
            ' must be non-null and convertible to the property type, or the conversion throws and
            ' the Finally closes the connection.
            item.Id_Venda = ds.Item(0)
            item.Id_do_Cliente = ds.Item(1)
            item.None_do_Cliente = ds.Item(2)

            item.Valor_bruto_da_Venda_sem_imposto = ds.Item(3)

            ' DataRegistoDiario must convert to a Date; it drives both the displayed date and the
            ' due date.
            Dim DataVenda As Date = ds.Item(4)
            Temp_Prazo = ds.Item(5)
            item.Username = ds.Item(6)
            temp = ds.Item(7)
            Temp_desconto = ds.Item(8)
            ' The total discount is DescontoComercial plus DescontoFinanceiro; for example 50 and
            ' 10 give a Desconto of 60.
            item.Desconto = temp + Temp_desconto


            item.Imposto_IVA = ds.Item(9)

            ' GetInt32 does not convert types, so the Hora and Minuto columns must hold 32-bit
            ' integers.
            item.Hora = ds.GetInt32(10)
            item.Minuto = ds.GetInt32(11)

            item.Estado_do_Documento = ds.Item(12)
            item.LancadoNaTesouraria = ds.Item(13)
            item.LancadoNaContabilidade = ds.Item(14)

            item.Codigo_Encomenda = ds.Item(15)
            item.Id_TipoDoc = ds.Item(16)
            item.Valor_em_Kilapi = ds.Item(17)
            item.Cod_Doc_Saft = ds.Item(18)
            item.OrigemDoDocumento = ds.Item(19)
            ' The rectification state is stored in upper case, whatever its case in the table.
            item.EstadoDerectificacao = UCase(ds.Item(20))

            item.DataVenda = DataVenda
            Temp_Hora = Torvalor.Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(item.Hora, 2)
            Temp_Minuto = Torvalor.Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(item.Minuto, 2)
            ' Builds text such as the date followed by " 09: 05": the date string, a space, the
            ' hour, a colon and space, then the minute, each from the length-2 helper.
            item.DataHoraVenda = item.DataVenda & " " & Temp_Hora & ": " & Temp_Minuto

            ' Due date is the sale date plus PrazoEmDias; a sale with a 30-day term falls due 30
            ' days after its registration date.
            item.DataVencimento = DataVenda.AddDays(Temp_Prazo)
            ' DateDiff counts whole days from today to the due date. If the due date is 2 days
            ' away the result is 2 and the sale is not overdue. On the due date itself the result
            ' is 0, which already sets EstaVencida to True.
            item.DiasRestantes = DateDiff(DateInterval.Day, Now.Date, item.DataVencimento)
            If item.DiasRestantes > 0 Then
                item.EstaVencida = False
            Else
                item.EstaVencida = True
            End If

            ' Gross with tax is ValorVenda plus ImpostoDeConsumo, and net is that minus the total
            ' discount. For example, 1000 + 140 = 1140, and 1140 − 60 = 1080.
            item.Valor_bruto_da_Venda_com_imposto = item.Valor_bruto_da_Venda_sem_imposto + item.Imposto_IVA
            Valor_Liquido = item.Valor_bruto_da_Venda_com_imposto - item.Desconto
            ' Format gives the net value as two-decimal text, which is converted back into the
            ' Double property. So Valor_Liquido holds the value after that text round-trip, not
            ' the raw difference.
            item.Valor_Liquido = Format(Valor_Liquido, "###,##.00")

            ' The payment state comes from ValorAindaNaoLiquidado. Zero or less gives "TP". A
            ' value exactly equal to the stored net gives "NP". Any other positive value gives
            ' "PP". With a net of 1080, 1080 gives "NP" and 500 gives "PP".
            If item.Valor_em_Kilapi <= 0 Then
                item.Estado_de_pagamento = "TP"
            Else
                If item.Valor_em_Kilapi = item.Valor_Liquido Then
                    item.Estado_de_pagamento = "NP" 'Nada Pago
                Else
                    item.Estado_de_pagamento = "PP" 'Parcialmente Pago
                End If
            End If
            ' Maps TipoDeEmissao codes FT, FR and VD to display names; any other code, including
            ' an empty one, becomes "Outro".
            If item.Id_TipoDoc = "FT" Then
                item.Nome_TipoDoc = "Factura"
            Else
                If item.Id_TipoDoc = "FR" Then
                    item.Nome_TipoDoc = "Factura/Recibo"
                Else
                    If item.Id_TipoDoc = "VD" Then
                        item.Nome_TipoDoc = "Venda à Dinheiro"
                    Else
                        item.Nome_TipoDoc = "Outro"
                    End If
                End If
            End If
            ListaVendas.Add(item)
        End While


        ' An empty list is returned when no row matches; the Finally still closes the connection.
        Return ListaVendas
        Finally
            ' The connection is closed when the listing ends, whether the read completed or not.
            cn.Close()
        End Try
    End Function
    ''' <summary>
    ''' Same listing and per-row work as LISTAR_VENDAS, with an added match on NomeCliente
    ''' containing Nome50, and TopoDeVendas50 as the row limit.
    ''' </summary>
    Function LISTAR_VENDAS_POR_NOME(ByVal Data_Inicio50 As Date,
                           ByVal Data_Fim50 As Date, ByVal Username50 As String, ByVal Nome50 As String, ByVal TopoDeVendas50 As Integer) As List(Of VerVendasGerenteRESUMO)

        Dim StringDeConexao As String
        Dim cn As New OleDbConnection
        Dim cmd As New OleDbCommand
        StringDeConexao = String_de_conexao_local80

        cn.ConnectionString = StringDeConexao
        cn.Open()
        Try

        Dim StrCampos1 As String
        Dim StrCampos2 As String
        Dim StrCampos3 As String
        StrCampos1 = "CodigoVenda, CodigoCliente, NomeCliente, ValorVenda, DataRegistoDiario, PrazoEmDias,"
        StrCampos2 = "UsuarioMesmo, DescontoComercial, DescontoFinanceiro, ImpostoDeConsumo, Hora, Minuto,"
        StrCampos3 = "EstadoDoDocumento, LancadaNaTesouraria, LancadaNaContabilidade, CodigoEncomenda, TipoDeEmissao, ValorAindaNaoLiquidado, CodigoDoDocumentoNoSaft,OrigemDoDocumento,EstadoDeRectificacaoPorNC"

        Dim StrCampos As String

        StrCampos = StrCampos1 & StrCampos2 & StrCampos3
        ' The default clause has two ? markers, the name first and then the user. The parameters
        ' below must be added in that same order because OleDb binds them by position.
        Dim str As String = " and NomeCliente Like ? and Username = ?"
        ' Wrapping the text in % matches any client name containing it; for example "Ana" becomes
        ' "%Ana%", and an empty Nome50 gives "%%", which matches every non-null name.
        cmd.Parameters.AddWithValue("@Nome", "%" & Nome50 & "%")
        Select Case UCase(Username50) = "TODOS"
            Case True
                str = " and NomeCliente Like ?"
            Case Else
                cmd.Parameters.AddWithValue("@Username", If(Username50, ""))
        End Select
        ' The date range and the '0' exclusion come first, so the name and user conditions are
        ' appended after them with "and".
        Dim SegundaParte As String = " where CodigoVenda <> '0' and (CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND " & "CDATE('" & Data_Fim50 & "'))" & str

        Dim Stringdapesquisa As String = "SELECT TOP " & TopoDeVendas50 & " " & StrCampos & " " & "FROM tb03VendasMercadoria" & SegundaParte & ""

        cmd.CommandText = Stringdapesquisa
        cmd.CommandType = CommandType.Text
        cmd.Connection = cn
        Dim ds As OleDbDataReader


        Dim Valor_bruto_da_Venda_sem_imposto_Total As Double = 0
        Dim ListaVendas As New List(Of VerVendasGerenteRESUMO)

        Dim o As Integer = 0
        Dim Valor_Liquido As Double

        Dim temp As Double
        Dim Temp_desconto As Object
        Dim item As VerVendasGerenteRESUMO
        Dim Temp_Prazo As Integer

        Dim Temp_Hora As String
        Dim Temp_Minuto As String

        ds = cmd.ExecuteReader
        While ds.Read
            ' Each row is mapped exactly as in LISTAR_VENDAS, so the two loops must stay in step
            ' with the shared column list.
            item = New VerVendasGerenteRESUMO(String_de_conexao_local80)
            o += 1
            item.Nº = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(o, 2)

            item.Id_Venda = ds.Item(0)
            item.Id_do_Cliente = ds.Item(1)
            item.None_do_Cliente = ds.Item(2)

            item.Valor_bruto_da_Venda_sem_imposto = ds.Item(3)

            Dim DataVenda As Date = ds.Item(4)
            Temp_Prazo = ds.Item(5)
            item.Username = ds.Item(6)
            temp = ds.Item(7)
            Temp_desconto = ds.Item(8)
            item.Desconto = temp + Temp_desconto


            item.Imposto_IVA = ds.Item(9)

            item.Hora = ds.GetInt32(10)
            item.Minuto = ds.GetInt32(11)

            item.Estado_do_Documento = ds.Item(12)
            item.LancadoNaTesouraria = ds.Item(13)
            item.LancadoNaContabilidade = ds.Item(14)

            item.Codigo_Encomenda = ds.Item(15)
            item.Id_TipoDoc = ds.Item(16)
            item.Valor_em_Kilapi = ds.Item(17)
            item.Cod_Doc_Saft = ds.Item(18)
            item.OrigemDoDocumento = ds.Item(19)
            item.EstadoDerectificacao = UCase(ds.Item(20))

            item.DataVenda = DataVenda
            Temp_Hora = Torvalor.Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(item.Hora, 2)
            Temp_Minuto = Torvalor.Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(item.Minuto, 2)
            item.DataHoraVenda = item.DataVenda & " " & Temp_Hora & ": " & Temp_Minuto

            item.DataVencimento = DataVenda.AddDays(Temp_Prazo)
            item.DiasRestantes = DateDiff(DateInterval.Day, Now.Date, item.DataVencimento)
            If item.DiasRestantes > 0 Then
                item.EstaVencida = False
            Else
                item.EstaVencida = True
            End If

            item.Valor_bruto_da_Venda_com_imposto = item.Valor_bruto_da_Venda_sem_imposto + item.Imposto_IVA
            Valor_Liquido = item.Valor_bruto_da_Venda_com_imposto - item.Desconto
            item.Valor_Liquido = Format(Valor_Liquido, "###,##.00")

            If item.Valor_em_Kilapi <= 0 Then
                item.Estado_de_pagamento = "TP"
            Else
                If item.Valor_em_Kilapi = item.Valor_Liquido Then
                    item.Estado_de_pagamento = "NP" 'Nada Pago
                Else
                    item.Estado_de_pagamento = "PP" 'Parcialmente Pago
                End If
            End If
            If item.Id_TipoDoc = "FT" Then
                item.Nome_TipoDoc = "Factura"
            Else
                If item.Id_TipoDoc = "FR" Then
                    item.Nome_TipoDoc = "Factura/Recibo"
                Else
                    If item.Id_TipoDoc = "VD" Then
                        item.Nome_TipoDoc = "Venda à Dinheiro"
                    Else
                        item.Nome_TipoDoc = "Outro"
                    End If
                End If
            End If
            ListaVendas.Add(item)
        End While


        Return ListaVendas
        Finally
            cn.Close()
        End Try
    End Function

    Function LISTAR_VENDAS_POR_CODIGO_SIGE_OU_AGT_DESTE_USUARIO(ByVal Username50 As String,
                          ByVal CodigoFactura50 As String) As List(Of VerVendasGerenteRESUMO)

        Dim StringDeConexao As String
        Dim cn As New OleDbConnection
        Dim cmd As New OleDbCommand
        StringDeConexao = String_de_conexao_local80

        cn.ConnectionString = StringDeConexao
        cn.Open()
        Try

        Dim StrCampos1 As String
        Dim StrCampos2 As String
        Dim StrCampos3 As String
        StrCampos1 = "CodigoVenda, CodigoCliente, NomeCliente, ValorVenda, DataRegistoDiario, PrazoEmDias,"
        StrCampos2 = "UsuarioMesmo, DescontoComercial, DescontoFinanceiro, ImpostoDeConsumo, Hora, Minuto,"
        StrCampos3 = "EstadoDoDocumento, LancadaNaTesouraria, LancadaNaContabilidade, CodigoEncomenda, TipoDeEmissao, ValorAindaNaoLiquidado, CodigoDoDocumentoNoSaft,OrigemDoDocumento,EstadoDeRectificacaoPorNC"

        Dim StrCampos As String

        StrCampos = StrCampos1 & StrCampos2 & StrCampos3
        ' For a single user, the user ? comes first, followed by the two code markers. The user
        ' parameter is therefore added before the two code parameters, which matches the
        ' positional binding.
        Dim str As String = " where Username = ? AND (CodigoVenda = ?  or CodigoDoDocumentoNoSaft = ?)"
        Select Case UCase(Username50) = "TODOS"
            Case True
                str = " where CodigoVenda = ?  or CodigoDoDocumentoNoSaft = ?"
            Case Else
                cmd.Parameters.AddWithValue("@Username", If(Username50, ""))
        End Select
        ' The same code is sent twice so that one input is checked against both the internal sale
        ' code and the SAF-T document code; Nothing is sent as an empty string.
        cmd.Parameters.AddWithValue("@CodigoVenda", If(CodigoFactura50, ""))
        cmd.Parameters.AddWithValue("@CodigoSaft", If(CodigoFactura50, ""))

        ' Without TOP, every matching row is returned, so a code that appears in both columns
        ' across different rows yields several items.
        Dim Stringdapesquisa As String = "SELECT " & StrCampos & " " & "FROM tb03VendasMercadoria" & str & ""

        cmd.CommandText = Stringdapesquisa
        cmd.CommandType = CommandType.Text
        cmd.Connection = cn
        Dim ds As OleDbDataReader


        Dim Valor_bruto_da_Venda_sem_imposto_Total As Double = 0
        Dim ListaVendas As New List(Of VerVendasGerenteRESUMO)

        Dim o As Integer = 0
        Dim Valor_Liquido As Double

        Dim temp As Double
        Dim Temp_desconto As Object
        Dim item As VerVendasGerenteRESUMO
        Dim Temp_Prazo As Integer

        Dim Temp_Hora As String
        Dim Temp_Minuto As String

        ds = cmd.ExecuteReader
        ' Rows are turned into items with the same mapping and derived values as the other two
        ' listings.
        While ds.Read
            item = New VerVendasGerenteRESUMO(String_de_conexao_local80)
            o += 1
            item.Nº = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(o, 2)

            item.Id_Venda = ds.Item(0)
            item.Id_do_Cliente = ds.Item(1)
            item.None_do_Cliente = ds.Item(2)

            item.Valor_bruto_da_Venda_sem_imposto = ds.Item(3)

            Dim DataVenda As Date = ds.Item(4)
            Temp_Prazo = ds.Item(5)
            item.Username = ds.Item(6)
            temp = ds.Item(7)
            Temp_desconto = ds.Item(8)
            item.Desconto = temp + Temp_desconto


            item.Imposto_IVA = ds.Item(9)

            item.Hora = ds.GetInt32(10)
            item.Minuto = ds.GetInt32(11)

            item.Estado_do_Documento = ds.Item(12)
            item.LancadoNaTesouraria = ds.Item(13)
            item.LancadoNaContabilidade = ds.Item(14)

            item.Codigo_Encomenda = ds.Item(15)
            item.Id_TipoDoc = ds.Item(16)
            item.Valor_em_Kilapi = ds.Item(17)
            item.Cod_Doc_Saft = ds.Item(18)
            item.OrigemDoDocumento = ds.Item(19)
            item.EstadoDerectificacao = UCase(ds.Item(20))

            item.DataVenda = DataVenda
            Temp_Hora = Torvalor.Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(item.Hora, 2)
            Temp_Minuto = Torvalor.Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(item.Minuto, 2)
            item.DataHoraVenda = item.DataVenda & " " & Temp_Hora & ": " & Temp_Minuto

            item.DataVencimento = DataVenda.AddDays(Temp_Prazo)
            item.DiasRestantes = DateDiff(DateInterval.Day, Now.Date, item.DataVencimento)
            If item.DiasRestantes > 0 Then
                item.EstaVencida = False
            Else
                item.EstaVencida = True
            End If

            item.Valor_bruto_da_Venda_com_imposto = item.Valor_bruto_da_Venda_sem_imposto + item.Imposto_IVA
            Valor_Liquido = item.Valor_bruto_da_Venda_com_imposto - item.Desconto
            item.Valor_Liquido = Format(Valor_Liquido, "###,##.00")

            If item.Valor_em_Kilapi <= 0 Then
                item.Estado_de_pagamento = "TP"
            Else
                If item.Valor_em_Kilapi = item.Valor_Liquido Then
                    item.Estado_de_pagamento = "NP" 'Nada Pago
                Else
                    item.Estado_de_pagamento = "PP" 'Parcialmente Pago
                End If
            End If
            If item.Id_TipoDoc = "FT" Then
                item.Nome_TipoDoc = "Factura"
            Else
                If item.Id_TipoDoc = "FR" Then
                    item.Nome_TipoDoc = "Factura/Recibo"
                Else
                    If item.Id_TipoDoc = "VD" Then
                        item.Nome_TipoDoc = "Venda à Dinheiro"
                    Else
                        item.Nome_TipoDoc = "Outro"
                    End If
                End If
            End If
            ListaVendas.Add(item)
        End While


        ' The list can be empty when neither code matches; the connection is closed in Finally
        ' either way.
        Return ListaVendas
        Finally
            cn.Close()
        End Try
    End Function
End Class
