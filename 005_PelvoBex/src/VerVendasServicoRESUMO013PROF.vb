''' <summary>
''' Builds summary lists of service sales for a date range, optionally limited to the current user
''' in EU2.USER_NAME and, in the second function, to a client-name pattern. Each function runs one
''' parameterised SELECT, then for every row reads the columns by position, fetches the sale's
''' comment record through VendaServicoauxiliarPROF and asks
''' VendaServicoPRODUTIZADOPROF.TOTALIZAR_TUDO1 for the sale total, from which the gross and net
''' values are derived. Vehicle, employee and model fields are set to fixed strings. Each call opens
''' its own OLE DB connection and closes it in a Finally block, while the per-row lookups open
''' further connections during the read loop.
''' </summary>
Public Class VerVendasServicoRESUMO013PROF

    ''' <summary>
    ''' Row number within the returned list, taken from a running counter rather than from the
    ''' database.
    ''' </summary>
    Public Property Nº As String
    Public Property Id_Venda As String
    Public Property Id_Viatura As String
    ''' <summary>
    ''' Gross sale total, taken from the services totaliser rather than from a column of the sales
    ''' table.
    ''' </summary>
    Public Property Valor_Venda As Double
    Public Property Desconto As Double
    Property Valor_Liquido As Double
    Public Property Divida As Double
    Public Property NIF_do_Cliente As String
    Public Property TELEFONE_do_Cliente As String
    Public Property Morada_do_Cliente As String
    Public Property Id_do_Cliente As String
    Public Property None_do_Cliente As String
    Public Property Id_do_Funcionario As String
    Public Property Nome_do_Funcionario As String
    Public Property Data_da_Venda As String
    Public Property FacturaAGT As String
    Public Property Hora As Integer
    Public Property Minuto As Integer
    Public Property Descricao_Atributo1 As String
    Public Property Modelo_da_Viatura As String
    Public Property Matricula_da_Viatura As String
    Public Property Confirmada1 As String
    Public Property EstadoDoDocumento As String
    Public Property Lancada_na_Teso As Boolean


    Public Shared Function LISTAR_VENDAS(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date, ByVal Mostrar_de_Todos_Usuarios50 As Boolean) As List(Of VerVendasServicoRESUMO013PROF)

        'Listar todas as vendas de servico 'efectuada por este utilizador no intervalo de datas passadas como parametro

        Dim Engine As New Lanrobex.VendaServicoPRODUTIZADOPROF(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim conex As New System.Data.OleDb.OleDbConnection
        Dim cmd As New System.Data.OleDb.OleDbCommand
        conex.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        conex.Open()
        Try
        Dim Campos, Campos1, Campos2, Campos3, Campos4, Campos5, Sql, ondição, Condição_de_Usuario As String

        Campos1 = "V.CodigoVendaServico, V.CodigoCliente, V.NomeCliente, V.DataRegistoDiario,"
        Campos2 = "V.UsuarioMesmo, V.DescontoFinanceiro, V.Confirmada, V.Hora,"
        Campos3 = "V.Minuto, V.EstadoDoDocumento,"
        Campos4 = "V.LancadaNaTesouraria, V.ValorAindaNaoLiquidado, V.CodigoDoDocumentoNoSaft, V.TelefoneDoCliente,"
        Campos5 = "V.NifDoCliente, V.MoradaDoCliente"

        ' The fragments are joined without separators, so every fragment except the last must end
        ' with a comma. This column order fixes the reader indexes 0 to 15 used below.
        Campos = Campos1 & Campos2 & Campos3 & Campos4 & Campos5


        ondição = ""
        Condição_de_Usuario = " and V.UsuarioMesmo = ?"
        ' When all users are shown, the user filter is dropped and its parameter is not bound
        ' later, so the number of ? marks and bound values stays equal.
        If Mostrar_de_Todos_Usuarios50 = True Then Condição_de_Usuario = "" 'Mostra de todos uduarios

        ' Both the stored date and the bound dates pass through CDATE, so rows are compared as
        ' dates; BETWEEN includes both end dates.
        ondição = " where CDATE(V.DataRegistoDiario) BETWEEN CDATE(?) AND CDATE(?)" & Condição_de_Usuario & ""
        Sql = "SELECT " & Campos & " FROM tb011VendasServicosProf as V" & ondição & ""

        cmd.CommandText = Sql
        cmd.CommandType = CommandType.Text
        cmd.Connection = conex
        ' The dates are bound as text produced by CStr in the current culture's format, and CDATE
        ' in the query converts them back.
        cmd.Parameters.AddWithValue("@DataInicio", CStr(Data_Inicio50))
        cmd.Parameters.AddWithValue("@DataFim", CStr(Data_Fim50))
        ' Bound third, only when the user condition is present, matching its position after the
        ' two date marks.
        If Condição_de_Usuario <> "" Then cmd.Parameters.AddWithValue("@Usuario", EU2.USER_NAME & "")
        Dim leitor As System.Data.OleDb.OleDbDataReader
        leitor = cmd.ExecuteReader

        Dim Total As Double = 0

        Dim Lista_de_vendas_servicos As List(Of VerVendasServicoRESUMO013PROF)
        Lista_de_vendas_servicos = New List(Of VerVendasServicoRESUMO013PROF)

        Dim contador As Integer = 0

        Do While leitor.Read = True
            Dim Bas As New VerVendasServicoRESUMO013PROF
            contador = contador + 1
            ' The first row read gets contador = 1, the second 2, and so on; the number is
            ' formatted with a length of 2.
            Bas.Nº = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contador, 2)

            Bas.Id_Venda = leitor.GetString(0)
            Bas.Id_do_Cliente = leitor.GetString(1)
            Bas.None_do_Cliente = leitor.GetString(2)
            ' Data_da_Venda is a String, so the date is turned into text by VB's implicit
            ' conversion.
            Bas.Data_da_Venda = leitor.GetDateTime(3)
            Dim Id_do_Usuario As String = leitor.GetString(4)
            Bas.Desconto = leitor.GetDouble(5)


            ' Confirmada1 is a String, so the Boolean is stored as "True" or "False".
            Bas.Confirmada1 = leitor.GetBoolean(6)
            Bas.Hora = leitor.GetInt32(7)
            Bas.Minuto = leitor.GetInt32(8)
            ' Item returns Object values that are converted to the property types on assignment,
            ' so these columns need non-null values.
            Bas.EstadoDoDocumento = leitor.Item(9) 'estadoDoDocumento
            Bas.Lancada_na_Teso = leitor.Item(10) 'lancada na tesouraria
            Bas.Divida = leitor.Item(11) 'valor ainda nao liquidado
            Bas.FacturaAGT = leitor.Item(12) 'codigo do documento no saft
            Bas.TELEFONE_do_Cliente = leitor.Item(13) 'telefone do cliente
            Bas.NIF_do_Cliente = leitor.Item(14) 'NIF do cliente
            ' The & "" turns a DBNull address into an empty string before the XML conversion.
            Dim Endreco_EM_XML_1 As String = leitor.Item(15) & "" 'Endereco do cliente
            'Precisa converter o Endereco do cliente
            Dim Endereco As New Lanrobex.EnderecoAGT
            ' The address column holds XML. It is parsed into an EnderecoAGT, and only its Bairro
            ' is kept as the client's address.
            Endereco = Lanrobex.EnderecoAGT.CONVERTER_DE_XML_PARA_AGT(Endreco_EM_XML_1)
            Bas.Morada_do_Cliente = Endereco.Bairro

            Dim Auxiliar As New VendaServicoauxiliarPROF
            ' Opens another connection for each row while this reader is still open on the outer
            ' connection.
            Auxiliar = VendaServicoauxiliarPROF.BUSCAR_AUX_POR_Codigo_venda_servico1(Bas.Id_Venda)


            'Depois buscar todos os servicos desta venda e totalizar valor para obeter o valor da VendaServico
            Bas.Id_Viatura = "Não definido na função"
            Dim Marca_Veiculo = "Não definido na função"

            Dim Servicos_Engine As New Lanrobex.VendaServicoPRODUTIZADOPROF(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim Total_Servicos As New Lanrobex.ServicoTOTALIZADOR
            ' Each sale is totalled separately by its code through a new engine instance;
            ' Total_a_pagar becomes the gross value.
            Total_Servicos = Servicos_Engine.TOTALIZAR_TUDO1(Bas.Id_Venda)
            Bas.Valor_Venda = Total_Servicos.Total_a_pagar
            Dim desconto_sobre_Venda As Double = 0
            'calculo do valors das vendas de servicos 
            Dim Valor_liquidos As Double = Bas.Valor_Venda + desconto_sobre_Venda - Bas.Desconto
            Bas.Valor_Liquido = Format(Valor_liquidos, "###,##.00")
            Bas.Nome_do_Funcionario = "xxxxxxxxxxxxxxxxxxxxxxxxxxxxx"
            Bas.Descricao_Atributo1 = "Marca Não definida na função"
            Bas.Modelo_da_Viatura = "Modelo não definido"
            Bas.Matricula_da_Viatura = "Matricula não definida"

            Lista_de_vendas_servicos.Add(Bas)
        Loop

        ' The reader is closed before returning. The Finally block then disposes the command and
        ' closes the connection, also when an exception escapes the loop.
        leitor.Close()

        Return Lista_de_vendas_servicos 'retorna a lista com um objeecto do tipo Vendas de servicos
        Finally
            cmd.Dispose()
            conex.Close()
        End Try

    End Function

    ''' <summary>
    ''' Works like LISTAR_VENDAS but adds a client-name pattern and reads from tb011VendasServicos.
    ''' The address column is kept as raw text instead of being parsed as XML.
    ''' </summary>
    Public Shared Function LISTAR_VENDAS_Por_Apelido_do_Cliente(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date, ByVal Nome_Cliente50 As String, ByVal Mostrar_de_Todos_Usuarios50 As Boolean) As List(Of VerVendasServicoRESUMO013PROF)

        'Listar todas as vendas de servico 'efectuada por este utilizador no intervalo de datas passadas como parametro

        Dim Condição_de_Usuario As String = " and UsuarioMesmo = ?"
        ' The user filter is decided before the connection opens; its parameter is bound last,
        ' after the name pattern.
        If Mostrar_de_Todos_Usuarios50 = True Then Condição_de_Usuario = "" 'Mostra de todos uduarios

        Dim conex As New System.Data.OleDb.OleDbConnection
        Dim cmd As New System.Data.OleDb.OleDbCommand
        conex.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        conex.Open()
        Try
        Dim Campos, Campos1, Campos2, Campos3, Campos4, Campos5, Sql, ondição As String

        Campos1 = "V.CodigoVendaServico, V.CodigoCliente, V.NomeCliente, V.DataRegistoDiario,"
        Campos2 = "V.UsuarioMesmo, V.DescontoFinanceiro, V.Confirmada, V.Hora,"
        Campos3 = "V.Minuto, V.EstadoDoDocumento,"
        Campos4 = "V.LancadaNaTesouraria, V.ValorAindaNaoLiquidado, V.CodigoDoDocumentoNoSaft, V.TelefoneDoCliente,"
        Campos5 = "V.NifDoCliente, V.MoradaDoCliente"

        Campos = Campos1 & Campos2 & Campos3 & Campos4 & Campos5

        'Condição principal

        ondição = " where V.NomeCliente Like ?"
        ' Values bind in the order start date, end date, name pattern, then the user when that
        ' condition is present.
        ondição = " where CDATE(V.DataRegistoDiario) BETWEEN CDATE(?) AND CDATE(?) and V.NomeCliente Like ?" & Condição_de_Usuario & ""
        Sql = "SELECT " & Campos & " FROM tb011VendasServicos as V" & ondição & ""

        cmd.CommandText = Sql
        cmd.CommandType = CommandType.Text
        cmd.Connection = conex
        cmd.Parameters.AddWithValue("@DataInicio", CStr(Data_Inicio50))
        cmd.Parameters.AddWithValue("@DataFim", CStr(Data_Fim50))
        ' Wrapping the name in % matches it anywhere in NomeCliente, so "Silva" becomes "%Silva%".
        cmd.Parameters.AddWithValue("@NomeCliente", "%" & Nome_Cliente50 & "%")
        If Condição_de_Usuario <> "" Then cmd.Parameters.AddWithValue("@Usuario", EU2.USER_NAME & "")
        Dim leitor As System.Data.OleDb.OleDbDataReader
        leitor = cmd.ExecuteReader

        Dim Total As Double = 0

        Dim Lista_de_vendas_servicos As List(Of VerVendasServicoRESUMO013PROF)
        Lista_de_vendas_servicos = New List(Of VerVendasServicoRESUMO013PROF)

        Dim contador As Integer = 0

        Do While leitor.Read = True
            Dim Bas As New VerVendasServicoRESUMO013PROF
            contador = contador + 1
            Bas.Nº = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contador, 2)
            Bas.Id_Venda = leitor.GetString(0)
            Bas.Id_do_Cliente = leitor.GetString(1)
            Bas.None_do_Cliente = leitor.GetString(2)
            Bas.Data_da_Venda = leitor.GetDateTime(3)
            Dim Id_do_Usuario As String = leitor.GetString(4)
            Bas.Desconto = leitor.GetDouble(5)


            Bas.Confirmada1 = leitor.GetBoolean(6)
            Bas.Hora = leitor.GetInt32(7)
            Bas.Minuto = leitor.GetInt32(8)
            Bas.EstadoDoDocumento = leitor.Item(9) 'estadoDoDocumento
            Bas.Lancada_na_Teso = leitor.Item(10) 'lancada na tesouraria
            Bas.Divida = leitor.Item(11) 'valor ainda nao liquidado
            Bas.FacturaAGT = leitor.Item(12) 'codigo do documento no saft
            Bas.TELEFONE_do_Cliente = leitor.Item(13) 'telefone do cliente
            Bas.NIF_do_Cliente = leitor.Item(14) 'NIF do cliente
            ' The address is stored as read, and & "" turns a DBNull into an empty string.
            Bas.Morada_do_Cliente = leitor.Item(15) & "" 'Morada do cliente


            Dim Auxiliar As New VendaServicoauxiliarPROF
            Auxiliar = VendaServicoauxiliarPROF.BUSCAR_AUX_POR_Codigo_venda_servico1(Bas.Id_Venda)


            'Depois buscar todos os servicos desta venda e totalizar valor para obeter o valor da VendaServico
            Bas.Id_Viatura = "Não definido na função"
            Dim Marca_Veiculo = "Não definido na função"

            Dim Servicos_Engine As New Lanrobex.VendaServicoPRODUTIZADOPROF(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim Total_Servicos As New Lanrobex.ServicoTOTALIZADOR
            Total_Servicos = Servicos_Engine.TOTALIZAR_TUDO1(Bas.Id_Venda)
            Bas.Valor_Venda = Total_Servicos.Total_a_pagar
            Dim Valor_de_Transporte As Double = 0
            'calculo do valors das vendas de servicos 
            Dim Valor_liquidos As Double = Bas.Valor_Venda + Valor_de_Transporte - Bas.Desconto
            Bas.Valor_Liquido = Format(Valor_liquidos, "###,##.00")
            Bas.Nome_do_Funcionario = "xxxxxxxxxxxxxxxxxxxxxxxxxxxxx"


            Lista_de_vendas_servicos.Add(Bas)
        Loop

        leitor.Close()

        Return Lista_de_vendas_servicos 'retorna a lista com um objeecto do tipo Vendas de servicos
        Finally
            ' Disposes the command and closes the connection whether the list was returned or an
            ' exception was raised.
            cmd.Dispose()
            conex.Close()
        End Try

    End Function

End Class
