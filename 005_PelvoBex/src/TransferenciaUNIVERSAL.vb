' Copies reference and customer/supplier tables from one OLE DB database to another. Both sides
' are reached through connection strings: the first argument is the source read with a SELECT, the
' second is the target written row by row. Each shared transfer method streams its table through a
' data reader, builds one literal INSERT per row, and counts rows read against rows inserted to
' produce its Boolean. TRANSFERIR_TUDO_INICIAL runs the nine transfers in a fixed order so that
' categories are written before the customers and suppliers that refer to them. Text values pass
' through SqlTexto before being placed between single quotes.
Imports System.Data.OleDb

Public Class TransferenciaUNIVERSAL

    Public Property NomeDaTabela As String

    Public Property NumeroOrdem As String

    ''' <summary>
    ''' Copies every row of tb12Bancos from the database at sTa50 to the one at sTb50, keeping
    ''' Numeracao, so a target that already holds the same keys may reject the insert. Returns True
    ''' when the rows inserted equal the rows read. It is the only transfer that wraps its loop in
    ''' Try/Finally.
    ''' </summary>
    Public Shared Function B1_TRANSFERIR_BANCOS(ByVal sTa50 As String, ByVal sTb50 As String) As Boolean
        Dim CD1 As OleDbConnection = New OleDbConnection()
        Dim CMD1 As OleDbCommand = New OleDbCommand()

        Dim CD2 As OleDbConnection = Nothing
        Dim CMD2 As OleDbCommand

        Dim sT0 As String

        Dim sT1 As String
        Dim sT2 As String
        Dim sT3 As String

        Dim sT4 As String
        Dim sT5 As String

        Dim sT6 As String

        Dim sNumeracao As String = ""

        CD1.ConnectionString = sTa50
        CD1.Open()
        ' The column list is split in two and joined, giving "Numeracao, CodigoDoBanco,
        ' Designacao, Abreviatura,Excluido, EhPadrao". The same list is rebuilt for the INSERT, so
        ' both must keep this order.
        sT1 = "Numeracao, CodigoDoBanco, Designacao, Abreviatura,"
        sT2 = "Excluido, EhPadrao"
        sT3 = sT1 & sT2
        ' sNumeracao is empty here, so the text is just "SELECT ... FROM tb12Bancos" with no WHERE
        ' or ORDER BY, and rows arrive in whatever order the provider returns them.
        sT0 = "SELECT " & sT3 & " FROM tb12Bancos" & sNumeracao & ""
        CMD1.CommandText = sT0
        CMD1.CommandType = CommandType.Text
        CMD1.Connection = CD1
        ' The source reader stays open for the whole loop while a second connection handles the
        ' inserts, so the source and target connections are never the same object.
        Dim LeitorBD As OleDbDataReader = CMD1.ExecuteReader()
        Dim i, k As Integer
        i = 0
        k = 0

        Dim x As Integer
        Dim Codigo, Designacao As String
        Dim Abreviatura As String
        Dim Excluido, Estado As Boolean

        ' The Try starts after the reader opens. An exception from a read or an insert still runs
        ' the Finally below, and then propagates to the caller.
        Try
        ' i counts rows read and k counts rows whose insert has returned. k is only bumped after
        ' ExecuteReader, so both counters move together unless an insert throws.
        While LeitorBD.Read()
            i = i + 1
            ' Fields are taken by ordinal and converted implicitly to the declared types; a DBNull
            ' in any of the six columns cannot convert and ends the transfer with an exception.
            x = LeitorBD.Item(0)
            Codigo = LeitorBD.Item(1)
            Designacao = LeitorBD.Item(2)
            Abreviatura = LeitorBD.Item(3)
            Excluido = LeitorBD.Item(4)
            Estado = LeitorBD.Item(5)

            ' A fresh target connection is created and opened for every row and closed right after
            ' its insert, so the target is never held open between rows.
            CD2 = New OleDbConnection()
            CMD2 = New OleDbCommand()

            CD2.ConnectionString = sTb50
            CD2.Open()
            sT1 = "Numeracao, CodigoDoBanco, Designacao, Abreviatura,"
            sT2 = "Excluido, EhPadrao"
            sT3 = sT1 & sT2
            ' Integer x goes in unquoted. Text goes between single quotes after SqlTexto doubles
            ' embedded quotes, so an Abreviatura of a'b is written as 'a''b'.
            sT4 = "" & x & ", '" & SqlTexto(Codigo) & "', '" & SqlTexto(Designacao) & "', '" & SqlTexto(Abreviatura) & "', "
            ' Concatenating a Boolean produces the words True or False, which are placed unquoted
            ' in the VALUES list; for example Excluido False and Estado True give "False, True".
            sT5 = "" & Excluido & ", " & Estado & ""
            sT6 = sT4 & sT5

            ' With x = 3 the statement reads INSERT INTO tb12Bancos (Numeracao, ...) VALUES (3,
            ' 'code', 'name', 'abbr', False, True).
            sT0 = "INSERT INTO tb12Bancos (" & sT3 & ") VALUES (" & sT6 & ")"
            CMD2.CommandText = sT0
            CMD2.CommandType = CommandType.Text
            CMD2.Connection = CD2

            ' The insert runs through ExecuteReader; the reader it returns is not read before the
            ' connection is closed on the next line.
            Dim LeitorBD2 As OleDbDataReader = CMD2.ExecuteReader()
            CD2.Close()

            k = k + 1
        End While
        Finally
            ' The reader is closed before its connection. CD2 holds only the latest per-row
            ' connection, and the check for Nothing covers a source with no rows, where the loop
            ' never assigns it.
            LeitorBD.Close()
            CD1.Close()
            If CD2 IsNot Nothing Then CD2.Close()
        End Try

        ' The result is True when every row read was followed by a completed insert; zero rows
        ' read gives i = k = 0 and returns True.
        If i = k Then
            B1_TRANSFERIR_BANCOS = True
        Else
            B1_TRANSFERIR_BANCOS = False
        End If
    End Function

    ''' <summary>
    ''' Copies customers joined to their category. All 36 selected columns are read by position, so
    ''' the SELECT list and the reads below must stay in the same order.
    ''' </summary>
    Public Shared Function B1_TRANSFERIR_CLIENTES(ByVal sTa50 As String, ByVal sTb50 As String) As Boolean
        ' Same read-then-insert pattern as the bank transfer, but without Try/Finally, so an
        ' exception leaves the source reader and connection to be closed by the caller's cleanup
        ' or the garbage collector.
        Dim CD1 As OleDbConnection = New OleDbConnection()
        Dim CMD1 As OleDbCommand = New OleDbCommand()

        Dim CD2 As OleDbConnection
        Dim CMD2 As OleDbCommand

        Dim sT0 As String
        Dim sT00 As String

        Dim sT01 As String
        Dim sT02 As String
        Dim sT03 As String
        Dim sT04 As String
        Dim sT05 As String
        Dim sT06 As String
        Dim sT07 As String
        Dim sT08 As String
        Dim sT09 As String

        Dim sT1 As String
        Dim sT2 As String
        Dim sT3 As String

        Dim sT4 As String
        Dim sT5 As String

        Dim sT6 As String

        CD1.ConnectionString = sTa50
        CD1.Open()
        ' The nine fragments are concatenated into one select list; each fragment after the first
        ' starts with a space so the commas stay separated.
        sT01 = "E.CodigoCliente, E.Designacao, E.CodigoCategoriaCliente,"
        sT02 = " E.Endereco, E.Telefone1, E.Telefone2, E.Email,"
        sT03 = " E.Site, E.Contribuinte, E.Comentario, E.Excluido,"
        sT04 = " E.CodigoDeContas, E.NomeCidade, E.CodigoPostal, E.NumeroDoFax,"
        sT05 = " E.IdAutoFacturacao, E.EnderecoDeExpedicao, E.EnderecoDeFacturacao, E.CodigoProvincia,"
        sT06 = " E.CodigoMunicipio, E.CodigoPais, E.NomeDaRua, E.NumeroDaPorta,"
        sT07 = " E.NomeDeContactoNaEmpresa, E.LimiteDeCredito, E.CompanyName, E.EnderecoPadraoXML,"
        sT08 = " E.NumeroComprasDeProduto, E.NumeroComprasDeServicos, E.VolumeDeCompras, E.DataDaPrimeiraCompra,"
        sT09 = " E.DataDaUltimaCompra,E.SaldoContacorrente, E.CanalDeNotificacao, C.Designacao, E.Numeracao"
        sT0 = sT01 & sT02 & sT03 & sT04 & sT05 & sT06 & sT07 & sT08 & sT09
        ' The comma join in the FROM clause plus this WHERE acts as an inner join, so a customer
        ' whose CodigoCategoriaCliente has no match in tb01CategoriaClientes is neither read nor
        ' copied, and i never counts it.
        sT00 = " WHERE E.CodigoCategoriaCliente = C.CodigoCategoriaCliente"
        sT1 = "SELECT " & sT0 & " FROM tb01Clientes AS E, tb01CategoriaClientes as C" & sT00 & ""
        CMD1.CommandText = sT1
        CMD1.CommandType = CommandType.Text
        CMD1.Connection = CD1
        ' Copying customers needs no lookup into the target; the category join only filters the
        ' source, and C.Designacao is read but not inserted.
        Dim LeitorBD As OleDbDataReader = CMD1.ExecuteReader()
        Dim i, k As Integer
        i = 0
        k = 0

        Dim Numeracao As Integer
        Dim CodigoCliente, Designacao, NomeCategoria, CodigoCategoria As String
        Dim Endereco, Telefone1, Telefone2, Email, Site1, Contribuinte, Comentario, CodigoDeContas As String
        Dim Cidade, CodigoPostal, NumFax, IdAutoFacturacao, EnderecoDeExpedicao, EnderecoDeFacturacao As String
        Dim CodigoProvincia, CodigoMunicipio, CodigoPais, NomeDaRua, NumeroDaPorta As String
        Dim NomeDeContactoNaEmpresa, CompanyName, EnderecoPadraoXML, DadosVendedor As String
        Dim LimiteDeCredito, SaldoContacorrente As Double
        Dim Excluido As Boolean
        Dim NumeroComprasDeProduto, NumeroComprasDeServicos As Integer
        Dim VolumeDeCompras As Double
        Dim DataDaPrimeiraCompra, DataDaUltimaCompra, CanalDeNotificacao As String

        Dim Data As Date
        Dim DataCompraPrimeira, DataCompraUltima As Date
        Dim sCodigo As String

        While LeitorBD.Read()
            i = i + 1

            ' Numeracao comes from ordinal 35, the last selected column, and is read first because
            ' it leads the INSERT values.
            Numeracao = LeitorBD.Item(35)
            ' GetString requires a non-null string column; a null or a non-text type at any of
            ' these ordinals throws and stops the loop.
            CodigoCliente = LeitorBD.GetString(0)
            Designacao = LeitorBD.GetString(1)
            CodigoCategoria = LeitorBD.GetString(2)
            Endereco = LeitorBD.GetString(3)
            Telefone1 = LeitorBD.GetString(4)
            Telefone2 = LeitorBD.GetString(5)
            Email = LeitorBD.GetString(6)
            Site1 = LeitorBD.GetString(7)
            Contribuinte = LeitorBD.GetString(8)
            Comentario = LeitorBD.GetString(9)
            ' GetBoolean needs the provider to expose Excluido as a Boolean column; the value is
            ' later written unquoted as True or False.
            Excluido = LeitorBD.GetBoolean(10)
            CodigoDeContas = LeitorBD.GetString(11)
            Cidade = LeitorBD.GetString(12)
            CodigoPostal = LeitorBD.GetString(13)
            NumFax = LeitorBD.GetString(14)
            IdAutoFacturacao = LeitorBD.GetString(15)
            EnderecoDeExpedicao = LeitorBD.GetString(16)
            EnderecoDeFacturacao = LeitorBD.GetString(17)
            CodigoProvincia = LeitorBD.GetString(18)
            CodigoMunicipio = LeitorBD.GetString(19)
            CodigoPais = LeitorBD.GetString(20)
            NomeDaRua = LeitorBD.GetString(21)
            NumeroDaPorta = LeitorBD.GetString(22)
            NomeDeContactoNaEmpresa = LeitorBD.GetString(23)
            ' Ordinals 24 to 33 use Item with implicit conversion instead of typed getters, so
            ' numeric columns may be stored as any type that converts to Double or Integer.
            LimiteDeCredito = LeitorBD.Item(24)
            CompanyName = LeitorBD.Item(25)
            EnderecoPadraoXML = LeitorBD.GetString(26)
            NumeroComprasDeProduto = LeitorBD.Item(27)
            NumeroComprasDeServicos = LeitorBD.Item(28)
            VolumeDeCompras = LeitorBD.Item(29)
            ' Ordinals 30 and 31 convert to Date; a null purchase date cannot convert and raises
            ' an exception.
            DataCompraPrimeira = LeitorBD.Item(30)
            DataCompraUltima = LeitorBD.Item(31)
            SaldoContacorrente = LeitorBD.Item(32)
            CanalDeNotificacao = LeitorBD.Item(33)

            ' Ordinal 34 is the category's Designacao from the joined table C, which shares its
            ' column name with E.Designacao at ordinal 1.
            NomeCategoria = LeitorBD.GetString(34)

            ' Today's date without a time part becomes the DataRegisto of every row copied in this
            ' run, so copies made on the same day share that value.
            Data = Now.Date
            sCodigo = Telefone1 & "/" & Telefone2

            DataDaPrimeiraCompra = ""
            DataDaUltimaCompra = ""
            DadosVendedor = EnderecoPadraoXML

            ' As in the bank transfer, one target connection is opened per customer and closed
            ' after its insert.
            CD2 = New OleDbConnection()
            CMD2 = New OleDbCommand()

            CD2.ConnectionString = sTb50

            CD2.Open()
            Dim sT01_01 As String
            Dim sT01_02 As String
            Dim sT01_03 As String
            Dim sT01_04 As String
            Dim sT01_05 As String
            Dim sT01_06 As String
            Dim sT01_07 As String
            Dim sT01_08 As String

            Dim sQuery As String

            sT01_01 = "Numeracao, CodigoCliente, Designacao, CodigoCategoriaCliente,"
            sT01_02 = "Endereco, Telefone1, Telefone2, Email,"
            sT01_03 = "Site, Contribuinte, Comentario, Excluido,"
            sT01_04 = "CodigoDeContas, NomeCidade, CodigoPostal, NumeroDoFax,"
            sT01_05 = "IdAutoFacturacao, EnderecoDeExpedicao, EnderecoDeFacturacao, CodigoProvincia,"
            sT01_06 = "CodigoMunicipio, CodigoPais, NomeDaRua, NumeroDaPorta,"
            sT01_07 = "NomeDeContactoNaEmpresa, LimiteDeCredito, CompanyName, EnderecoPadraoXML,"
            ' The target list has 36 names: Numeracao, the 34 source fields from ordinals 0 to 33,
            ' and DataRegisto. The category name at ordinal 34 has no slot here.
            sT01_08 = "NumeroComprasDeProduto, NumeroComprasDeServicos, VolumeDeCompras, DataDaPrimeiraCompra, DataDaUltimaCompra, SaldoContacorrente, CanalDeNotificacao, DataRegisto"

            Dim sT0_01 As String
            Dim sT0_02 As String
            Dim sT0_03 As String
            Dim sT0_04 As String
            Dim sT0_05 As String
            Dim sT0_06 As String
            Dim sT0_07 As String
            Dim sT0_08 As String

            ' Numeracao is written from the source column E.Numeracao, read last.
            sT0_01 = "" & Numeracao & ", '" & SqlTexto(CodigoCliente) & "','" & SqlTexto(Designacao) & "', '" & SqlTexto(CodigoCategoria) & "',"
            sT0_02 = "'" & SqlTexto(Endereco) & "','" & SqlTexto(Telefone1) & "', '" & SqlTexto(Telefone2) & "', '" & SqlTexto(Email) & "',"
            sT0_03 = "'" & SqlTexto(Site1) & "', '" & SqlTexto(Contribuinte) & "', '" & SqlTexto(Comentario) & "', " & Excluido & ","
            sT0_04 = "'" & SqlTexto(CodigoDeContas) & "', '" & SqlTexto(Cidade) & "', '" & SqlTexto(CodigoPostal) & "', '" & SqlTexto(NumFax) & "',"
            sT0_05 = "'" & SqlTexto(IdAutoFacturacao) & "', '" & SqlTexto(EnderecoDeExpedicao) & "', '" & SqlTexto(EnderecoDeFacturacao) & "', '" & SqlTexto(CodigoProvincia) & "',"
            sT0_06 = "'" & SqlTexto(CodigoMunicipio) & "', '" & SqlTexto(CodigoPais) & "', '" & SqlTexto(NomeDaRua) & "', '" & SqlTexto(NumeroDaPorta) & "',"
            ' LimiteDeCredito is a Double written between quotes without SqlTexto; its text form
            ' follows the current culture, so 1500.5 may appear as '1500.5' or '1500,5' and the
            ' target must accept that form.
            sT0_07 = "'" & SqlTexto(NomeDeContactoNaEmpresa) & "', '" & LimiteDeCredito & "', '" & SqlTexto(CompanyName) & "', '" & SqlTexto(EnderecoPadraoXML) & "',"
            ' The two purchase counts go in unquoted as integers, while VolumeDeCompras, both Date
            ' values, SaldoContacorrente and Data are quoted in their culture-dependent text form,
            ' and only CanalDeNotificacao passes through SqlTexto.
            sT0_08 = "" & NumeroComprasDeProduto & ", " & NumeroComprasDeServicos & ", '" & VolumeDeCompras & "', '" & DataCompraPrimeira & "', '" & DataCompraUltima & "', '" & SaldoContacorrente & "', '" & SqlTexto(CanalDeNotificacao) & "', '" & Data & "'"

            sT01 = sT01_01 & sT01_02 & sT01_03 & sT01_04 & sT01_05 & sT01_06 & sT01_07 & sT01_08
            ' Plus on two Strings concatenates just like the ampersand, so the eight value
            ' fragments join in order to match the eight column fragments of sT01.
            sT0 = sT0_01 + sT0_02 + sT0_03 + sT0_04 + sT0_05 + sT0_06 + sT0_07 + sT0_08
            ' Columns and values must line up one to one; adding a field means changing the
            ' SELECT, the ordinal reads, sT01 and sT0 together.
            sQuery = "INSERT INTO tb01Clientes (" & sT01 & ") VALUES (" & sT0 & ")"

            CMD2.CommandText = sQuery
            CMD2.CommandType = CommandType.Text
            CMD2.Connection = CD2

            ' ExecuteReader sends the INSERT; an error from the target, such as a duplicate
            ' Numeracao, propagates out of this method and the remaining customers are not copied.
            Dim LeitorBD2 As OleDbDataReader = CMD2.ExecuteReader()
            CD2.Close()

            k = k + 1
        End While
        ' Only the source connection is closed after the loop; the reader is left to that close.
        CD1.Close()

        ' True means every joined customer row was inserted; customers dropped by the join do not
        ' count against the result.
        If i = k Then
            B1_TRANSFERIR_CLIENTES = True
        Else
            B1_TRANSFERIR_CLIENTES = False
        End If

    End Function

    ''' <summary>
    ''' Copies suppliers joined to their category into tb01Fornecedores using the same 36-column
    ''' layout and ordinal reads as the customer transfer, with supplier tables and key names
    ''' substituted.
    ''' </summary>
    Public Shared Function B1_TRANSFERIR_FORNECEDORES(ByVal sTa50 As String, ByVal sTb50 As String) As Boolean
        Dim CD1 As OleDbConnection = New OleDbConnection()
        Dim CMD1 As OleDbCommand = New OleDbCommand()

        Dim CD2 As OleDbConnection
        Dim CMD2 As OleDbCommand

        Dim sT0 As String
        Dim sT00 As String

        Dim sT01 As String
        Dim sT02 As String
        Dim sT03 As String
        Dim sT04 As String
        Dim sT05 As String
        Dim sT06 As String
        Dim sT07 As String
        Dim sT08 As String
        Dim sT09 As String

        Dim sT1 As String
        Dim sT2 As String
        Dim sT3 As String

        Dim sT4 As String
        Dim sT5 As String

        Dim sT6 As String

        CD1.ConnectionString = sTa50
        CD1.Open()
        sT01 = "E.CodigoFornecedor, E.Designacao, E.CodigoCategoriaFornecedor,"
        sT02 = " E.Endereco, E.Telefone1, E.Telefone2, E.Email,"
        sT03 = " E.Site, E.Contribuinte, E.Comentario, E.Excluido,"
        sT04 = " E.CodigoDeContas, E.NomeCidade, E.CodigoPostal, E.NumeroDoFax,"
        sT05 = " E.IdAutoFacturacao, E.EnderecoDeExpedicao, E.EnderecoDeFacturacao, E.CodigoProvincia,"
        sT06 = " E.CodigoMunicipio, E.CodigoPais, E.NomeDaRua, E.NumeroDaPorta,"
        sT07 = " E.NomeDeContactoNaEmpresa, E.LimiteDeCredito, E.CompanyName, E.EnderecoPadraoXML,"
        sT08 = " E.NumeroComprasDeProduto, E.NumeroComprasDeServicos, E.VolumeDeCompras, E.DataDaPrimeiraCompra,"
        sT09 = " E.DataDaUltimaCompra,E.SaldoContacorrente, E.CanalDeNotificacao, C.Designacao, E.Numeracao"
        sT0 = sT01 & sT02 & sT03 & sT04 & sT05 & sT06 & sT07 & sT08 & sT09
        ' The join on CodigoCategoriaFornecedor means a supplier without a matching category row
        ' is skipped and not counted.
        sT00 = " WHERE E.CodigoCategoriaFornecedor = C.CodigoCategoriaFornecedor"
        sT1 = "SELECT " & sT0 & " FROM tb01Fornecedores AS E, tb01CategoriaFornecedores as C" & sT00 & ""
        CMD1.CommandText = sT1
        CMD1.CommandType = CommandType.Text
        CMD1.Connection = CD1
        Dim LeitorBD As OleDbDataReader = CMD1.ExecuteReader()
        Dim i, k As Integer
        i = 0
        k = 0

        Dim Numeracao As Integer
        Dim CodigoCliente, Designacao, NomeCategoria, CodigoCategoria As String
        Dim Endereco, Telefone1, Telefone2, Email, Site1, Contribuinte, Comentario, CodigoDeContas As String
        Dim Cidade, CodigoPostal, NumFax, IdAutoFacturacao, EnderecoDeExpedicao, EnderecoDeFacturacao As String
        Dim CodigoProvincia, CodigoMunicipio, CodigoPais, NomeDaRua, NumeroDaPorta As String
        Dim NomeDeContactoNaEmpresa, CompanyName, EnderecoPadraoXML, DadosVendedor As String
        Dim LimiteDeCredito, SaldoContacorrente As Double
        Dim Excluido As Boolean
        Dim NumeroComprasDeProduto, NumeroComprasDeServicos As Integer
        Dim VolumeDeCompras As Double
        Dim DataDaPrimeiraCompra, DataDaUltimaCompra, CanalDeNotificacao As String

        Dim Data As Date
        Dim DataCompraPrimeira, DataCompraUltima As Date
        Dim sCodigo As String

        While LeitorBD.Read()
            i = i + 1

            ' The supplier's Numeracao is also the last selected column, ordinal 35, and is
            ' inserted first.
            Numeracao = LeitorBD.Item(35)
            ' The variable named CodigoCliente here carries E.CodigoFornecedor from ordinal 0 and
            ' is written to the CodigoFornecedor column.
            CodigoCliente = LeitorBD.GetString(0)
            Designacao = LeitorBD.GetString(1)
            CodigoCategoria = LeitorBD.GetString(2)
            Endereco = LeitorBD.GetString(3)
            Telefone1 = LeitorBD.GetString(4)
            Telefone2 = LeitorBD.GetString(5)
            Email = LeitorBD.GetString(6)
            Site1 = LeitorBD.GetString(7)
            Contribuinte = LeitorBD.GetString(8)
            Comentario = LeitorBD.GetString(9)
            Excluido = LeitorBD.GetBoolean(10)
            CodigoDeContas = LeitorBD.GetString(11)
            Cidade = LeitorBD.GetString(12)
            CodigoPostal = LeitorBD.GetString(13)
            NumFax = LeitorBD.GetString(14)
            IdAutoFacturacao = LeitorBD.GetString(15)
            EnderecoDeExpedicao = LeitorBD.GetString(16)
            EnderecoDeFacturacao = LeitorBD.GetString(17)
            CodigoProvincia = LeitorBD.GetString(18)
            CodigoMunicipio = LeitorBD.GetString(19)
            CodigoPais = LeitorBD.GetString(20)
            NomeDaRua = LeitorBD.GetString(21)
            NumeroDaPorta = LeitorBD.GetString(22)
            NomeDeContactoNaEmpresa = LeitorBD.GetString(23)
            LimiteDeCredito = LeitorBD.Item(24)
            CompanyName = LeitorBD.Item(25)
            EnderecoPadraoXML = LeitorBD.GetString(26)
            NumeroComprasDeProduto = LeitorBD.Item(27)
            NumeroComprasDeServicos = LeitorBD.Item(28)
            VolumeDeCompras = LeitorBD.Item(29)
            DataCompraPrimeira = LeitorBD.Item(30)
            DataCompraUltima = LeitorBD.Item(31)
            SaldoContacorrente = LeitorBD.Item(32)
            CanalDeNotificacao = LeitorBD.Item(33)

            ' Ordinal 34 is the supplier category's Designacao; like the customer case it is read
            ' but not written.
            NomeCategoria = LeitorBD.GetString(34)

            ' The run date becomes DataRegisto for each supplier inserted.
            Data = Now.Date
            sCodigo = Telefone1 & "/" & Telefone2

            DataDaPrimeiraCompra = ""
            DataDaUltimaCompra = ""
            DadosVendedor = EnderecoPadraoXML

            CD2 = New OleDbConnection()
            CMD2 = New OleDbCommand()

            CD2.ConnectionString = sTb50

            CD2.Open()
            Dim sT01_01 As String
            Dim sT01_02 As String
            Dim sT01_03 As String
            Dim sT01_04 As String
            Dim sT01_05 As String
            Dim sT01_06 As String
            Dim sT01_07 As String
            Dim sT01_08 As String

            Dim sQuery As String

            ' The target column order differs from the source select only by Numeracao moving to
            ' the front and DataRegisto being appended at the end.
            sT01_01 = "Numeracao, CodigoFornecedor, Designacao, CodigoCategoriaFornecedor,"
            sT01_02 = "Endereco, Telefone1, Telefone2, Email,"
            sT01_03 = "Site, Contribuinte, Comentario, Excluido,"
            sT01_04 = "CodigoDeContas, NomeCidade, CodigoPostal, NumeroDoFax,"
            sT01_05 = "IdAutoFacturacao, EnderecoDeExpedicao, EnderecoDeFacturacao, CodigoProvincia,"
            sT01_06 = "CodigoMunicipio, CodigoPais, NomeDaRua, NumeroDaPorta,"
            sT01_07 = "NomeDeContactoNaEmpresa, LimiteDeCredito, CompanyName, EnderecoPadraoXML,"
            sT01_08 = "NumeroComprasDeProduto, NumeroComprasDeServicos, VolumeDeCompras, DataDaPrimeiraCompra, DataDaUltimaCompra, SaldoContacorrente, CanalDeNotificacao, DataRegisto"

            Dim sT0_01 As String
            Dim sT0_02 As String
            Dim sT0_03 As String
            Dim sT0_04 As String
            Dim sT0_05 As String
            Dim sT0_06 As String
            Dim sT0_07 As String
            Dim sT0_08 As String

            sT0_01 = "" & Numeracao & ", '" & SqlTexto(CodigoCliente) & "','" & SqlTexto(Designacao) & "', '" & SqlTexto(CodigoCategoria) & "',"
            sT0_02 = "'" & SqlTexto(Endereco) & "','" & SqlTexto(Telefone1) & "', '" & SqlTexto(Telefone2) & "', '" & SqlTexto(Email) & "',"
            sT0_03 = "'" & SqlTexto(Site1) & "', '" & SqlTexto(Contribuinte) & "', '" & SqlTexto(Comentario) & "', " & Excluido & ","
            sT0_04 = "'" & SqlTexto(CodigoDeContas) & "', '" & SqlTexto(Cidade) & "', '" & SqlTexto(CodigoPostal) & "', '" & SqlTexto(NumFax) & "',"
            sT0_05 = "'" & SqlTexto(IdAutoFacturacao) & "', '" & SqlTexto(EnderecoDeExpedicao) & "', '" & SqlTexto(EnderecoDeFacturacao) & "', '" & SqlTexto(CodigoProvincia) & "',"
            sT0_06 = "'" & SqlTexto(CodigoMunicipio) & "', '" & SqlTexto(CodigoPais) & "', '" & SqlTexto(NomeDaRua) & "', '" & SqlTexto(NumeroDaPorta) & "',"
            sT0_07 = "'" & SqlTexto(NomeDeContactoNaEmpresa) & "', '" & LimiteDeCredito & "', '" & SqlTexto(CompanyName) & "', '" & SqlTexto(EnderecoPadraoXML) & "',"
            ' Numeric and date fields are quoted text in the current culture's format, exactly as
            ' in the customer insert.
            sT0_08 = "" & NumeroComprasDeProduto & ", " & NumeroComprasDeServicos & ", '" & VolumeDeCompras & "', '" & DataCompraPrimeira & "', '" & DataCompraUltima & "', '" & SaldoContacorrente & "', '" & SqlTexto(CanalDeNotificacao) & "', '" & Data & "'"

            sT01 = sT01_01 & sT01_02 & sT01_03 & sT01_04 & sT01_05 & sT01_06 & sT01_07 & sT01_08
            sT0 = sT0_01 + sT0_02 + sT0_03 + sT0_04 + sT0_05 + sT0_06 + sT0_07 + sT0_08
            ' One INSERT per supplier is sent on its own freshly opened connection.
            sQuery = "INSERT INTO tb01Fornecedores (" & sT01 & ") VALUES (" & sT0 & ")"

            CMD2.CommandText = sQuery
            CMD2.CommandType = CommandType.Text
            CMD2.Connection = CD2

            Dim LeitorBD2 As OleDbDataReader = CMD2.ExecuteReader()
            CD2.Close()

            k = k + 1
        End While
        CD1.Close()

        ' The comparison covers only suppliers that survived the category join.
        If i = k Then
            B1_TRANSFERIR_FORNECEDORES = True
        Else
            B1_TRANSFERIR_FORNECEDORES = False
        End If
    End Function

    ''' <summary>
    ''' Copies customer categories with their Numeracao unchanged. TRANSFERIR_TUDO_INICIAL runs it
    ''' before the customer transfer, so categories are already in the target when customers
    ''' referring to them are inserted.
    ''' </summary>
    Public Shared Function B_TRANSFERIR_CATEGORIAS_DE_CLIENTES(sTa50 As String, sTb50 As String) As Boolean
        Dim CD1 As OleDbConnection = New OleDbConnection()
        Dim CMD1 As OleDbCommand = New OleDbCommand()

        Dim CD2 As OleDbConnection
        Dim CMD2 As OleDbCommand

        Dim sT0 As String

        Dim sT1 As String
        Dim sT2 As String
        Dim sT3 As String

        Dim sT4 As String
        Dim sT5 As String

        Dim sT6 As String

        Dim sNumeracao As String = ""

        CD1.ConnectionString = sTa50
        CD1.Open()
        ' sT2 is empty, so the select list is exactly these five columns, read by ordinals 0 to 4
        ' below.
        sT1 = "Numeracao, CodigoCategoriaCliente, Designacao, Comentario, Excluido"
        sT2 = ""
        sT3 = sT1 & sT2
        ' With sNumeracao empty the query reads the whole table with no filter.
        sT0 = "SELECT " & sT3 & " FROM tb01CategoriaClientes" & sNumeracao & ""
        CMD1.CommandText = sT0
        CMD1.CommandType = CommandType.Text
        CMD1.Connection = CD1
        Dim LeitorBD As OleDbDataReader = CMD1.ExecuteReader()
        Dim i, k As Integer
        i = 0
        k = 0

        Dim x As Integer
        Dim Codigo, Designacao, Comentario As String
        Dim Excluido As Boolean

        While LeitorBD.Read()
            i = i + 1
            ' Ordinal 0 converts to Integer and ordinals 1 to 3 to String; a DBNull in Comentario
            ' or any other column stops the transfer with an exception.
            x = LeitorBD.Item(0)
            Codigo = LeitorBD.Item(1)
            Designacao = LeitorBD.Item(2)
            Comentario = LeitorBD.Item(3)
            Excluido = LeitorBD.Item(4)

            CD2 = New OleDbConnection()
            CMD2 = New OleDbCommand()

            CD2.ConnectionString = sTb50
            CD2.Open()
            sT1 = "Numeracao, CodigoCategoriaCliente, Designacao, Comentario, Excluido"
            sT2 = ""
            sT3 = sT1 & sT2
            ' Three text values are escaped and quoted, while x and the Boolean Excluido go in
            ' unquoted, for example 2, 'code', 'name', 'note', False.
            sT4 = "" & x & ", '" & SqlTexto(Codigo) & "', '" & SqlTexto(Designacao) & "', '" & SqlTexto(Comentario) & "', " & Excluido & ""
            sT5 = ""
            sT6 = sT4 & sT5

            ' sT5 is empty, so sT6 is just sT4 and the VALUES list has the same five entries as
            ' the column list.
            sT0 = "INSERT INTO tb01CategoriaClientes (" & sT3 & ") VALUES (" & sT6 & ")"
            CMD2.CommandText = sT0
            CMD2.CommandType = CommandType.Text
            CMD2.Connection = CD2

            Dim LeitorBD2 As OleDbDataReader = CMD2.ExecuteReader()
            CD2.Close()

            k = k + 1
        End While
        CD1.Close()

        ' Returns True when every category read was inserted, including the empty-table case.
        If i = k Then
            B_TRANSFERIR_CATEGORIAS_DE_CLIENTES = True
        Else
            B_TRANSFERIR_CATEGORIAS_DE_CLIENTES = False
        End If
    End Function

    ''' <summary>
    ''' Copies supplier categories with their Numeracao; it runs before the supplier transfer in
    ''' TRANSFERIR_TUDO_INICIAL.
    ''' </summary>
    Public Shared Function B_TRANSFERIR_CATEGORIAS_DE_FORNECEDORES(sTa50 As String, sTb50 As String) As Boolean
        Dim CD1 As OleDbConnection = New OleDbConnection()
        Dim CMD1 As OleDbCommand = New OleDbCommand()

        Dim CD2 As OleDbConnection
        Dim CMD2 As OleDbCommand

        Dim sT0 As String

        Dim sT1 As String
        Dim sT2 As String
        Dim sT3 As String

        Dim sT4 As String
        Dim sT5 As String

        Dim sT6 As String

        Dim sNumeracao As String = ""

        CD1.ConnectionString = sTa50
        CD1.Open()
        ' The five columns mirror the customer-category transfer with CodigoCategoriaFornecedor as
        ' the key column.
        sT1 = "Numeracao, CodigoCategoriaFornecedor, Designacao, Comentario, Excluido"
        sT2 = ""
        sT3 = sT1 & sT2
        sT0 = "SELECT " & sT3 & " FROM tb01CategoriaFornecedores" & sNumeracao & ""
        CMD1.CommandText = sT0
        CMD1.CommandType = CommandType.Text
        CMD1.Connection = CD1
        Dim LeitorBD As OleDbDataReader = CMD1.ExecuteReader()
        Dim i, k As Integer
        i = 0
        k = 0

        Dim x As Integer
        Dim Codigo, Designacao, Comentario As String
        Dim Excluido As Boolean

        While LeitorBD.Read()
            i = i + 1
            x = LeitorBD.Item(0)
            Codigo = LeitorBD.Item(1)
            Designacao = LeitorBD.Item(2)
            Comentario = LeitorBD.Item(3)
            Excluido = LeitorBD.Item(4)

            CD2 = New OleDbConnection()
            CMD2 = New OleDbCommand()

            CD2.ConnectionString = sTb50
            CD2.Open()
            sT1 = "Numeracao, CodigoCategoriaFornecedor, Designacao, Comentario, Excluido"
            sT2 = ""
            sT3 = sT1 & sT2
            ' Values are built in the same order as sT1, so any change to the column list must
            ' change this line too.
            sT4 = "" & x & ", '" & SqlTexto(Codigo) & "', '" & SqlTexto(Designacao) & "', '" & SqlTexto(Comentario) & "', " & Excluido & ""
            sT5 = ""
            sT6 = sT4 & sT5

            ' Each category is written with its own INSERT on a connection opened for that row
            ' alone.
            sT0 = "INSERT INTO tb01CategoriaFornecedores (" & sT3 & ") VALUES (" & sT6 & ")"
            CMD2.CommandText = sT0
            CMD2.CommandType = CommandType.Text
            CMD2.Connection = CD2

            Dim LeitorBD2 As OleDbDataReader = CMD2.ExecuteReader()
            CD2.Close()

            k = k + 1
        End While
        CD1.Close()

        If i = k Then
            B_TRANSFERIR_CATEGORIAS_DE_FORNECEDORES = True
        Else
            B_TRANSFERIR_CATEGORIAS_DE_FORNECEDORES = False
        End If
    End Function

    ''' <summary>
    ''' Copies customer addresses row by row, keeping Numeracao and the Excluido and Padrao flags.
    ''' It is called after customers in TRANSFERIR_TUDO_INICIAL.
    ''' </summary>
    Public Shared Function B_TRANSFERIR_ENDERECOS_DE_CLIENTES(sTa50 As String, sTb50 As String) As Boolean
        Dim CD1 As OleDbConnection = New OleDbConnection()
        Dim CMD1 As OleDbCommand = New OleDbCommand()

        Dim CD2 As OleDbConnection
        Dim CMD2 As OleDbCommand

        Dim sT0 As String

        Dim sT1 As String
        Dim sT2 As String
        Dim sT3 As String

        Dim sT4 As String
        Dim sT5 As String

        Dim sT6 As String

        Dim sT_N_1 As String
        Dim sT_N_2 As String
        Dim sT_N_3 As String

        Dim sNumeracao As String = ""

        CD1.ConnectionString = sTa50
        CD1.Open()
        ' Thirteen columns are selected; the INSERT uses the identical list, so ordinals 0 to 12
        ' map straight across.
        sT_N_1 = "Numeracao, CodigoEnderecoCliente, CodigoCliente, CodigoPais, CodigoProvincia, NomeCidade,"
        sT_N_2 = "NomeDaRua, NumeroDaPorta, CodigoPostal, Excluido, Padrao, EnderecoXML, PontoDeReferencia"
        sT_N_3 = sT_N_1 & sT_N_2
        sT0 = "SELECT " & sT_N_3 & " FROM tb01EnderecosDeClientes" & sNumeracao & ""
        CMD1.CommandText = sT0
        CMD1.CommandType = CommandType.Text
        CMD1.Connection = CD1
        Dim LeitorBD As OleDbDataReader = CMD1.ExecuteReader()
        Dim i, k As Integer
        i = 0
        k = 0


        Dim x As Integer
        Dim CodigoCliente, CodigoDivida, CodigoDePais, CodigoProv As String
        Dim Cidade, Rua, NumeroPorta, CodigoPostal As String

        Dim Excluido, Padrao As Boolean
        Dim XML, PontoReferencia As String

        While LeitorBD.Read()
            i = i + 1
            x = LeitorBD.Item(0)
            ' Values are assigned by position: CodigoCliente receives CodigoEnderecoCliente from
            ' ordinal 1 and CodigoDivida receives CodigoCliente from ordinal 2, and the INSERT
            ' writes them back in the same positions.
            CodigoCliente = LeitorBD.Item(1)
            CodigoDivida = LeitorBD.Item(2)
            CodigoDePais = LeitorBD.Item(3)
            CodigoProv = LeitorBD.Item(4)
            Cidade = LeitorBD.Item(5)

            Rua = LeitorBD.Item(6)
            NumeroPorta = LeitorBD.Item(7)
            CodigoPostal = LeitorBD.Item(8)

            ' Excluido and Padrao convert from the column values to Boolean and are written
            ' unquoted as True or False.
            Excluido = LeitorBD.Item(9)
            Padrao = LeitorBD.Item(10)
            XML = LeitorBD.Item(11)
            PontoReferencia = LeitorBD.Item(12)

            CD2 = New OleDbConnection()
            CMD2 = New OleDbCommand()

            CD2.ConnectionString = sTb50
            CD2.Open()

            sT1 = "Numeracao, CodigoEnderecoCliente, CodigoCliente, CodigoPais, CodigoProvincia, NomeCidade,"
            sT2 = "NomeDaRua, NumeroDaPorta, CodigoPostal, Excluido, Padrao, EnderecoXML, PontoDeReferencia"
            sT3 = sT1 & sT2

            ' The first six values cover Numeracao through NomeCidade; sT4 ends with a comma so
            ' sT5 can follow directly.
            sT4 = "" & x & ", '" & SqlTexto(CodigoCliente) & "', '" & SqlTexto(CodigoDivida) & "', '" & SqlTexto(CodigoDePais) & "', '" & SqlTexto(CodigoProv) & "', '" & SqlTexto(Cidade) & "',"
            ' The remaining seven values put the two Booleans between the quoted postal code and
            ' the escaped EnderecoXML, giving for example '1000', False,True,'<xml>', 'ref'.
            sT5 = "'" & SqlTexto(Rua) & "', '" & SqlTexto(NumeroPorta) & "', '" & SqlTexto(CodigoPostal) & "', " & Excluido & "," & Padrao & ",'" & SqlTexto(XML) & "', '" & SqlTexto(PontoReferencia) & "'"
            sT6 = sT4 & sT5

            ' The INSERT targets the same table name as the source, so both databases are expected
            ' to share this schema.
            Dim sQuery As String = "INSERT INTO tb01EnderecosDeClientes (" & sT3 & ") VALUES (" & sT6 & ")"
            CMD2.CommandText = sQuery
            CMD2.CommandType = CommandType.Text
            CMD2.Connection = CD2

            Dim LeitorBD2 As OleDbDataReader = CMD2.ExecuteReader()
            CD2.Close()

            k = k + 1
        End While
        CD1.Close()

        If i = k Then
            B_TRANSFERIR_ENDERECOS_DE_CLIENTES = True
        Else
            B_TRANSFERIR_ENDERECOS_DE_CLIENTES = False
        End If
    End Function

    ''' <summary>
    ''' Copies supplier addresses the same way as customer addresses, keeping Numeracao, Excluido
    ''' and Padrao.
    ''' </summary>
    Public Shared Function B_TRANSFERIR_ENDERECOS_DE_FORNECEDORES(sTa50 As String, sTb50 As String) As Boolean
        Dim CD1 As OleDbConnection = New OleDbConnection()
        Dim CMD1 As OleDbCommand = New OleDbCommand()

        Dim CD2 As OleDbConnection
        Dim CMD2 As OleDbCommand

        Dim sT0 As String

        Dim sT1 As String
        Dim sT2 As String
        Dim sT3 As String

        Dim sT4 As String
        Dim sT5 As String

        Dim sT6 As String

        Dim sT_N_1 As String
        Dim sT_N_2 As String
        Dim sT_N_3 As String

        Dim sNumeracao As String = ""

        CD1.ConnectionString = sTa50
        CD1.Open()
        ' Column order is identical to the customer-address list apart from the
        ' CodigoEnderecoFornecedor and CodigoFornecedor keys.
        sT_N_1 = "Numeracao, CodigoEnderecoFornecedor, CodigoFornecedor, CodigoPais, CodigoProvincia, NomeCidade,"
        sT_N_2 = "NomeDaRua, NumeroDaPorta, CodigoPostal, Excluido, Padrao, EnderecoXML, PontoDeReferencia"
        sT_N_3 = sT_N_1 & sT_N_2
        sT0 = "SELECT " & sT_N_3 & " FROM tb01EnderecosDeFornecedores" & sNumeracao & ""
        CMD1.CommandText = sT0
        CMD1.CommandType = CommandType.Text
        CMD1.Connection = CD1
        Dim LeitorBD As OleDbDataReader = CMD1.ExecuteReader()
        Dim i, k As Integer
        i = 0
        k = 0


        Dim x As Integer
        Dim CodigoCliente, CodigoDivida, CodigoDePais, CodigoProv As String
        Dim Cidade, Rua, NumeroPorta, CodigoPostal As String

        Dim Excluido, Padrao As Boolean
        Dim XML, PontoReferencia As String

        While LeitorBD.Read()
            i = i + 1
            x = LeitorBD.Item(0)
            ' By position, CodigoCliente holds CodigoEnderecoFornecedor and CodigoDivida holds
            ' CodigoFornecedor; they return to those columns in the INSERT.
            CodigoCliente = LeitorBD.Item(1)
            CodigoDivida = LeitorBD.Item(2)
            CodigoDePais = LeitorBD.Item(3)
            CodigoProv = LeitorBD.Item(4)
            Cidade = LeitorBD.Item(5)

            Rua = LeitorBD.Item(6)
            NumeroPorta = LeitorBD.Item(7)
            CodigoPostal = LeitorBD.Item(8)

            Excluido = LeitorBD.Item(9)
            Padrao = LeitorBD.Item(10)
            XML = LeitorBD.Item(11)
            PontoReferencia = LeitorBD.Item(12)

            CD2 = New OleDbConnection()
            CMD2 = New OleDbCommand()

            CD2.ConnectionString = sTb50
            CD2.Open()

            sT1 = "Numeracao, CodigoEnderecoFornecedor, CodigoFornecedor, CodigoPais, CodigoProvincia, NomeCidade,"
            sT2 = "NomeDaRua, NumeroDaPorta, CodigoPostal, Excluido, Padrao, EnderecoXML, PontoDeReferencia"
            sT3 = sT1 & sT2

            ' Every text value passes through SqlTexto so an apostrophe inside a street or city
            ' name is doubled rather than ending the literal.
            sT4 = "" & x & ", '" & SqlTexto(CodigoCliente) & "', '" & SqlTexto(CodigoDivida) & "', '" & SqlTexto(CodigoDePais) & "', '" & SqlTexto(CodigoProv) & "', '" & SqlTexto(Cidade) & "',"
            sT5 = "'" & SqlTexto(Rua) & "', '" & SqlTexto(NumeroPorta) & "', '" & SqlTexto(CodigoPostal) & "', " & Excluido & "," & Padrao & ",'" & SqlTexto(XML) & "', '" & SqlTexto(PontoReferencia) & "'"
            sT6 = sT4 & sT5

            ' A row that violates a target key or constraint makes ExecuteReader throw, and the
            ' later addresses are not copied.
            Dim sQuery As String = "INSERT INTO tb01EnderecosDeFornecedores (" & sT3 & ") VALUES (" & sT6 & ")"
            CMD2.CommandText = sQuery
            CMD2.CommandType = CommandType.Text
            CMD2.Connection = CD2

            Dim LeitorBD2 As OleDbDataReader = CMD2.ExecuteReader()
            CD2.Close()

            k = k + 1
        End While
        CD1.Close()

        If i = k Then
            B_TRANSFERIR_ENDERECOS_DE_FORNECEDORES = True
        Else
            B_TRANSFERIR_ENDERECOS_DE_FORNECEDORES = False
        End If
    End Function

    ''' <summary>
    ''' Copies tb01ClientesDividas rows with their Numeracao and fiscal year.
    ''' TRANSFERIR_TUDO_INICIAL calls it last, after the client movements.
    ''' </summary>
    Public Shared Function B_TRANSFERIR_DIVIDAS_DE_CLIENTES(sTa50 As String, sTb50 As String) As Boolean
        Dim CD1 As OleDbConnection = New OleDbConnection()
        Dim CMD1 As OleDbCommand = New OleDbCommand()

        Dim CD2 As OleDbConnection
        Dim CMD2 As OleDbCommand

        Dim sT0 As String

        Dim sT1 As String
        Dim sT2 As String
        Dim sT3 As String

        Dim sT4 As String
        Dim sT5 As String

        Dim sT6 As String

        Dim sT_N_1 As String
        Dim sT_N_2 As String
        Dim sT_N_3 As String

        Dim sNumeracao As String = ""

        CD1.ConnectionString = sTa50
        CD1.Open()

        ' Eleven columns, read by ordinals 0 to 10 and written back in the same order.
        sT_N_1 = "Numeracao, AnoEconomico, CodigoCliente, CodigoDivida, Historico, Recepcao,"
        sT_N_2 = "Pagamento, DataRecepcao, DataPagamento, Username, UsuarioMesmo"
        sT_N_3 = sT_N_1 & sT_N_2


        sT0 = "SELECT " & sT_N_3 & " FROM tb01ClientesDividas" & sNumeracao & ""
        CMD1.CommandText = sT0
        CMD1.CommandType = CommandType.Text
        CMD1.Connection = CD1
        Dim LeitorBD As OleDbDataReader = CMD1.ExecuteReader()
        Dim i, k As Integer
        i = 0
        k = 0


        Dim x As Integer
        Dim CodigoCliente, CodigoDivida, Historico As String
        Dim Recepcao, Pagamento As Double
        Dim DataRecepcao, DataPagamento, Username As String
        Dim UsuarioMesmo As String

        Dim AnoEconomico As Integer

        While LeitorBD.Read()
            i = i + 1
            x = LeitorBD.Item(0)
            ' AnoEconomico converts to Integer and is written unquoted, next to the unquoted
            ' Numeracao.
            AnoEconomico = LeitorBD.Item(1)
            CodigoCliente = LeitorBD.Item(2)
            CodigoDivida = LeitorBD.Item(3)
            Historico = LeitorBD.Item(4)
            ' Recepcao and Pagamento convert to Double and are later quoted in the current
            ' culture's text form without escaping.
            Recepcao = LeitorBD.Item(5)
            Pagamento = LeitorBD.Item(6)
            ' The two date columns are read into String variables, so the dates travel as their
            ' text form and are escaped and quoted like any other text.
            DataRecepcao = LeitorBD.Item(7)
            DataPagamento = LeitorBD.Item(8)
            Username = LeitorBD.Item(9)
            UsuarioMesmo = LeitorBD.Item(10)

            CD2 = New OleDbConnection()
            CMD2 = New OleDbCommand()

            CD2.ConnectionString = sTb50
            CD2.Open()

            sT1 = "Numeracao, AnoEconomico, CodigoCliente, CodigoDivida, Historico, Recepcao,"
            sT2 = "Pagamento, DataRecepcao, DataPagamento, Username, UsuarioMesmo"
            sT3 = sT1 & sT2

            ' For x = 7, year 2020 and Recepcao 100 this fragment begins 7, 2020, 'client',
            ' 'debt', 'history', '100', and ends with a comma for sT5.
            sT4 = "" & x & ", " & AnoEconomico & ", '" & SqlTexto(CodigoCliente) & "', '" & SqlTexto(CodigoDivida) & "', '" & SqlTexto(Historico) & "', '" & Recepcao & "',"

            ' Username and UsuarioMesmo are escaped text; the closing quote of UsuarioMesmo ends
            ' the VALUES list.
            sT5 = "'" & Pagamento & "', '" & SqlTexto(DataRecepcao) & "', '" & SqlTexto(DataPagamento) & "', '" & SqlTexto(Username) & "','" & SqlTexto(UsuarioMesmo) & "'"
            sT6 = sT4 & sT5

            Dim sQuery As String = "INSERT INTO tb01ClientesDividas (" & sT3 & ") VALUES (" & sT6 & ")"
            CMD2.CommandText = sQuery
            CMD2.CommandType = CommandType.Text
            CMD2.Connection = CD2

            Dim LeitorBD2 As OleDbDataReader = CMD2.ExecuteReader()
            CD2.Close()

            k = k + 1
        End While
        CD1.Close()

        If i = k Then
            B_TRANSFERIR_DIVIDAS_DE_CLIENTES = True
        Else
            B_TRANSFERIR_DIVIDAS_DE_CLIENTES = False
        End If
    End Function

    ''' <summary>
    ''' Copies tb01MovimentosDoCliente rows, keeping Numeracao, the movement amounts, both balances
    ''' and the flags.
    ''' </summary>
    Public Shared Function B_TRANSFERIR_MOVIMENTOS_DO_CLIENTE(sTa50 As String, sTb50 As String) As Boolean
        Dim CD1 As OleDbConnection = New OleDbConnection()
        Dim CMD1 As OleDbCommand = New OleDbCommand()

        Dim CD2 As OleDbConnection
        Dim CMD2 As OleDbCommand

        Dim sT0 As String

        Dim sT1 As String
        Dim sT2 As String
        Dim sT3 As String

        Dim sT4 As String
        Dim sT5 As String

        Dim sT6 As String

        Dim sT_N_1 As String
        Dim sT_N_2 As String
        Dim sT_N_3 As String

        Dim sNumeracao As String = ""

        CD1.ConnectionString = sTa50
        CD1.Open()
        ' Fifteen columns are selected; the INSERT repeats the list, so ordinals 0 to 14 map one
        ' to one.
        sT_N_1 = "Numeracao, CodigoMovimento, CodigoCliente, TipoEntidade, TipoMovimento, CodigoTipoDocumento,"
        sT_N_2 = "ValorMovimento, DataRegistoDiario, DataHoraRegisto, NomeDeUsuario, SaldoInicial, SaldoFinal, CodigoDoDocumento, Excluido, Padrao"
        sT_N_3 = sT_N_1 & sT_N_2
        sT0 = "SELECT " & sT_N_3 & " FROM tb01MovimentosDoCliente" & sNumeracao & ""
        CMD1.CommandText = sT0
        CMD1.CommandType = CommandType.Text
        CMD1.Connection = CD1
        Dim LeitorBD As OleDbDataReader = CMD1.ExecuteReader()
        Dim i, k As Integer
        i = 0
        k = 0


        Dim x As Integer
        Dim CodigoCliente, CodigoMovimento, TipoDaEntidade, TipoDoMovimento, TipoDeDocumento As String
        Dim ValorDoMovimento As Double
        Dim NomeDoUtilizador As String
        Dim SaldoInicial, SaldoFinal As Double
        Dim CodigoDoDocumento As String
        Dim Excluido, Padrao As Boolean

        Dim Data, Hora As Date

        While LeitorBD.Read()
            i = i + 1
            x = LeitorBD.Item(0)
            CodigoMovimento = LeitorBD.Item(1)
            CodigoCliente = LeitorBD.Item(2)
            TipoDaEntidade = LeitorBD.Item(3)
            TipoDoMovimento = LeitorBD.Item(4)
            TipoDeDocumento = LeitorBD.Item(5)
            ' ValorMovimento, SaldoInicial and SaldoFinal convert to Double; a DBNull in any of
            ' them throws.
            ValorDoMovimento = LeitorBD.Item(6)
            ' DataRegistoDiario and DataHoraRegisto both convert to Date; Hora keeps the full
            ' value, not only the time of day.
            Data = LeitorBD.Item(7)
            Hora = LeitorBD.Item(8)
            NomeDoUtilizador = LeitorBD.Item(9)
            SaldoInicial = LeitorBD.Item(10)
            SaldoFinal = LeitorBD.Item(11)
            CodigoDoDocumento = LeitorBD.Item(12)
            Excluido = LeitorBD.Item(13)
            Padrao = LeitorBD.Item(14)

            CD2 = New OleDbConnection()
            CMD2 = New OleDbCommand()

            CD2.ConnectionString = sTb50
            CD2.Open()

            sT1 = "Numeracao, CodigoMovimento, CodigoCliente, TipoEntidade, TipoMovimento, CodigoTipoDocumento,"
            sT2 = "ValorMovimento, DataRegistoDiario, DataHoraRegisto, NomeDeUsuario, SaldoInicial, SaldoFinal, CodigoDoDocumento, Excluido, Padrao"
            sT3 = sT1 & sT2

            sT4 = "" & x & ", '" & SqlTexto(CodigoMovimento) & "', '" & SqlTexto(CodigoCliente) & "', '" & SqlTexto(TipoDaEntidade) & "', '" & SqlTexto(TipoDoMovimento) & "', '" & SqlTexto(TipoDeDocumento) & "',"
            ' Amounts and dates are quoted in culture-dependent text form, the user name and
            ' document code are escaped, and Excluido and Padrao end the list unquoted.
            sT5 = "'" & ValorDoMovimento & "', '" & Data & "', '" & Hora & "', '" & SqlTexto(NomeDoUtilizador) & "', '" & SaldoInicial & "', '" & SaldoFinal & "', '" & SqlTexto(CodigoDoDocumento) & "', " & Excluido & ", " & Padrao & ""
            sT6 = sT4 & sT5

            ' One INSERT per movement is sent on a connection opened for it and closed right
            ' after.
            Dim sQuery As String = "INSERT INTO tb01MovimentosDoCliente (" & sT3 & ") VALUES (" & sT6 & ")"
            CMD2.CommandText = sQuery
            CMD2.CommandType = CommandType.Text
            CMD2.Connection = CD2

            Dim LeitorBD2 As OleDbDataReader = CMD2.ExecuteReader()
            CD2.Close()

            k = k + 1
        End While
        CD1.Close()

        If i = k Then
            B_TRANSFERIR_MOVIMENTOS_DO_CLIENTE = True
        Else
            B_TRANSFERIR_MOVIMENTOS_DO_CLIENTE = False
        End If
    End Function

    ''' <summary>
    ''' Runs the nine transfers from St_Origem50 to St_Destino50 and returns True only when all nine
    ''' report True.
    ''' </summary>
    Public Shared Function TRANSFERIR_TUDO_INICIAL(St_Origem50 As String, St_Destino50 As String) As Boolean
        Dim b1 As Boolean
        Dim b2 As Boolean
        Dim b3 As Boolean
        Dim b4 As Boolean
        Dim b5 As Boolean
        Dim b6 As Boolean
        Dim b7 As Boolean
        Dim b8 As Boolean
        Dim b9 As Boolean

        ' Every transfer runs even if an earlier one returned False, because each result is stored
        ' before the final And; an exception in any of them, however, stops the sequence.
        b1 = B1_TRANSFERIR_BANCOS(St_Origem50, St_Destino50)
        ' Customer categories come before customers, matching the inner join the customer transfer
        ' reads through.
        b2 = B_TRANSFERIR_CATEGORIAS_DE_CLIENTES(St_Origem50, St_Destino50)
        ' Customers are copied after their categories and before the addresses, movements and
        ' debts tied to them.
        b3 = B1_TRANSFERIR_CLIENTES(St_Origem50, St_Destino50)
        ' Supplier categories precede suppliers in the same way.
        b4 = B_TRANSFERIR_CATEGORIAS_DE_FORNECEDORES(St_Origem50, St_Destino50)
        b5 = B1_TRANSFERIR_FORNECEDORES(St_Origem50, St_Destino50)


        ' Address, movement and debt tables follow the master tables they refer to.
        b6 = B_TRANSFERIR_ENDERECOS_DE_CLIENTES(St_Origem50, St_Destino50)
        b7 = B_TRANSFERIR_ENDERECOS_DE_FORNECEDORES(St_Origem50, St_Destino50)
        b8 = B_TRANSFERIR_MOVIMENTOS_DO_CLIENTE(St_Origem50, St_Destino50)
        b9 = B_TRANSFERIR_DIVIDAS_DE_CLIENTES(St_Origem50, St_Destino50)

        ' And evaluates all nine flags; one False makes the whole result False, for example b1
        ' through b8 True with b9 False gives False.
        TRANSFERIR_TUDO_INICIAL = b1 And b2 And b3 And b4 And b5 And b6 And b7 And b8 And b9
    End Function

    ''' <summary>
    ''' Prepares a value for a single-quoted SQL literal by doubling every apostrophe; callers add
    ''' the surrounding quotes themselves.
    ''' </summary>
    Private Shared Function SqlTexto(ByVal sValor As String) As String
        ' Example: the text O'Neil becomes O''Neil, which the database reads back as O'Neil once
        ' it sits between quotes.
        Return Replace(sValor, "'", "''")
    End Function

End Class
