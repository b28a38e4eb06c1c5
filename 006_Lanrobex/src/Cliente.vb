' Reads and writes rows of the customer or supplier table in an OLE DB database and represents one
' row as a Cliente object. The constructor picks the table, key column, category table, code
' prefix and gender column from the entity name, and every method builds its SQL from those names,
' so one class serves both tb01Clientes and tb01Fornecedores. Read methods join the entity table
' to its category table, copy each row into a new Cliente by column position, derive totals and a
' phone string, and parse the stored address XML through EnderecoAGT. Write methods open a fresh
' connection per call, bind values by position to ? placeholders, and report success as exactly
' one affected row. ADICIONAR_IMPORTANDO chains an insert with an address record from
' EnderecosDeCliente and an opening movement from MovimentoDoCliente.
Imports System.Windows.Forms
Imports Lanrobex.MovimentoDoCliente
''' <summary>
''' Each instance both holds one record's fields and runs the queries. Methods read the naming
''' properties set by New and the private connection string. Every Cliente they return is built with
''' that same connection string and the entity name the caller passes, so it can run further queries
''' itself.
''' </summary>
Public Class Cliente

    ''' <summary>
    ''' Set to 1 on every record the read methods build, so it carries no position in a list.
    ''' </summary>
    Public Property Numero As Int32
    ''' <summary>
    ''' Filled from column 0 of the SELECT lists. ADICIONAR forms new values as NOME_PREFIXO
    ''' followed by the new number, for example Cli42.
    ''' </summary>
    Public Property Codigo_Cliente As String     '(REPRESENTA O NOME DO CAMPO DE CHAVE PRIMÁRIA)
    Public Property Nome_Cliente As String
    Public Property Codigo_Categoria As String
    Public Property Nome_Categoria As String
    Public Property Endereco As String
    Public Property Telefone1 As String
    Public Property Telefone2 As String
    ''' <summary>
    ''' Derived on read as Telefone1 &amp; "/" &amp; Telefone2, so 111 and 222 give 111/222, and an
    ''' empty second phone leaves a trailing slash.
    ''' </summary>
    Public Property Telefones_Todos As String
    Public Property Email As String
    Public Property Site As String
    Public Property CanalDeNotificacao As String
    Public Property Contribuinte As String
    Public Property Comentario As String
    ''' <summary>
    ''' Mirrors the Excluido column. EXCLUIR11 sets that column to True, the listing methods skip
    ''' such rows, and BUSCAR_UM_CLIENTE_POR_CODIGO still returns them.
    ''' </summary>
    Public Property Foi_Excluido As Boolean


    Public Property CodigoDeContas As String
    Public Property Cidade As String
    Public Property CodigoPostal As String
    Public Property NumeroDoFax As String
    Public Property IdAutoFacturacao As String
    Public Property Provincia As String

    Public Property Municipio As String
    Public Property Pais As String

    Public Property NomeDaRua As String
    Public Property NumeroDaPorta As String

    Public Property NomeDeContactoNaEmpresa As String
    Public Property NomeDaEmpresa As String
    Public Property PontoDeReferencia As String
    Public Property Limite_de_credito As Double

    ''' <summary>
    ''' This property and the next two are declared without an As clause, so they are typed Object.
    ''' The read methods store the raw XML text from EnderecoDeExpedicao, EnderecoDeFacturacao and
    ''' EnderecoPadraoXML in them before handing it to EnderecoAGT.
    ''' </summary>
    Public Property EnderecosDeExpedicaoXML
    Public Property EnderecoDeFacturacaoXML
    Public Property MoradaDoClienteXML 'Morada fiscal

    ''' <summary>
    ''' Parsed forms of the XML properties above, produced by EnderecoAGT.CONVERTER_DE_XML_PARA_AGT
    ''' and, for the shipping addresses, by CONVERTER_DE_XML_PARA_LISTA_AGT. Only the read methods
    ''' fill them, and this class never writes them back.
    ''' </summary>
    Public Property EnderecoDeFacturacaoAGT As EnderecoAGT
    Public Property EnderecosDeExpedicaoAGT As List(Of EnderecoAGT)
    Public Property MoradaDoClienteAGT As EnderecoAGT

    'PROPRIEDADES DERIVADAS

    Public Property NOME_DA_TABELA_ENTIDADE As String
    ''' <summary>
    ''' These naming properties are assigned once by the constructor and spliced into every SQL
    ''' statement as table and column names. Changing them on a live instance redirects all later
    ''' queries of that instance.
    ''' </summary>
    Public Property NOME_DA_TABELA_CATEGORIA As String
    Public Property NOME_DO_CODIGO_DA_ENTIDADE As String
    Public Property NOME_DO_CODIGO_DA_CATEGORIA As String
    ''' <summary>
    ''' Prefix for the codes ADICIONAR generates: Cli for customers, Fnd for suppliers.
    ''' </summary>
    Public Property NOME_PREFIXO As String
    Public Property NOME_DA_ENTIDADE As String
    ''' <summary>
    ''' Name of the gender column, which differs per table. It appears in the SELECT lists, in
    ''' ACTUALIZAR1 and in the INSERT built by ADICIONAR.
    ''' </summary>
    Public Property ATRIBUTO_GENERO As String

    ''' <summary>
    ''' Purchase statistics copied from DataDaUltimaCompra, DataDaPrimeiraCompra, VolumeDeCompras
    ''' and the two purchase counters. ACTUALIZAESTATISTICA increments these columns after each
    ''' sale.
    ''' </summary>
    Public Property DataUltimaCompra As Date
    Public Property DataPrimeiraCompra As Date
    Public Property ValorTotalFacturado As Double
    Public Property NumeroTotalDeComprasDeProdutos As Integer
    Public Property NumeroTotalDeComprasDeServicos As Integer
    ''' <summary>
    ''' Sum of the product and service purchase counters, computed on read rather than stored.
    ''' </summary>
    Public Property NumeroTotalDeComprasGERAL As Integer
    ''' <summary>
    ''' Days from the first purchase to the last purchase, computed by DateDiff on read. It is not
    ''' measured against today's date.
    ''' </summary>
    Public Property TempoSemComprar As Int32
    ''' <summary>
    ''' Mirrors SaldoContacorrente, which ACTUALIZAR_SALDO changes by adding a signed amount.
    ''' </summary>
    Public Property SaldoCorrente As Double
    ''' <summary>
    ''' Private, so callers cannot read the registration date even though every full read fills it
    ''' from column 34.
    ''' </summary>
    Private Property DataRegisto As Date
    ''' <summary>
    ''' The read methods force CONTABILIDADE NÃO ORGANIZADA for the default final-consumer record.
    ''' LISTAR_CLINTES and LISTAR_CLINTES_POR_NOME_LIKE use D when the column is NULL.
    ''' </summary>
    Public Property TipoContabilidade As String

    ''' <summary>
    ''' Each method opens its own OleDbConnection with this string and closes it before returning.
    ''' The string is also passed to every Cliente the read methods create.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' Read from the column named by ATRIBUTO_GENERO. M is used when that value cannot be stored as
    ''' a string.
    ''' </summary>
    Public property Genero as string 

    ''' <summary>
    ''' Stores the connection string and the entity name, then chooses the table and column names.
    ''' The comparison goes through UCase, so cliente, Cliente and CLIENTE all select the customer
    ''' tables. For any other value only a message box is shown and the naming properties stay
    ''' Nothing, which leaves every query method of this instance without table and column names.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String, ByVal Nome_Tabela_Fornecedor_ou_Cliente50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
        Me.NOME_DA_ENTIDADE = Nome_Tabela_Fornecedor_ou_Cliente50

        If UCase(Nome_Tabela_Fornecedor_ou_Cliente50) = "CLIENTE" Then
            Me.NOME_DA_TABELA_ENTIDADE = "tb01Clientes"
            Me.NOME_DO_CODIGO_DA_ENTIDADE = "CodigoCliente"
            Me.NOME_DA_TABELA_CATEGORIA = "tb01CategoriaClientes"
            Me.NOME_DO_CODIGO_DA_CATEGORIA = "CodigoCategoriaCliente"
            Me.NOME_PREFIXO = "Cli"
            Me.ATRIBUTO_GENERO = "GeneroDoCliente"


        ElseIf UCase(Nome_Tabela_Fornecedor_ou_Cliente50) = "FORNECEDOR" Then
            Me.NOME_DA_TABELA_ENTIDADE = "tb01Fornecedores"
            Me.NOME_DO_CODIGO_DA_ENTIDADE = "CodigoFornecedor"
            Me.NOME_DA_TABELA_CATEGORIA = "tb01CategoriaFornecedores"
            Me.NOME_DO_CODIGO_DA_CATEGORIA = "CodigoCategoriaFornecedor"
            Me.NOME_PREFIXO = "Fnd"
            Me.ATRIBUTO_GENERO = "GeneroDoFornecedor"
        Else
            Dim MSG As String = "== clientes ==" & "Não seleccionou a tentidade correcta"
            MessageBox.Show(MSG)
        End If
    End Sub

    ''' <summary>
    ''' Loads one full record by its key code. The SELECT joins the entity table to its category
    ''' table, so a record whose category code has no row in the category table is not found. The
    ''' first parameter only sets the entity name of the returned object; the table searched is the
    ''' one chosen when this instance was built.
    ''' </summary>
    Public Function BUSCAR_UM_CLIENTE_POR_CODIGO(ByVal Entidade_cLIENTE_ou_FORNECEDOR_50 As String, ByVal Codigo_da_Entidade50 As String) As Cliente
        '-----------------------------------------------------------------------------------------------------------
        Dim NOME_DA_TABELA_ENTIDADE As String = Me.NOME_DA_TABELA_ENTIDADE
        Dim NOME_DA_TABELA_CATEGORIA As String = Me.NOME_DA_TABELA_CATEGORIA
        Dim NOME_DO_CODIGO_DA_ENTIDADE As String = Me.NOME_DO_CODIGO_DA_ENTIDADE
        Dim NOME_DO_CODIGO_DA_CATEGORIA As String = Me.NOME_DO_CODIGO_DA_CATEGORIA
        '-----------------------------------------------------------------------------------------------------------
        Dim MinhaFicha As Cliente

        '-----------------------------------------------------------------------------------------------------------
        Dim MyConn As New Data.OleDb.OleDbConnection
        Dim MyCommand As New Data.OleDb.OleDbCommand
        MyConn.ConnectionString = Me.String_de_conexao_local80
        MyConn.Open()
        Dim _CamposDeEntidade, _canposDeJOIN, _andText As String

        '-------------------APANHA OS CAMPOS DA TABELA DA ENTIDADE (QUE PODE A EMPRESA/NEGÓCIO)
        _CamposDeEntidade = "E." & Me.NOME_DO_CODIGO_DA_ENTIDADE & ", E.Designacao, E." & Me.NOME_DO_CODIGO_DA_CATEGORIA & ","

        _CamposDeEntidade &= " E.Endereco, E.Telefone1, E.Telefone2, E.Email,"
        _CamposDeEntidade &= " E.Site, E.Contribuinte, E.Comentario, E.Excluido,"

        _CamposDeEntidade &= " E.CodigoDeContas, E.NomeCidade, E.CodigoPostal, E.NumeroDoFax,"
        _CamposDeEntidade &= " E.IdAutoFacturacao, E.EnderecoDeExpedicao, E.EnderecoDeFacturacao, E.CodigoProvincia,"

        _CamposDeEntidade &= " E.CodigoMunicipio, E.CodigoPais, E.NomeDaRua, E.NumeroDaPorta,"
        _CamposDeEntidade &= " E.NomeDeContactoNaEmpresa, E.LimiteDeCredito, E.CompanyName, E.EnderecoPadraoXML,"

        _CamposDeEntidade &= " E.NumeroComprasDeProduto, E.NumeroComprasDeServicos, E.VolumeDeCompras, E.DataDaPrimeiraCompra,"

        _CamposDeEntidade &= " E.DataDaUltimaCompra, E.SaldoContacorrente, E.CanalDeNotificacao, E.DataRegisto, E." & Me.ATRIBUTO_GENERO & ", E.TipoDeContabilidade, C.Designacao"

        '----------------------------------------------------------------------------------------------------
        '-------------------APANHA OS CAMPOS DA TABELA DA CATEGORIA DA ENTIDADE E FAZ O JOIN.

        _canposDeJOIN = "E." & Me.NOME_DO_CODIGO_DA_CATEGORIA & " = C." & Me.NOME_DO_CODIGO_DA_CATEGORIA & ""
        '----------------------------------------------------------------------------------------------------
        '------------------FAZ A CONDICAO DE BUSCA

        _andText = " and E." & Me.NOME_DO_CODIGO_DA_ENTIDADE & " = ?"
        '--------------------------------------------------------------------------------------------------------
        '------------------VAI AGREGAR TUDO NUMA 

        Dim where As String = " WHERE " & _canposDeJOIN & "" & _andText

        Dim _Tabela_de_ENTIDADE_Na_BD As String = "" & Me.NOME_DA_TABELA_ENTIDADE & " as E, " & NOME_DA_TABELA_CATEGORIA & " as C"

        ' For a customer instance the text reads SELECT E.CodigoCliente, ... FROM tb01Clientes as
        ' E, tb01CategoriaClientes as C WHERE E.CodigoCategoriaCliente = C.CodigoCategoriaCliente
        ' and E.CodigoCliente = ?.
        Dim strCmdText41 As String = "SELECT " & _CamposDeEntidade & " FROM " & _Tabela_de_ENTIDADE_Na_BD & " " & where & ""
        MyCommand.CommandText = strCmdText41
        MyCommand.CommandType = CommandType.Text
        MyCommand.Connection = MyConn
        MyCommand.Parameters.AddWithValue("?", If(Codigo_da_Entidade50, ""))
        Dim MyReader As Data.OleDb.OleDbDataReader
        ' The Try starts after Open, so the Finally closes the connection whenever reading or
        ' mapping throws. A failure in Open itself propagates before the Try.
        Try
        MyReader = MyCommand.ExecuteReader()

        ' The return value of Read is not checked. If no row matches, the first GetString throws,
        ' and the Finally still closes the connection.
        MyReader.Read()
        ' The result is a new object rather than Me, so the instance used for the query keeps its
        ' own fields. The new object gets the same connection string and the caller's entity name.
        MinhaFicha = New Cliente(Me.String_de_conexao_local80, Entidade_cLIENTE_ou_FORNECEDOR_50)

        'Mapeando do BD Para a ficha 

        MinhaFicha.Numero = 1
        ' GetString accepts only non-NULL text. A NULL in any column read this way raises an
        ' exception, so these columns must hold at least an empty string.
        MinhaFicha.Codigo_Cliente = MyReader.GetString(0)
        MinhaFicha.Nome_Cliente = MyReader.GetString(1)
        MinhaFicha.Codigo_Categoria = MyReader.GetString(2)

        MinhaFicha.Endereco = MyReader.GetString(3)
        MinhaFicha.Telefone1 = MyReader.GetString(4)
        MinhaFicha.Telefone2 = MyReader.GetString(5)
        MinhaFicha.Email = MyReader.GetString(6)

        MinhaFicha.Site = MyReader.GetString(7)
        MinhaFicha.Contribuinte = MyReader.GetString(8)
        MinhaFicha.Comentario = MyReader.GetString(9)
        MinhaFicha.Foi_Excluido = MyReader.GetBoolean(10)

        MinhaFicha.CodigoDeContas = MyReader.GetString(11)
        MinhaFicha.Cidade = MyReader.GetString(12)
        MinhaFicha.CodigoPostal = MyReader.GetString(13)
        MinhaFicha.NumeroDoFax = MyReader.GetString(14)

        MinhaFicha.IdAutoFacturacao = MyReader.GetString(15)
        MinhaFicha.EnderecosDeExpedicaoXML = MyReader.GetString(16)
        MinhaFicha.EnderecoDeFacturacaoXML = MyReader.GetString(17)
        MinhaFicha.Provincia = MyReader.GetString(18)

        MinhaFicha.Municipio = MyReader.GetString(19)
        MinhaFicha.Pais = MyReader.GetString(20)
        MinhaFicha.NomeDaRua = MyReader.GetString(21)
        MinhaFicha.NumeroDaPorta = MyReader.GetString(22)

        MinhaFicha.NomeDeContactoNaEmpresa = MyReader.GetString(23)
        ' Item returns Object, and the assignment converts it by late binding. A NULL here raises
        ' an InvalidCastException that this method does not catch.
        MinhaFicha.Limite_de_credito = MyReader.Item(24)
        MinhaFicha.NomeDaEmpresa = MyReader.Item(25)
        ' The default address XML is kept in a local and assigned to MoradaDoClienteXML only after
        ' the derived values are computed.
        Dim moraxml As String = MyReader.GetString(26)

        MinhaFicha.NumeroTotalDeComprasDeProdutos = MyReader.Item(27)
        MinhaFicha.NumeroTotalDeComprasDeServicos = MyReader.Item(28)
        MinhaFicha.ValorTotalFacturado = MyReader.Item(29)
        MinhaFicha.DataPrimeiraCompra = MyReader.Item(30)
        MinhaFicha.DataUltimaCompra = MyReader.Item(31)
        MinhaFicha.SaldoCorrente = MyReader.Item(32)
        MinhaFicha.CanalDeNotificacao = MyReader.Item(33)
        MinhaFicha.DataRegisto = MyReader.Item(34)

        ' Assigning DBNull to a String throws, so the Catch turns a NULL gender, or any other
        ' conversion failure, into M.
        Try
            MinhaFicha.Genero = MyReader.Item(35)
        Catch ex As Exception
            MinhaFicha.Genero = "M"
        End Try

        ' Unlike the list methods, this method does not replace a NULL accounting type with D, so
        ' a NULL raises on assignment.
        MinhaFicha.TipoContabilidade = MyReader.Item(36)

        ' Column 37 is C.Designacao, the category name taken from the joined category table.
        MinhaFicha.Nome_Categoria = MyReader.GetString(37)

        '-------------------------------------------Local 3/5---------------------------------------------For: Depois-------------------------

        MinhaFicha.NumeroTotalDeComprasGERAL = MinhaFicha.NumeroTotalDeComprasDeProdutos + MinhaFicha.NumeroTotalDeComprasDeServicos

        ' DateDiff with DateInterval.Day counts day boundaries from the first purchase to the
        ' last. A first purchase ten days before the last one yields 10, and equal dates yield 0.
        MinhaFicha.TempoSemComprar = DateDiff(DateInterval.Day, MinhaFicha.DataPrimeiraCompra, MinhaFicha.DataUltimaCompra)

        MinhaFicha.Telefones_Todos = MinhaFicha.Telefone1 & "/" & MinhaFicha.Telefone2


        '-------------------------------------------Local 4/5---------------------------------------------For:  Am a facto a partir do XML-------------------------
        Dim NomeProvincia, NomePais As String
        NomeProvincia = ""
        NomePais = ""

        MinhaFicha.MoradaDoClienteXML = moraxml
        ' The three address XML strings are parsed here, once per record. The shipping text can
        ' hold several addresses, so it becomes a list.
        MinhaFicha.MoradaDoClienteAGT = EnderecoAGT.CONVERTER_DE_XML_PARA_AGT(MinhaFicha.MoradaDoClienteXML)
        MinhaFicha.EnderecoDeFacturacaoAGT = EnderecoAGT.CONVERTER_DE_XML_PARA_AGT(MinhaFicha.EnderecoDeFacturacaoXML)

        MinhaFicha.EnderecosDeExpedicaoAGT = EnderecoAGT.CONVERTER_DE_XML_PARA_LISTA_AGT(MinhaFicha.EnderecosDeExpedicaoXML)

        ' A record named CONSUMIDOR FINAL in any letter case, or with code 0, is treated as the
        ' default final consumer, and this overrides the accounting type read from the table. VB's
        ' Or evaluates both comparisons.
        If UCase(MinhaFicha.Nome_Cliente) = "CONSUMIDOR FINAL" Or Ucase(MinhaFicha.Codigo_Cliente) = "0" Then
            'ESTE É O CLIENTE CONSUMIDOR FINAL POR DEFEITO
            'ENTÃO ESTE SO PODE ESTAR EM CONTABILIDADE NÃO ORGANIZADA
            MinhaFicha.TipoContabilidade = "CONTABILIDADE NÃO ORGANIZADA"
        End If

        Return MinhaFicha
        Finally
            MyConn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns every record not marked Excluido, using the same columns and mapping as
    ''' BUSCAR_UM_CLIENTE_POR_CODIGO but building one new Cliente per row. The join leaves out rows
    ''' whose category code has no match in the category table. An empty result gives an empty list,
    ''' not Nothing. There is no ORDER BY, so the order is whatever the provider returns.
    ''' </summary>
    Public Function LISTAR_CLINTES(ByVal Entidade_cLIENTE_ou_FORNECEDOR_50 As String) As List(Of Cliente)
        '-----------------------------------------------------------------------------------------------------------
        Dim NOME_DA_TABELA_ENTIDADE As String = Me.NOME_DA_TABELA_ENTIDADE
        Dim NOME_DA_TABELA_CATEGORIA As String = Me.NOME_DA_TABELA_CATEGORIA
        Dim NOME_DO_CODIGO_DA_ENTIDADE As String = Me.NOME_DO_CODIGO_DA_ENTIDADE
        Dim NOME_DO_CODIGO_DA_CATEGORIA As String = Me.NOME_DO_CODIGO_DA_CATEGORIA
        '-----------------------------------------------------------------------------------------------------------


        Dim MeuStore_de_Entidades As List(Of Cliente)

        '-----------------------------------------------------------------------------------------------------------
        Dim MyConn As New Data.OleDb.OleDbConnection
        Dim MyCommand As New Data.OleDb.OleDbCommand
        MyConn.ConnectionString = Me.String_de_conexao_local80
        MyConn.Open()
        Dim _CamposDeEntidade, _canposDeJOIN, _andText As String

        '-------------------APANHA OS CAMPOS DA TABELA DA ENTIDADE (QUE PODE A EMPRESA/NEGÓCIO)
        _CamposDeEntidade = "E." & Me.NOME_DO_CODIGO_DA_ENTIDADE & ", E.Designacao, E." & Me.NOME_DO_CODIGO_DA_CATEGORIA & ","

        _CamposDeEntidade &= " E.Endereco, E.Telefone1, E.Telefone2, E.Email,"
        _CamposDeEntidade &= " E.Site, E.Contribuinte, E.Comentario, E.Excluido,"

        _CamposDeEntidade &= " E.CodigoDeContas, E.NomeCidade, E.CodigoPostal, E.NumeroDoFax,"
        _CamposDeEntidade &= " E.IdAutoFacturacao, E.EnderecoDeExpedicao, E.EnderecoDeFacturacao, E.CodigoProvincia,"

        _CamposDeEntidade &= " E.CodigoMunicipio, E.CodigoPais, E.NomeDaRua, E.NumeroDaPorta,"
        _CamposDeEntidade &= " E.NomeDeContactoNaEmpresa, E.LimiteDeCredito, E.CompanyName, E.EnderecoPadraoXML,"

        _CamposDeEntidade &= " E.NumeroComprasDeProduto, E.NumeroComprasDeServicos, E.VolumeDeCompras, E.DataDaPrimeiraCompra,"
        _CamposDeEntidade &= " E.DataDaUltimaCompra,E.SaldoContacorrente, E.CanalDeNotificacao, E.DataRegisto, E." & Me.ATRIBUTO_GENERO & ", E.TipoDeContabilidade, C.Designacao"

        '----------------------------------------------------------------------------------------------------
        '-------------------APANHA OS CAMPOS DA TABELA DA CATEGORIA DA ENTIDADE E FAZ O JOIN.

        _canposDeJOIN = "E." & Me.NOME_DO_CODIGO_DA_CATEGORIA & " = C." & Me.NOME_DO_CODIGO_DA_CATEGORIA & ""
        '----------------------------------------------------------------------------------------------------
        '------------------FAZ A CONDICAO DE BUSCA


        _andText = " and E.Excluido = False"
        '--------------------------------------------------------------------------------------------------------
        '------------------VAI AGREGAR TUDO NUMA 

        Dim where As String = " WHERE " & _canposDeJOIN & "" & _andText

        Dim _Tabela_de_ENTIDADE_Na_BD As String = "" & Me.NOME_DA_TABELA_ENTIDADE & " as E, " & NOME_DA_TABELA_CATEGORIA & " as C"

        Dim strCmdText44 As String = "SELECT " & _CamposDeEntidade & " FROM " & _Tabela_de_ENTIDADE_Na_BD & " " & where & ""
        MyCommand.CommandText = strCmdText44
        MyCommand.CommandType = CommandType.Text
        MyCommand.Connection = MyConn
        Dim MyReader As Data.OleDb.OleDbDataReader
        MyReader = MyCommand.ExecuteReader()

        Dim MinhaFicha As Cliente
        MeuStore_de_Entidades = New List(Of Cliente)
        Dim IND As Integer = 0
        While MyReader.Read()
            IND += 1
            MinhaFicha = New Cliente(Me.String_de_conexao_local80, Entidade_cLIENTE_ou_FORNECEDOR_50)
            'Mapeando do BD Para a ficha 

            MinhaFicha.Numero = 1
            MinhaFicha.Codigo_Cliente = MyReader.GetString(0)
            MinhaFicha.Nome_Cliente = MyReader.GetString(1)
            MinhaFicha.Codigo_Categoria = MyReader.GetString(2)

            MinhaFicha.Endereco = MyReader.GetString(3)
            MinhaFicha.Telefone1 = MyReader.GetString(4)
            MinhaFicha.Telefone2 = MyReader.GetString(5)
            MinhaFicha.Email = MyReader.GetString(6)

            MinhaFicha.Site = MyReader.GetString(7)
            MinhaFicha.Contribuinte = MyReader.GetString(8)
            MinhaFicha.Comentario = MyReader.GetString(9)
            MinhaFicha.Foi_Excluido = MyReader.GetBoolean(10)

            MinhaFicha.CodigoDeContas = MyReader.GetString(11)
            MinhaFicha.Cidade = MyReader.GetString(12)
            MinhaFicha.CodigoPostal = MyReader.GetString(13)
            MinhaFicha.NumeroDoFax = MyReader.GetString(14)

            MinhaFicha.IdAutoFacturacao = MyReader.GetString(15)
            MinhaFicha.EnderecosDeExpedicaoXML = MyReader.GetString(16)
            MinhaFicha.EnderecoDeFacturacaoXML = MyReader.GetString(17)
            MinhaFicha.Provincia = MyReader.GetString(18)

            MinhaFicha.Municipio = MyReader.GetString(19)
            MinhaFicha.Pais = MyReader.GetString(20)
            MinhaFicha.NomeDaRua = MyReader.GetString(21)
            MinhaFicha.NumeroDaPorta = MyReader.GetString(22)

            MinhaFicha.NomeDeContactoNaEmpresa = MyReader.GetString(23)
            MinhaFicha.Limite_de_credito = MyReader.Item(24)
            MinhaFicha.NomeDaEmpresa = MyReader.Item(25)
            Dim moraxml As String = MyReader.GetString(26)

            MinhaFicha.NumeroTotalDeComprasDeProdutos = MyReader.Item(27)
            MinhaFicha.NumeroTotalDeComprasDeServicos = MyReader.Item(28)
            MinhaFicha.ValorTotalFacturado = MyReader.Item(29)
            MinhaFicha.DataPrimeiraCompra = MyReader.Item(30)
            MinhaFicha.DataUltimaCompra = MyReader.Item(31)


            MinhaFicha.DataUltimaCompra = MyReader.Item(31)

            MinhaFicha.SaldoCorrente = MyReader.Item(32)
            MinhaFicha.CanalDeNotificacao = MyReader.Item(33)
            MinhaFicha.DataRegisto = MyReader.Item(34)
            Try
                MinhaFicha.Genero = MyReader.Item(35)
            Catch ex As Exception
                MinhaFicha.Genero = "M"
            End Try
            ' Here the accounting type is read by column name, and a NULL becomes D instead of
            ' raising as it does in BUSCAR_UM_CLIENTE_POR_CODIGO.
            If IsDBNull(MyReader.Item("TipoDeContabilidade")) Then
                MinhaFicha.TipoContabilidade = "D"
            Else
                MinhaFicha.TipoContabilidade = MyReader.Item("TipoDeContabilidade").ToString()
            End If

            MinhaFicha.Nome_Categoria = MyReader.GetString(37)

            '-------------------------------------------Local 3/5---------------------------------------------For: Depois-------------------------

            MinhaFicha.NumeroTotalDeComprasGERAL = MinhaFicha.NumeroTotalDeComprasDeProdutos + MinhaFicha.NumeroTotalDeComprasDeServicos

            MinhaFicha.TempoSemComprar = DateDiff(DateInterval.Day, MinhaFicha.DataPrimeiraCompra, MinhaFicha.DataUltimaCompra)

            MinhaFicha.Telefones_Todos = MinhaFicha.Telefone1 & "/" & MinhaFicha.Telefone2


            '-------------------------------------------Local 4/5---------------------------------------------For:  Am a facto a partir do XML-------------------------
            Dim NomeProvincia, NomePais As String
            NomeProvincia = ""
            NomePais = ""

            MinhaFicha.MoradaDoClienteXML = moraxml

            MinhaFicha.MoradaDoClienteAGT = EnderecoAGT.CONVERTER_DE_XML_PARA_AGT(MinhaFicha.MoradaDoClienteXML)
            MinhaFicha.EnderecoDeFacturacaoAGT = EnderecoAGT.CONVERTER_DE_XML_PARA_AGT(MinhaFicha.EnderecoDeFacturacaoXML)
            MinhaFicha.EnderecosDeExpedicaoAGT = EnderecoAGT.CONVERTER_DE_XML_PARA_LISTA_AGT(MinhaFicha.EnderecosDeExpedicaoXML)
            If UCase(MinhaFicha.Nome_Cliente) = "CONSUMIDOR FINAL" Or Ucase(MinhaFicha.Codigo_Cliente) = "0" Then
                'ESTE É O CLIENTE CONSUMIDOR FINAL POR DEFEITO
                'ENTÃO ESTE SO PODE ESTAR EM CONTABILIDADE NÃO ORGANIZADA
                MinhaFicha.TipoContabilidade = "CONTABILIDADE NÃO ORGANIZADA"
            End If

            ' The record is added after the final-consumer override, so the list holds the
            ' overridden accounting type.
            MeuStore_de_Entidades.Add(MinhaFicha)
        End While

        MyConn.Close()

        Return MeuStore_de_Entidades
    End Function

    ''' <summary>
    ''' Finds the keys of non-excluded records, optionally narrowed by category code and by city
    ''' name, then loads each full record through BUSCAR_UM_CLIENTE_POR_CODIGO. Passing TODAS, in
    ''' any letter case, for a filter drops that condition, so TODAS for both lists every
    ''' non-excluded record. Each key triggers a separate query on a new connection while this
    ''' method's reader stays open on its own. If a key's category has no row in the category table,
    ''' that lookup throws and ends the whole list.
    ''' </summary>
    Public Function LISTAR_CLINTES_POR_CATEGORIA_E_CIDADE(ByVal Entidade_cLIENTE_ou_FORNECEDOR_50 As String, ByVal CodigoCategoria50 As String, ByVal NomeCidade50 As String) As List(Of Cliente)
        '-----------------------------------------------------------------------------------------------------------
        Dim NOME_DA_TABELA_ENTIDADE As String = Me.NOME_DA_TABELA_ENTIDADE
        Dim NOME_DA_TABELA_CATEGORIA As String = Me.NOME_DA_TABELA_CATEGORIA
        Dim NOME_DO_CODIGO_DA_ENTIDADE As String = Me.NOME_DO_CODIGO_DA_ENTIDADE
        Dim NOME_DO_CODIGO_DA_CATEGORIA As String = Me.NOME_DO_CODIGO_DA_CATEGORIA
        '-----------------------------------------------------------------------------------------------------------


        Dim MeuStore_de_Entidades As List(Of Cliente)
        '-----------------------------------------------------------------------------------------------------------

        '--------------------------------------------Filtrando dentro da CATEGORIA---------------------------------------
        Dim where_da_cATEGORIA As String = ""
        ' The category placeholder comes before the city placeholder in the text, and the
        ' parameters are added in the same order. Each parameter is added only when its clause is
        ' present, so the two stay aligned when either filter is absent.
        If UCase(CodigoCategoria50) <> "TODAS" Then
            where_da_cATEGORIA = " AND E." & NOME_DO_CODIGO_DA_CATEGORIA & " = ?"
        End If
        '-----------------------------------------------------------------------------------------------------------
        '--------------------------------------------Filtrando dentro da CIDADE---------------------------------------
        Dim where_da_CIDADE As String = ""
        If UCase(NomeCidade50) <> "TODAS" Then
            ' NomeCidade needs no alias because this query reads only the entity table.
            where_da_CIDADE = " AND NomeCidade = ?"
        End If
        '-----------------------------------------------------------------------------------------------------------
        Dim MyConn As New Data.OleDb.OleDbConnection
        Dim MyCommand As New Data.OleDb.OleDbCommand
        MyConn.ConnectionString = Me.String_de_conexao_local80
        MyConn.Open()
        Dim _CamposDeEntidade, _andText As String

        '-------------------APANHA OS CAMPOS DA TABELA DA ENTIDADE (QUE PODE A EMPRESA/NEGÓCIO)
        _CamposDeEntidade = "E." & Me.NOME_DO_CODIGO_DA_ENTIDADE & ""
        '----------------------------------------------------------------------------------------------------
        '------------------FAZ A CONDICAO DE BUSCA


        _andText = " WHERE E.Excluido = False" & where_da_cATEGORIA & where_da_CIDADE
        '--------------------------------------------------------------------------------------------------------
        '------------------VAI AGREGAR TUDO NUMA 

        Dim _Tabela_de_ENTIDADE_Na_BD As String = "" & Me.NOME_DA_TABELA_ENTIDADE & " as E"

        Dim strCmdText45 As String = "SELECT " & _CamposDeEntidade & " FROM " & _Tabela_de_ENTIDADE_Na_BD & " " & _andText & ""
        MyCommand.CommandText = strCmdText45
        MyCommand.CommandType = CommandType.Text
        MyCommand.Connection = MyConn
        If where_da_cATEGORIA <> "" Then MyCommand.Parameters.AddWithValue("?", If(CodigoCategoria50, ""))
        If where_da_CIDADE <> "" Then MyCommand.Parameters.AddWithValue("?", If(NomeCidade50, ""))
        Dim MyReader As Data.OleDb.OleDbDataReader
        MyReader = MyCommand.ExecuteReader()


        MeuStore_de_Entidades = New List(Of Cliente)
        Dim IND As Integer = 0
        Dim MinhaFicha As Cliente

        While MyReader.Read
            IND += 1
            MinhaFicha = New Cliente(String_de_conexao_local80, Entidade_cLIENTE_ou_FORNECEDOR_50)
            'Mapeando do BD Para a ficha
            Dim idCliente As String

            idCliente = MyReader.GetString(0)

            ' The loaded record replaces the object created just above, and its entity name is the
            ' caller's argument.
            MinhaFicha = BUSCAR_UM_CLIENTE_POR_CODIGO(Entidade_cLIENTE_ou_FORNECEDOR_50, idCliente)

            MeuStore_de_Entidades.Add(MinhaFicha)

        End While
        MyConn.Close()

        '-------------------------------------------Local 5/5---------------------------------------------For: Final de  TUDO-------------------------

        Return MeuStore_de_Entidades
    End Function

    ''' <summary>
    ''' Searches non-excluded records whose designation, contact name or company name contains
    ''' Nome50, with the same 38-column SELECT and join as LISTAR_CLINTES. Case sensitivity follows
    ''' the provider's LIKE rules. A NULL gender or accounting type becomes M or D instead of
    ''' raising.
    ''' </summary>
    Public Function LISTAR_CLINTES_POR_NOME_LIKE(ByVal Entidade_cLIENTE_ou_FORNECEDOR_50 As String, ByVal Nome50 As String) As List(Of Cliente)
        '-----------------------------------------------------------------------------------------------------------
        Dim NOME_DA_TABELA_ENTIDADE As String = Me.NOME_DA_TABELA_ENTIDADE
        Dim NOME_DA_TABELA_CATEGORIA As String = Me.NOME_DA_TABELA_CATEGORIA
        Dim NOME_DO_CODIGO_DA_ENTIDADE As String = Me.NOME_DO_CODIGO_DA_ENTIDADE
        Dim NOME_DO_CODIGO_DA_CATEGORIA As String = Me.NOME_DO_CODIGO_DA_CATEGORIA
        '-----------------------------------------------------------------------------------------------------------


        Dim MeuStore_de_Entidades As List(Of Cliente)
        '-----------------------------------------------------------------------------------------------------------
        Dim MyConn As New Data.OleDb.OleDbConnection
        Dim MyCommand As New Data.OleDb.OleDbCommand
        MyConn.ConnectionString = Me.String_de_conexao_local80
        MyConn.Open()
        Dim _CamposDeEntidade, _canposDeJOIN, _andText As String

        '-------------------APANHA OS CAMPOS DA TABELA DA ENTIDADE (QUE PODE A EMPRESA/NEGÓCIO)
        _CamposDeEntidade = "E." & Me.NOME_DO_CODIGO_DA_ENTIDADE & ", E.Designacao, E." & Me.NOME_DO_CODIGO_DA_CATEGORIA & ","

        _CamposDeEntidade &= " E.Endereco, E.Telefone1, E.Telefone2, E.Email,"
        _CamposDeEntidade &= " E.Site, E.Contribuinte, E.Comentario, E.Excluido,"

        _CamposDeEntidade &= " E.CodigoDeContas, E.NomeCidade, E.CodigoPostal, E.NumeroDoFax,"
        _CamposDeEntidade &= " E.IdAutoFacturacao, E.EnderecoDeExpedicao, E.EnderecoDeFacturacao, E.CodigoProvincia,"

        _CamposDeEntidade &= " E.CodigoMunicipio, E.CodigoPais, E.NomeDaRua, E.NumeroDaPorta,"
        _CamposDeEntidade &= " E.NomeDeContactoNaEmpresa, E.LimiteDeCredito, E.CompanyName, E.EnderecoPadraoXML,"

        _CamposDeEntidade &= " E.NumeroComprasDeProduto, E.NumeroComprasDeServicos, E.VolumeDeCompras, E.DataDaPrimeiraCompra,"
        _CamposDeEntidade &= " E.DataDaUltimaCompra, E.SaldoContacorrente, E.CanalDeNotificacao, E.DataRegisto, E." & Me.ATRIBUTO_GENERO & ", E.TipoDeContabilidade, C.Designacao"

        '----------------------------------------------------------------------------------------------------
        '-------------------APANHA OS CAMPOS DA TABELA DA CATEGORIA DA ENTIDADE E FAZ O JOIN.

        _canposDeJOIN = "E." & Me.NOME_DO_CODIGO_DA_CATEGORIA & " = C." & Me.NOME_DO_CODIGO_DA_CATEGORIA & ""
        '----------------------------------------------------------------------------------------------------
        '------------------FAZ A CONDICAO DE BUSCA


        _andText = " AND E.Excluido = False and (E.Designacao LIKE ? OR E.NomeDeContactoNaEmpresa LIKE ? or E.CompanyName LIKE ?)"
        '--------------------------------------------------------------------------------------------------------
        '------------------VAI AGREGAR TUDO NUMA 

        Dim where As String = " WHERE " & _canposDeJOIN & "" & _andText

        Dim _Tabela_de_ENTIDADE_Na_BD As String = "" & NOME_DA_TABELA_ENTIDADE & " as E, " & NOME_DA_TABELA_CATEGORIA & " as C"

        Dim strCmdText44 As String = "SELECT " & _CamposDeEntidade & " FROM " & _Tabela_de_ENTIDADE_Na_BD & " " & where & ""
        MyCommand.CommandText = strCmdText44
        MyCommand.CommandType = CommandType.Text
        MyCommand.Connection = MyConn
        ' The value is wrapped in % on both sides, so ana becomes %ana% and matches Mariana. A
        ' Nothing or empty Nome50 becomes %% and matches every non-NULL text.
        MyCommand.Parameters.AddWithValue("?", "%" & Nome50 & "%")
        MyCommand.Parameters.AddWithValue("?", "%" & Nome50 & "%")
        MyCommand.Parameters.AddWithValue("?", "%" & Nome50 & "%")
        Dim MyReader As Data.OleDb.OleDbDataReader
        MyReader = MyCommand.ExecuteReader()


        MeuStore_de_Entidades = New List(Of Cliente)
        Dim IND As Integer = 0
        While MyReader.Read()
            IND += 1
            Dim MinhaFicha As Cliente = New Cliente(Me.String_de_conexao_local80, Entidade_cLIENTE_ou_FORNECEDOR_50)
            'Mapeando do BD Para a ficha 

            MinhaFicha.Numero = 1
            MinhaFicha.Codigo_Cliente = MyReader.GetString(0)
            MinhaFicha.Nome_Cliente = MyReader.GetString(1)
            MinhaFicha.Codigo_Categoria = MyReader.GetString(2)

            MinhaFicha.Endereco = MyReader.GetString(3)
            MinhaFicha.Telefone1 = MyReader.GetString(4)
            MinhaFicha.Telefone2 = MyReader.GetString(5)
            MinhaFicha.Email = MyReader.GetString(6)

            MinhaFicha.Site = MyReader.GetString(7)
            MinhaFicha.Contribuinte = MyReader.GetString(8)
            MinhaFicha.Comentario = MyReader.GetString(9)
            MinhaFicha.Foi_Excluido = MyReader.GetBoolean(10)

            MinhaFicha.CodigoDeContas = MyReader.GetString(11)
            MinhaFicha.Cidade = MyReader.GetString(12)
            MinhaFicha.CodigoPostal = MyReader.GetString(13)
            MinhaFicha.NumeroDoFax = MyReader.GetString(14)

            MinhaFicha.IdAutoFacturacao = MyReader.GetString(15)
            MinhaFicha.EnderecosDeExpedicaoXML = MyReader.GetString(16)
            MinhaFicha.EnderecoDeFacturacaoXML = MyReader.GetString(17)
            MinhaFicha.Provincia = MyReader.GetString(18)

            MinhaFicha.Municipio = MyReader.GetString(19)
            MinhaFicha.Pais = MyReader.GetString(20)
            MinhaFicha.NomeDaRua = MyReader.GetString(21)
            MinhaFicha.NumeroDaPorta = MyReader.GetString(22)

            MinhaFicha.NomeDeContactoNaEmpresa = MyReader.GetString(23)
            MinhaFicha.Limite_de_credito = MyReader.Item(24)
            MinhaFicha.NomeDaEmpresa = MyReader.Item(25)
            Dim moraxml As String = MyReader.GetString(26)

            MinhaFicha.NumeroTotalDeComprasDeProdutos = MyReader.Item(27)
            MinhaFicha.NumeroTotalDeComprasDeServicos = MyReader.Item(28)
            MinhaFicha.ValorTotalFacturado = MyReader.Item(29)
            MinhaFicha.DataPrimeiraCompra = MyReader.Item(30)
            MinhaFicha.DataUltimaCompra = MyReader.Item(31)
            MinhaFicha.SaldoCorrente = MyReader.Item(32)
            MinhaFicha.CanalDeNotificacao = MyReader.Item(33)
            MinhaFicha.DataRegisto = MyReader.Item(34)
            ' IsDBNull checks take the place of the Try/Catch used in the other readers: a NULL
            ' gender gives M and a NULL accounting type gives D.
            MinhaFicha.Genero = If(IsDBNull(MyReader.Item(35)), "M", MyReader.Item(35).ToString())
            MinhaFicha.TipoContabilidade = If(IsDBNull(MyReader.Item(36)), "D", MyReader.Item(36).ToString())
            MinhaFicha.Nome_Categoria = MyReader.GetString(37)

            '-------------------------------------------Local 3/5---------------------------------------------For: Depois-------------------------

            MinhaFicha.NumeroTotalDeComprasGERAL = MinhaFicha.NumeroTotalDeComprasDeProdutos + MinhaFicha.NumeroTotalDeComprasDeServicos

            MinhaFicha.TempoSemComprar = DateDiff(DateInterval.Day, MinhaFicha.DataPrimeiraCompra, MinhaFicha.DataUltimaCompra)

            MinhaFicha.Telefones_Todos = MinhaFicha.Telefone1 & "/" & MinhaFicha.Telefone2


            '-------------------------------------------Local 4/5---------------------------------------------For:  Am a facto a partir do XML-------------------------
            Dim NomeProvincia, NomePais As String
            NomeProvincia = ""
            NomePais = ""

            MinhaFicha.MoradaDoClienteXML = moraxml
            MinhaFicha.MoradaDoClienteAGT = EnderecoAGT.CONVERTER_DE_XML_PARA_AGT(MinhaFicha.MoradaDoClienteXML)
            MinhaFicha.EnderecoDeFacturacaoAGT = EnderecoAGT.CONVERTER_DE_XML_PARA_AGT(MinhaFicha.EnderecoDeFacturacaoXML)
            MinhaFicha.EnderecosDeExpedicaoAGT = EnderecoAGT.CONVERTER_DE_XML_PARA_LISTA_AGT(MinhaFicha.EnderecosDeExpedicaoXML)
            If UCase(MinhaFicha.Nome_Cliente) = "CONSUMIDOR FINAL" Or Ucase(MinhaFicha.Codigo_Cliente) = "0" Then
                'ESTE É O CLIENTE CONSUMIDOR FINAL POR DEFEITO
                'ENTÃO ESTE SO PODE ESTAR EM CONTABILIDADE NÃO ORGANIZADA
                MinhaFicha.TipoContabilidade = "CONTABILIDADE NÃO ORGANIZADA"
            End If

            MeuStore_de_Entidades.Add(MinhaFicha)

        End While
        MyConn.Close()
        Return MeuStore_de_Entidades
    End Function

    ''' <summary>
    ''' Overwrites the editable fields of the record identified by Codigo_Entidade50 and returns
    ''' True only when exactly one row was updated; an unknown code updates nothing and returns
    ''' False. Purchase counters, volume, dates, balance, Excluido and EnderecoPadraoXML are left
    ''' unchanged. The argument order differs from the SET order in places, so the binding order
    ''' below is what decides which column gets which value.
    ''' </summary>
    Public Function ACTUALIZAR1(ByVal Codigo_Entidade50 As String, ByVal Codigo_Categoria50 As String, ByVal Designacao_50 As String,
                                                ByVal Endereco50 As String, ByVal Telefone51 As String, ByVal Telefone52 As String, ByVal Email50 As String, ByVal Site50 As String,
                                                ByVal Contribuinte50 As String, ByVal Comentario50 As String,
                                                ByVal Codigo_de_Contas50 As String, ByVal Nome_Cidade50 As String, ByVal Codigo_Postal50 As String, ByVal Fax50 As String,
                                                ByVal Id_Auto_Fact50 As String, ByVal Endereco_Expdedicao50 As String, ByVal Endereco_Facturacao50 As String, ByVal Provincia50 As String,
                                                ByVal Municipio50 As String, ByVal Pais50 As String, ByVal Nome_da_Rua50 As String, ByVal Numero_da_Porta50 As String,
                                                ByVal nome_De_Contacto50 As String,
                                                ByVal Limite_de_credito50 As Double, ByVal NomeDaEmpresaCliente50 As String, ByVal CanalDeNotificacoes50 As String, ByVal Genero50 As String, ByVal TipoCOntabilidade50 As String) As Boolean

        '-----------------------------------------------------------------------------------------------------------
        Dim NOME_DA_TABELA_ENTIDADE As String = Me.NOME_DA_TABELA_ENTIDADE
        Dim NOME_DO_CODIGO_DA_CATEGORIA As String = Me.NOME_DO_CODIGO_DA_CATEGORIA
        Dim NOME_DO_CODIGO_DA_ENTIDADE As String = Me.NOME_DO_CODIGO_DA_ENTIDADE
        '-----------------------------------------------------------------------------------------------------------

        Dim MyConn As New Data.OleDb.OleDbConnection
        Dim MyCommand As New Data.OleDb.OleDbCommand
        MyConn.ConnectionString = Me.String_de_conexao_local80
        MyConn.Open()

        '----------------------Gera Buffer de Valores-----------------------
        Dim NOME_CATEGORIA, ENDERECO, EMAIL_SITE, CONTRIBUINTE_COMENTARIO, CONTAS_NOMECIDADE, POSTAL_FAX, ADC_EXP_FACT, PROVINCIA_MUNICIPIO_PAIS_NOMERUA, NUMEROPORTA_CONTACTO_DEBITO As String
        Dim VALORESDAACTUALIZACAO As String
        NOME_CATEGORIA = "Designacao = ?, " & NOME_DO_CODIGO_DA_CATEGORIA & " = ?,"
        ENDERECO = "Endereco = ?, Telefone1 = ?, Telefone2 = ?,"
        EMAIL_SITE = "Email = ?, Site = ?, Contribuinte = ?,"
        CONTRIBUINTE_COMENTARIO = "Comentario = ?, CodigoDeContas = ?,"
        CONTAS_NOMECIDADE = "NomeCidade = ?, CodigoPostal = ?,"
        POSTAL_FAX = "NumeroDoFax = ?, IdAutoFacturacao = ?,"
        ADC_EXP_FACT = "EnderecoDeExpedicao = ?, EnderecoDeFacturacao = ?,"
        PROVINCIA_MUNICIPIO_PAIS_NOMERUA = "CodigoProvincia = ?, CodigoMunicipio = ?, CodigoPais = ?,"
        NUMEROPORTA_CONTACTO_DEBITO = "NomeDaRua = ?, NumeroDaPorta = ?,"
        ' LimiteDeCredito is written as a quoted literal rather than a placeholder, so it uses no
        ' parameter. The Double is turned into text with the current culture, so its decimal
        ' separator follows the machine's regional settings.
        VALORESDAACTUALIZACAO = "NomeDeContactoNaEmpresa = ?, LimiteDeCredito = '" & Limite_de_credito50 & "', CompanyName = ?" &
            ", CanalDeNotificacao = ?, " & Me.ATRIBUTO_GENERO & " = ?, TipoDeContabilidade = ?"
        '-------------------------------------------------------------------

        Dim valores As String = "" & NOME_CATEGORIA & "" & ENDERECO & "" & EMAIL_SITE & "" & CONTRIBUINTE_COMENTARIO &
            "" & CONTAS_NOMECIDADE & "" & POSTAL_FAX & "" & ADC_EXP_FACT & "" & PROVINCIA_MUNICIPIO_PAIS_NOMERUA & "" & NUMEROPORTA_CONTACTO_DEBITO & "" & VALORESDAACTUALIZACAO & ""
        Dim condicao As String = "" & NOME_DO_CODIGO_DA_ENTIDADE & " = ?"


        ' String.Concat over this one-element array yields exactly the UPDATE text stored in
        ' element 0.
        Dim MyArrList(0) As String 'Declara uma matriz com um registro (zero)
        MyArrList(0) = "UPDATE " & NOME_DA_TABELA_ENTIDADE & " SET " & valores & " WHERE " & condicao & ""

        Dim strCmdText As String = String.Concat(MyArrList)
        MyCommand.CommandText = strCmdText
        MyCommand.CommandType = CommandType.Text
        MyCommand.Connection = MyConn
        ' Twenty-seven parameters in total. The first twenty-six fill the SET placeholders in
        ' textual order, starting with Designacao and then the category code; the last fills the
        ' key in the WHERE clause. Each Nothing argument is stored as an empty string.
        MyCommand.Parameters.AddWithValue("?", If(Designacao_50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Codigo_Categoria50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Endereco50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Telefone51, ""))
        MyCommand.Parameters.AddWithValue("?", If(Telefone52, ""))
        MyCommand.Parameters.AddWithValue("?", If(Email50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Site50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Contribuinte50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Comentario50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Codigo_de_Contas50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Nome_Cidade50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Codigo_Postal50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Fax50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Id_Auto_Fact50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Endereco_Expdedicao50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Endereco_Facturacao50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Provincia50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Municipio50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Pais50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Nome_da_Rua50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Numero_da_Porta50, ""))
        MyCommand.Parameters.AddWithValue("?", If(nome_De_Contacto50, ""))
        MyCommand.Parameters.AddWithValue("?", If(NomeDaEmpresaCliente50, ""))
        MyCommand.Parameters.AddWithValue("?", If(CanalDeNotificacoes50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Genero50, ""))
        MyCommand.Parameters.AddWithValue("?", If(TipoCOntabilidade50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Codigo_Entidade50, ""))
        Dim MyReader As Data.OleDb.OleDbDataReader
        ' ExecuteReader runs the UPDATE, and RecordsAffected on the returned reader gives the
        ' number of rows changed, which the check below compares with 1.
        MyReader = MyCommand.ExecuteReader()
        Dim IND As Integer = MyReader.RecordsAffected
        MyConn.Close()

        '--------------Validando
        If IND = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Records one sale against the entity's statistics. It increments the product or service
    ''' counter, adds the invoice value to VolumeDeCompras and sets the last-purchase date, plus the
    ''' first-purchase date when EhPrimeiraCompra50 is True. Returns True only if exactly one row
    ''' matched IdCliente50.
    ''' </summary>
    Public Function ACTUALIZAESTATISTICA(ByVal IdCliente50 As String, ByVal ValorDaFactura80 As Double, ByVal Data50 As Date, ByVal EhPrimeiraCompra50 As Boolean, ByVal Tipo_S_Servico_ou_V_Venda50 As String) As Boolean

        '-----------------------------------------------------------------------------------------------------------
        Dim NOME_DA_TABELA_ENTIDADE As String = Me.NOME_DA_TABELA_ENTIDADE
        Dim NOME_DO_CODIGO_DA_ENTIDADE As String = Me.NOME_DO_CODIGO_DA_ENTIDADE
        Dim NOME_DO_CODIGO_DA_CATEGORIA As String = Me.NOME_DO_CODIGO_DA_CATEGORIA
        '-----------------------------------------------------------------------------------------------------------

        Dim MyConn As New Data.OleDb.OleDbConnection
        Dim MyCommand As New Data.OleDb.OleDbCommand
        MyConn.ConnectionString = Me.String_de_conexao_local80
        MyConn.Open()

        '-------------------------Data Última Comrpa----------------------------
        Dim Data_ult As String
        ' The date and the amounts below are spliced as quoted text in the current culture's
        ' format, so the key is the only bound parameter.
        Data_ult = " DataDaUltimaCompra = '" & Data50 & "'"
        If EhPrimeiraCompra50 = True Then
            ' On a first purchase both dates receive Data50. Later calls with EhPrimeiraCompra50
            ' False keep the first-purchase date set here.
            Data_ult = "DataDaPrimeiraCompra = '" & Data50 & "', DataDaUltimaCompra = '" & Data50 & "'"
        End If


        '-------------------Aumenta por causa de uma compra---------------------
        Dim aumenta_prod, aumenta_serv As Integer
        aumenta_prod = 0
        aumenta_serv = 0

        ' The test is case-sensitive, so only V adds to products and only S to services. Any other
        ' value shows the message, but the UPDATE still runs with both increments at 0, so the
        ' volume and dates change without either counter moving.
        If Tipo_S_Servico_ou_V_Venda50 = "V" Then
            aumenta_prod = 1
        ElseIf Tipo_S_Servico_ou_V_Venda50 = "S" Then
            'se não for venda aumenta servico
            aumenta_serv = 1
        Else
            MessageBox.Show("Não foi definido o tipo!  Deve ser um caratere: S ou V")
        End If


        '----------------------Gera Buffer de Valores-----------------------
        Dim NUMEROCOMPRAS, NUMEROSERVI, VOLUME, DATA As String
        'Recebe o valor de compras de produto e serviço 
        NUMEROCOMPRAS = "NumeroComprasDeProduto = NumeroComprasDeProduto + " & aumenta_prod & ","
        NUMEROSERVI = "NumeroComprasDeServicos = NumeroComprasDeServicos + " & aumenta_serv & ","
        ' Type V, value 250 and a first purchase give NumeroComprasDeProduto + 1,
        ' NumeroComprasDeServicos + 0, VolumeDeCompras + '250', and both dates set to Data50.
        VOLUME = "VolumeDeCompras = VolumeDeCompras + '" & ValorDaFactura80 & "',"
        DATA = "" & Data_ult & ""
        '-------------------------------------------------------------------

        Dim valores As String = "" & NUMEROCOMPRAS & "" & NUMEROSERVI & "" & VOLUME & "" & DATA
        '********************************************
        Dim condicao As String = "" & NOME_DO_CODIGO_DA_ENTIDADE & " = ?"

        Dim MyArrList(0) As String 'Declara uma matriz com um registro (zero)
        MyArrList(0) = "UPDATE " & NOME_DA_TABELA_ENTIDADE & " SET " & valores & " WHERE " & condicao & ""

        Dim strCmdText As String = String.Concat(MyArrList)
        MyCommand.CommandText = strCmdText
        MyCommand.CommandType = CommandType.Text
        MyCommand.Connection = MyConn
        MyCommand.Parameters.AddWithValue("?", If(IdCliente50, ""))
        Dim MyReader As Data.OleDb.OleDbDataReader
        MyReader = MyCommand.ExecuteReader()
        Dim IND As Integer = MyReader.RecordsAffected
        MyConn.Close()



        '--------------Validando
        If IND = 1 Then

            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Runs the same statistics update as ACTUALIZAESTATISTICA. When exactly one row was updated,
    ''' it then creates a financial movement through MovimentoDoCliente with the movement type,
    ''' document type, sale id, invoice value, advance and user. The movement always targets
    ''' tb01Clientes, whatever entity this instance was built for. The returned Boolean reflects
    ''' only the statistics update; the id returned by the movement call is not examined.
    ''' </summary>
    Public Function ACTUALIZAESTATISTICA_e_REGISTAR_MOVIMENTO_DEPOIS_DA_VENDA8888888(ByVal IdCliente50 As String, ByVal ValorDaFactura80 As Double, ByVal ValorAdiantamento50 As Double, ByVal Data50 As Date,
                                                                                     ByVal EhPrimeiraCompra50 As Boolean, ByVal Tipo_S_Servico_ou_V_Venda50 As String,
                                                                                      ByVal Usuario50 As String, ByVal IdTipoDoc50 As String, ByVal IdVendaAGT50 As String, ByVal TipoMovimento50 As String) As Boolean

        '-----------------------------------------------------------------------------------------------------------
        Dim NOME_DA_TABELA_ENTIDADE As String = Me.NOME_DA_TABELA_ENTIDADE
        Dim NOME_DO_CODIGO_DA_ENTIDADE As String = Me.NOME_DO_CODIGO_DA_ENTIDADE
        Dim NOME_DO_CODIGO_DA_CATEGORIA As String = Me.NOME_DO_CODIGO_DA_CATEGORIA
        '-----------------------------------------------------------------------------------------------------------

        Dim MyConn As New Data.OleDb.OleDbConnection
        Dim MyCommand As New Data.OleDb.OleDbCommand
        MyConn.ConnectionString = Me.String_de_conexao_local80
        MyConn.Open()

        '-------------------------Data Última Comrpa----------------------------
        Dim Data_ult As String
        Data_ult = " DataDaUltimaCompra = '" & Data50 & "'"
        If EhPrimeiraCompra50 = True Then
            Data_ult = "DataDaPrimeiraCompra = '" & Data50 & "', DataDaUltimaCompra = '" & Data50 & "'"
        End If


        '-------------------Aumenta por causa de uma compra---------------------
        Dim aumenta_prod, aumenta_serv As Integer
        aumenta_prod = 0
        aumenta_serv = 0

        If Tipo_S_Servico_ou_V_Venda50 = "V" Then
            aumenta_prod = 1
        ElseIf Tipo_S_Servico_ou_V_Venda50 = "S" Then
            'se não for venda aumenta servico
            aumenta_serv = 1
        Else
            MessageBox.Show("Não foi definido o tipo!  Deve ser um caratere: S ou V")
        End If


        '----------------------Gera Buffer de Valores-----------------------
        Dim NUMEROCOMPRAS, NUMEROSERVI, VOLUME, DATA As String
        'Recebe o valor de compras de produto e serviço 
        NUMEROCOMPRAS = "NumeroComprasDeProduto = NumeroComprasDeProduto + " & aumenta_prod & ","
        NUMEROSERVI = "NumeroComprasDeServicos = NumeroComprasDeServicos + " & aumenta_serv & ","
        VOLUME = "VolumeDeCompras = VolumeDeCompras + '" & ValorDaFactura80 & "',"
        DATA = "" & Data_ult & ""
        '-------------------------------------------------------------------

        Dim valores As String = "" & NUMEROCOMPRAS & "" & NUMEROSERVI & "" & VOLUME & "" & DATA
        '********************************************
        Dim condicao As String = "" & NOME_DO_CODIGO_DA_ENTIDADE & " = ?"

        Dim MyArrList(0) As String 'Declara uma matriz com um registro (zero)
        MyArrList(0) = "UPDATE " & NOME_DA_TABELA_ENTIDADE & " SET " & valores & " WHERE " & condicao & ""

        Dim strCmdText As String = String.Concat(MyArrList)
        MyCommand.CommandText = strCmdText
        MyCommand.CommandType = CommandType.Text
        MyCommand.Connection = MyConn
        MyCommand.Parameters.AddWithValue("?", If(IdCliente50, ""))
        Dim MyReader As Data.OleDb.OleDbDataReader
        MyReader = MyCommand.ExecuteReader()
        Dim IND As Integer = MyReader.RecordsAffected
        MyConn.Close()



        '--------------Validando
        If IND = 1 Then
            ' The movement is written on its own connection after the UPDATE has completed. The
            ' statistics change therefore stands even if creating the movement throws.
            Dim MeuMovientoFinanceiro As MovimentoDoCliente
            MeuMovientoFinanceiro = New MovimentoDoCliente(Me.String_de_conexao_local80, "tb01Clientes")
            Dim IdMovimento As String
            IdMovimento = MeuMovientoFinanceiro.CRIAR_MOVIMENTO_FINANCEIRO_DO_CLIENTE88880(Me.String_de_conexao_local80, IdCliente50, TipoMovimento50, IdTipoDoc50, IdVendaAGT50, ValorDaFactura80, ValorAdiantamento50, Usuario50)
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Adds ValorDeposito50 to SaldoContacorrente in a single UPDATE, so the database applies the
    ''' increment to the value currently stored. A negative amount lowers it: a balance of 100 with
    ''' -30 becomes 70. Returns True only if exactly one row matched.
    ''' </summary>
    Public Function ACTUALIZAR_SALDO(ByVal IdCliente50 As String, ByVal ValorDeposito50 As Double) As Boolean

        '-----------------------------------------------------------------------------------------------------------
        Dim NOME_DA_TABELA_ENTIDADE As String = Me.NOME_DA_TABELA_ENTIDADE
        Dim NOME_DO_CODIGO_DA_ENTIDADE As String = Me.NOME_DO_CODIGO_DA_ENTIDADE
        Dim NOME_DO_CODIGO_DA_CATEGORIA As String = Me.NOME_DO_CODIGO_DA_CATEGORIA
        '-----------------------------------------------------------------------------------------------------------

        Dim MyConn As New Data.OleDb.OleDbConnection
        Dim MyCommand As New Data.OleDb.OleDbCommand
        MyConn.ConnectionString = Me.String_de_conexao_local80
        MyConn.Open()

        '----------------------Gera Buffer de Valores-----------------------
        Dim SALDO As String
        ' The amount is spliced as a quoted literal in the current culture's number format, and
        ' only the key is a parameter.
        SALDO = "SaldoContacorrente = SaldoContacorrente + '" & ValorDeposito50 & "'"
        '-------------------------------------------------------------------

        Dim valores As String = "" & SALDO & ""
        '********************************************
        Dim condicao As String = "" & NOME_DO_CODIGO_DA_ENTIDADE & " = ?"

        Dim MyArrList(0) As String 'Declara uma matriz com um registro (zero)
        MyArrList(0) = "UPDATE " & NOME_DA_TABELA_ENTIDADE & " SET " & valores & " WHERE " & condicao & ""

        Dim strCmdText As String = String.Concat(MyArrList)
        MyCommand.CommandText = strCmdText
        MyCommand.CommandType = CommandType.Text
        MyCommand.Connection = MyConn
        MyCommand.Parameters.AddWithValue("?", If(IdCliente50, ""))
        Dim MyReader As Data.OleDb.OleDbDataReader
        MyReader = MyCommand.ExecuteReader()
        Dim IND As Integer = MyReader.RecordsAffected
        MyConn.Close()

        '--------------Validando
        If IND = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Replaces LimiteDeCredito with NovoLimite50 instead of adding to it: a limit of 500 set to
    ''' 800 becomes 800. Returns True only if exactly one row matched the key.
    ''' </summary>
    Public Function ACTUALIZAR_LIMITE_DE_CREDITO(ByVal IdCliente50 As String, ByVal NovoLimite50 As Double) As Boolean

        '-----------------------------------------------------------------------------------------------------------
        Dim NOME_DA_TABELA_ENTIDADE As String = Me.NOME_DA_TABELA_ENTIDADE
        Dim NOME_DO_CODIGO_DA_ENTIDADE As String = Me.NOME_DO_CODIGO_DA_ENTIDADE
        Dim NOME_DO_CODIGO_DA_CATEGORIA As String = Me.NOME_DO_CODIGO_DA_CATEGORIA
        '-----------------------------------------------------------------------------------------------------------

        Dim MyConn As New Data.OleDb.OleDbConnection
        Dim MyCommand As New Data.OleDb.OleDbCommand
        MyConn.ConnectionString = Me.String_de_conexao_local80
        MyConn.Open()

        '----------------------Gera Buffer de Valores-----------------------
        Dim SALDO As String
        SALDO = "LimiteDeCredito = '" & NovoLimite50 & "'"
        '-------------------------------------------------------------------

        Dim valores As String = "" & SALDO & ""
        '********************************************
        Dim condicao As String = "" & NOME_DO_CODIGO_DA_ENTIDADE & " = ?"

        Dim MyArrList(0) As String 'Declara uma matriz com um registro (zero)
        MyArrList(0) = "UPDATE " & NOME_DA_TABELA_ENTIDADE & " SET " & valores & " WHERE " & condicao & ""

        Dim strCmdText As String = String.Concat(MyArrList)
        MyCommand.CommandText = strCmdText
        MyCommand.CommandType = CommandType.Text
        MyCommand.Connection = MyConn
        MyCommand.Parameters.AddWithValue("?", If(IdCliente50, ""))
        Dim MyReader As Data.OleDb.OleDbDataReader
        MyReader = MyCommand.ExecuteReader()
        Dim IND As Integer = MyReader.RecordsAffected
        MyConn.Close()

        '--------------Validando
        If IND = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Writes the default address of one record. City, postal code, province, municipality,
    ''' country, street and door number go to their own columns, and the same XML text goes to both
    ''' EnderecoDeExpedicao and EnderecoPadraoXML. EnderecoDeFacturacao is left unchanged. Returns
    ''' True only when exactly one row matched Codigo_do_Cliente50.
    ''' </summary>
    Public Function ACTUALIZAR_ENDERECO_XML_PADRAO1(ByVal Pais50 As String, ByVal Provincia50 As String, ByVal Municipio50 As String, ByVal Cidade50 As String, ByVal Rua50 As String, ByVal Porta50 As String,
                                                   ByVal Postal50 As String, ByVal Codigo_do_Cliente50 As String, ByVal NovoEnderecoXML50 As String) As Boolean

        '-----------------------------------------------------------------------------------------------------------
        Dim NOME_DA_TABELA_ENTIDADE As String = Me.NOME_DA_TABELA_ENTIDADE
        Dim NOME_DO_CODIGO_DA_ENTIDADE As String = Me.NOME_DO_CODIGO_DA_ENTIDADE
        '-----------------------------------------------------------------------------------------------------------
        Dim MyConn As New Data.OleDb.OleDbConnection
        Dim MyCommand As New Data.OleDb.OleDbCommand
        MyConn.ConnectionString = Me.String_de_conexao_local80
        MyConn.Open()

        '----------------------Gera Buffer de Valores-----------------------
        Dim CIDADE_E_POSTAL, PROVINCIA_E_MUNICIPIO_E_PAIS, NOMERUA_E_NUMEROPORTA, ENDERECOXML_EXP, ENDERECOXML As String

        CIDADE_E_POSTAL = "NomeCidade = ?, CodigoPostal = ?,"
        PROVINCIA_E_MUNICIPIO_E_PAIS = "CodigoProvincia = ?, CodigoMunicipio = ?, CodigoPais = ?,"
        NOMERUA_E_NUMEROPORTA = "NomeDaRua = ?, NumeroDaPorta = ?,"
        'Recebe o XML entre ela
        ENDERECOXML_EXP = "EnderecoDeExpedicao = ?, EnderecoPadraoXML = ?"
        '-------------------------------------------------------------------
        ENDERECOXML = (CIDADE_E_POSTAL & PROVINCIA_E_MUNICIPIO_E_PAIS & NOMERUA_E_NUMEROPORTA & ENDERECOXML_EXP)
        Dim valores As String = "" & ENDERECOXML & ""
        '********************************************
        Dim condicao As String = "" & NOME_DO_CODIGO_DA_ENTIDADE & " = ?"

        Dim MyArrList(0) As String 'Declara uma matriz com um registro (zero)
        MyArrList(0) = "UPDATE " & NOME_DA_TABELA_ENTIDADE & " SET " & valores & " WHERE " & condicao & ""

        Dim strCmdText As String = String.Concat(MyArrList)
        MyCommand.CommandText = strCmdText
        MyCommand.CommandType = CommandType.Text
        MyCommand.Connection = MyConn
        ' Parameters follow the placeholder order of the SET text, city and postal code first.
        ' That differs from the argument order, which starts with the country.
        MyCommand.Parameters.AddWithValue("?", If(Cidade50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Postal50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Provincia50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Municipio50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Pais50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Rua50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Porta50, ""))
        ' The two identical XML parameters
        ' fill EnderecoDeExpedicao and EnderecoPadraoXML in turn.
        MyCommand.Parameters.AddWithValue("?", If(NovoEnderecoXML50, ""))
        MyCommand.Parameters.AddWithValue("?", If(NovoEnderecoXML50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Codigo_do_Cliente50, ""))
        Dim MyReader As Data.OleDb.OleDbDataReader
        MyReader = MyCommand.ExecuteReader()
        Dim IND As Integer = MyReader.RecordsAffected
        MyConn.Close()

        '--------------Validando
        If IND = 1 Then
            'INECESSÁVEL OLHAR PARA O TOTAL DE PRODUTO
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Inserts a new record and returns its generated code. The number comes from
    ''' Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO for the Numeracao column, and the code is NOME_PREFIXO
    ''' plus that number. A new record starts with zero purchase counters, zero volume and balance,
    ''' today's date as first purchase, last purchase and registration, and Excluido False. The code
    ''' is returned without reading the inserted row count; a failing INSERT raises instead.
    ''' </summary>
    Public Function ADICIONAR(ByVal Codigo_Categoria50 As String, ByVal Designacao_50 As String,
                              ByVal Endereco50 As String, ByVal Telefone51 As String, ByVal Telefone52 As String, ByVal Email50 As String, ByVal Site50 As String,
                              ByVal Contribuinte50 As String, ByVal Comentario50 As String,
                              ByVal Codigo_de_Contas50 As String, ByVal Nome_Cidade50 As String, ByVal Codigo_Postal50 As String, ByVal Fax50 As String,
                              ByVal Id_Auto_Fact50 As String, ByVal Endereco_Expdedicao50 As String, ByVal Endereco_Facturacao50 As String, ByVal Provincia50 As String,
                              ByVal Municipio50 As String, ByVal Pais50 As String, ByVal Nome_da_Rua50 As String, ByVal Numero_da_Porta50 As String,
                             ByVal nome_De_Contacto50 As String,
                             ByVal Limite_de_credito50 As Double, ByVal NomeDaEmpresaCliente50 As String, ByVal CanalNotify50 As String, ByVal Genero50 As String, ByVal TipoContabilidade50 As String) As String
        '-----------------------------------------------------------------------------------------------------------
        Dim NOME_DA_TABELA_ENTIDADE As String = Me.NOME_DA_TABELA_ENTIDADE
        Dim NOME_DO_CODIGO_DA_CATEGORIA As String = Me.NOME_DO_CODIGO_DA_CATEGORIA
        Dim NOME_DO_CODIGO_DA_ENTIDADE As String = Me.NOME_DO_CODIGO_DA_ENTIDADE
        '-----------------------------------------------------------------------------------------------------------

        Dim IdCliente As Integer
        IdCliente = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(Me.String_de_conexao_local80, Me.NOME_DA_TABELA_ENTIDADE, "Numeracao")

        ' A customer instance with number 42 gives Cli42; a supplier instance gives Fnd42.
        Dim Codigo As String = Me.NOME_PREFIXO & IdCliente

        'Definir qauyqer valor para o lago excluído
        Dim Excluido As Boolean = False
        'aqui poderá ficar A RESERVA PARA ONDE O CLIENTE FOI CADASTRADO
        Dim Reserva As Double = 0

        'Definindo a data de registo do cliente 
        Dim Data_de_Resgistro As Date = Now.Date

        Dim MyConn As New Data.OleDb.OleDbConnection
        Dim MyCommand As New Data.OleDb.OleDbCommand
        MyConn.ConnectionString = Me.String_de_conexao_local80
        MyConn.Open()

        '----------------------Gera Buffer de Valores-----------------------
        Dim CODIGO_E_NUMERCAO_E_CATEGORIA, CONTACTOS, EXTRAS, CONTAS, ENDERECO, NOME_PROTECTOS, ENDERECOS, NOME_DAS_COLUNAS, NOME_DAS_COLUNAS_FIM As String
        Dim VALESDOS_CAMPOS_ESQ, VALOR_ENDERECO, VALORES_CONTACTO, VALOR_EXTRA, VALOR_CONTAS, VAL_ENDERECO, VAL_NOME_PROTECTOS, VAL_ENDERECOS As String
        'CAMPOS - vai formar a string do INSERT
        CODIGO_E_NUMERCAO_E_CATEGORIA = "Numeracao, " & NOME_DO_CODIGO_DA_ENTIDADE & ", Designacao, " & NOME_DO_CODIGO_DA_CATEGORIA & ","
        CONTACTOS = "Endereco, Telefone1, Telefone2, Email,"
        EXTRAS = "Site, Contribuinte, Comentario, Excluido,"
        CONTAS = "CodigoDeContas, NomeCidade, CodigoPostal, NumeroDoFax,"
        ENDERECO = "IdAutoFacturacao, EnderecoDeExpedicao, EnderecoDeFacturacao, CodigoProvincia,"
        NOME_PROTECTOS = "CodigoMunicipio, CodigoPais, NomeDaRua, NumeroDaPorta,"
        ENDERECOS = "NomeDeContactoNaEmpresa, LimiteDeCredito, CompanyName, EnderecoPadraoXML,"
        NOME_DAS_COLUNAS = "NumeroComprasDeProduto, NumeroComprasDeServicos, VolumeDeCompras, DataDaPrimeiraCompra, DataDaUltimaCompra, SaldoContacorrente, CanalDeNotificacao, DataRegisto, " & Me.ATRIBUTO_GENERO & ", TipoDeContabilidade"

        NOME_DAS_COLUNAS_FIM = "" & CODIGO_E_NUMERCAO_E_CATEGORIA & "" & CONTACTOS & "" & EXTRAS & "" & CONTAS & "" & ENDERECO & "" & NOME_PROTECTOS & "" & ENDERECOS & "" & NOME_DAS_COLUNAS & ""


        'VALORES - vai formar a string dos VALUES
        VALESDOS_CAMPOS_ESQ = "" & IdCliente & ", '" & Codigo & "', ?, ?,"
        'String Principal dos campos
        VALOR_ENDERECO = "?, ?, ?, ?,"
        VALORES_CONTACTO = "?, ?, ?, " & Excluido & ","
        VALOR_EXTRA = "?, ?, ?, ?,"
        VALOR_CONTAS = "?, ?, ?, ?,"
        VAL_ENDERECO = "?, ?, ?, ?,"
        VAL_NOME_PROTECTOS = "?, '" & Limite_de_credito50 & "', ?, ?,"
        ' These ten values fill, in order: NumeroComprasDeProduto with 0, NumeroComprasDeServicos
        ' with 0, VolumeDeCompras with Reserva, both purchase dates with today, SaldoContacorrente
        ' with Reserva, CanalDeNotificacao with ?, DataRegisto with today, and then the gender and
        ' accounting type with ?.
        VAL_ENDERECOS = "0, 0, '" & Reserva & "', '" & Data_de_Resgistro & "', '" & Data_de_Resgistro & "', '" & Reserva & "', ?, '" & Data_de_Resgistro & "', ?, ?"
        '------------------------------------------------------------------------------------

        '-------------------------------Agrupando tudo----------------------------
        Dim GRUPO_DE_VALORES_DOS_CAMPOS_ESQUERDO, GRUPO_DE_CAMPOS As String
        GRUPO_DE_VALORES_DOS_CAMPOS_ESQUERDO = "" & VALESDOS_CAMPOS_ESQ & "" & VALOR_ENDERECO & "" & VALORES_CONTACTO & "" & VALOR_EXTRA & "" & VALOR_CONTAS & "" & VAL_ENDERECO & "" & VAL_NOME_PROTECTOS & "" & VAL_ENDERECOS & ""
        GRUPO_DE_CAMPOS = "" & NOME_DAS_COLUNAS_FIM & "" 'Não é preciso reunir esta COM A COLUNAS DIREITAS

        Dim BuffValues As String = GRUPO_DE_VALORES_DOS_CAMPOS_ESQUERDO
        Dim BuffCampos As String = GRUPO_DE_CAMPOS
        '-------------------------------------------------------------------------
        Dim valores As String
        valores = "INSERT INTO " & NOME_DA_TABELA_ENTIDADE & " (" & BuffCampos & ") VALUES (" & BuffValues & ")"

        Dim strCmdText As String = String.Concat(valores)
        MyCommand.CommandText = strCmdText
        MyCommand.CommandType = CommandType.Text
        MyCommand.Connection = MyConn
        ' Parameters bind by position to the 27 placeholders: Designacao and the category first,
        ' then the remaining fields in INSERT column order.
        MyCommand.Parameters.AddWithValue("?", If(Designacao_50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Codigo_Categoria50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Endereco50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Telefone51, ""))
        MyCommand.Parameters.AddWithValue("?", If(Telefone52, ""))
        MyCommand.Parameters.AddWithValue("?", If(Email50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Site50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Contribuinte50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Comentario50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Codigo_de_Contas50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Nome_Cidade50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Codigo_Postal50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Fax50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Id_Auto_Fact50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Endereco_Expdedicao50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Endereco_Facturacao50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Provincia50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Municipio50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Pais50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Nome_da_Rua50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Numero_da_Porta50, ""))
        MyCommand.Parameters.AddWithValue("?", If(nome_De_Contacto50, ""))
        MyCommand.Parameters.AddWithValue("?", If(NomeDaEmpresaCliente50, ""))
        ' This second use of Endereco_Facturacao50 fills EnderecoPadraoXML, which follows
        ' CompanyName in the column list. The earlier use fills EnderecoDeFacturacao.
        MyCommand.Parameters.AddWithValue("?", If(Endereco_Facturacao50, ""))
        MyCommand.Parameters.AddWithValue("?", If(CanalNotify50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Genero50, ""))
        MyCommand.Parameters.AddWithValue("?", If(TipoContabilidade50, ""))
        Dim MyReader As Data.OleDb.OleDbDataReader
        MyReader = MyCommand.ExecuteReader()
        MyConn.Close()

        'Retornando o número do novo registo.
        Return Codigo
    End Function

    ''' <summary>
    ''' Creates a record from a reduced set of imported fields by calling ADICIONAR with fixed
    ''' fillers for everything else. It then registers the address through EnderecosDeCliente,
    ''' passes it to PADRONIZAR, and writes an opening movement through MovimentoDoCliente. Returns
    ''' the new code.
    ''' </summary>
    Public Function ADICIONAR_IMPORTANDO(ByVal IdCatategoria80 As String,
                          ByVal Designacao80 As String,
                          ByVal Endereco80 As String,
                          ByVal Contribuinte50 As String,
                          ByVal Codigo_de_Contas50 As String,
                          ByVal Provincia50 As String,
                          ByVal Municipio50 As String,
                          ByVal CodigoDoPais50 As String,
                          ByVal Rua50 As String,
                          ByVal Numero_da_Porta50 As String,
                          ByVal Username50 As String) As String
        '-----------------------------------------------------------------------------------------------------------
        Dim NOME_DA_TABELA_ENTIDADE As String = Me.NOME_DA_TABELA_ENTIDADE
        Dim NOME_DO_CODIGO_DA_CATEGORIA As String = Me.NOME_DO_CODIGO_DA_CATEGORIA
        Dim NOME_DO_CODIGO_DA_ENTIDADE As String = Me.NOME_DO_CODIGO_DA_ENTIDADE
        '-----------------------------------------------------------------------------------------------------------
        Dim Email80, Site80, Telefone180, Telefone280, Numero_do_FAX80, Id_AUTO_FF_80, AdicionalP280, AdicionalP380 As String

        Dim Endereco_Exp80 As String
        Dim postal50 As String
        '-----------------------------------------------------------------------------------------------------------
        Dim SaldoCorrente As Double
        Dim PontoDeReferencia As String
        Dim Gener_80 As String
        '-------------------------------------------------------------------------------------------------
        Email80 = "---------"
        Site80 = ""
        Telefone180 = "---------"
        Telefone280 = "---------"
        Numero_do_FAX80 = "xxxxxxxxxxxxxxxx"
        Id_AUTO_FF_80 = "000"
        Endereco_Exp80 = "000"
        postal50 = "0"
        AdicionalP280 = "Vazio"
        AdicionalP380 = "Vazio"
        SaldoCorrente = 0.0
        PontoDeReferencia = ""
        Gener_80 = "Nenhum"

        ' Positional call, so each value lands in the matching ADICIONAR parameter. The
        ' municipality is also passed as the city, and the designation doubles as the contact
        ' name. The credit limit is SaldoCorrente (0.0), the comment, billing address and XML
        ' default address receive Vazio, the notification channel receives Nenhum, and the company
        ' name is Desconhecido. The gender is M and the accounting type Contabilidade Organizada.
        Dim IdCliente As String = ADICIONAR(IdCatategoria80, Designacao80, Endereco80, Telefone180, Telefone280, Email80, Site80, Contribuinte50, AdicionalP280, Codigo_de_Contas50, Municipio50, postal50, Numero_do_FAX80, Id_AUTO_FF_80, Endereco_Exp80, AdicionalP380, Provincia50, Municipio50, CodigoDoPais50, Rua50, Numero_da_Porta50, Designacao80, SaldoCorrente, "Desconhecido", Gener_80, "M", "Contabilidade Organizada")


        If IdCliente.Length >= 0 Then
            'CADASTRAR O ENDEREÇO NA TABELA DOS ENDEREÇOS 
            Dim Meus_Endereco_do_Cliente As EnderecosDeCliente

            Dim CodigoDoEndereco As String
            Meus_Endereco_do_Cliente = New EnderecosDeCliente(Me.String_de_conexao_local80, Me.NOME_DA_ENTIDADE)
            ' The address row is keyed by the code ADICIONAR just returned, so it can only be
            ' created after the insert. An empty address code is treated as failure below.
            CodigoDoEndereco = Meus_Endereco_do_Cliente.ADICIONAR(IdCliente, CodigoDoPais50, Provincia50, Municipio50, Rua50, Numero_da_Porta50, Id_AUTO_FF_80, PontoDeReferencia)
            'Agora que estou assegurado pelo count do registo inicial
            '----------------------------------Endereço Padrão:: Adicionamos com o XML-----------------------------------------
            If CodigoDoEndereco.Length > 0 Then 'SE TIVER 
                'AQUI VOU ADICIONAR 
                Dim TSTADCREND As Boolean = Meus_Endereco_do_Cliente.PADRONIZAR(CodigoDoPais50, Provincia50, Municipio50, Municipio50, Rua50, Numero_da_Porta50, Id_AUTO_FF_80, IdCliente, CodigoDoEndereco)
                If TSTADCREND = False Then
                    MessageBox.Show("O endereço padrão não foi registado, mas não foi padronizado", "For Developer", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                MessageBox.Show("O endereço padrão não foi registado", "For Developer", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

            '--------------------Só depois deste é que o init vai me servir de incremento a inserir aqui no movimento--------------------------
            '----------------------------------Depósito:: Delegando o movimento inicial de um saldo Após Cadastrar o Endereço Padrão a partir do saldo Inicial
            Dim TipoDeRegisto As String
            TipoDeRegisto = "GERAL"
            Dim CurrentClientMoviment As MovimentoDoCliente
            ' The opening movement is always written for tb01Clientes with the values Cadastro,
            ' GERAL and 000 and the importing user. It runs after the address steps, whatever
            ' their outcome.
            CurrentClientMoviment = New MovimentoDoCliente(Me.String_de_conexao_local80, "tb01Clientes")
            Dim saldoInicial As Double
            saldoInicial = 0.00
            Dim CodigoGerado As String = CurrentClientMoviment.CRIAR_MOVIMENTO_GERAL_DO_CLIENTE88880(Me.String_de_conexao_local80, IdCliente, "Cadastro", TipoDeRegisto, "000", Username50)
            Return IdCliente

        Else
            Dim MsgStr(0) As String
            MsgStr(0) = "Falha: Ao tentas add endereça padrão."
            Dim MSG As String = String.Concat(MsgStr)
            MessageBox.Show(MSG, "SIGENTA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return ""
        End If
       
    End Function

    ''' <summary>
    ''' Marks a record as deleted by setting Excluido to True instead of removing the row. The
    ''' listing and name-listing methods then skip it, while the lookups by code, the NIF and name
    ''' checks and the sales count still see it. Returns True only if exactly one row matched.
    ''' </summary>
    Public Function EXCLUIR11(ByVal CodigoCliente50 As String) As Boolean
        '-----------------------------------------------------------------------------------------------------------
        Dim NOME_DA_TABELA_ENTIDADE As String = Me.NOME_DA_TABELA_ENTIDADE
        Dim NOME_DO_CODIGO_DA_ENTIDADE As String = Me.NOME_DO_CODIGO_DA_ENTIDADE
        '-----------------------------------------------------------------------------------------------------------
        Dim MyConn As New Data.OleDb.OleDbConnection
        Dim MyCommand As New Data.OleDb.OleDbCommand
        MyConn.ConnectionString = Me.String_de_conexao_local80
        MyConn.Open()

        Dim CAMPOS As String = "Excluido = True"
        Dim condicao As String = "" & NOME_DO_CODIGO_DA_ENTIDADE & " = ?"

        Dim MyArrList(0) As String 'Declara uma matriz com um registro (zero)
        MyArrList(0) = "UPDATE " & NOME_DA_TABELA_ENTIDADE & " SET " & CAMPOS & " WHERE " & condicao & ""

        Dim strCmdText As String = String.Concat(MyArrList)
        MyCommand.CommandText = strCmdText
        MyCommand.CommandType = CommandType.Text
        MyCommand.Connection = MyConn
        MyCommand.Parameters.AddWithValue("?", If(CodigoCliente50, ""))
        Dim MyReader As Data.OleDb.OleDbDataReader
        MyReader = MyCommand.ExecuteReader()
        Dim IND As Integer = MyReader.RecordsAffected
        MyConn.Close()

        '--------------Validando
        If IND = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Physically deletes every row of the entity table whose key is not the text 0, keeping only
    ''' the default record. Rows in other tables that refer to the deleted codes are not touched
    ''' here. If the table holds only the default record, nothing is deleted and the failure message
    ''' is shown.
    ''' </summary>
    Public Sub ESVAZIAR_TABELA()
        '-----------------------------------------------------------------------------------------------------------
        Dim NOME_DA_TABELA_ENTIDADE As String = Me.NOME_DA_TABELA_ENTIDADE
        Dim NOME_DO_CODIGO_DA_ENTIDADE As String = Me.NOME_DO_CODIGO_DA_ENTIDADE
        '-----------------------------------------------------------------------------------------------------------
        Dim MyConn As New Data.OleDb.OleDbConnection
        Dim MyCommand As New Data.OleDb.OleDbCommand
        MyConn.ConnectionString = Me.String_de_conexao_local80
        MyConn.Open()

        ' The key is compared with the literal 0, the same code the read methods treat as the
        ' default final consumer.
        MyCommand.CommandText = "DELETE FROM " & NOME_DA_TABELA_ENTIDADE & " WHERE " & NOME_DO_CODIGO_DA_ENTIDADE & " <> '0'"
        MyCommand.CommandType = CommandType.Text
        MyCommand.Connection = MyConn
        Dim MyReader As Data.OleDb.OleDbDataReader
        MyReader = MyCommand.ExecuteReader()
        Dim IND As Integer = MyReader.RecordsAffected

        ' The success text always speaks of customers, even on a supplier instance.
        If IND >= 1 Then
            MessageBox.Show("TODOS CLIENTES FORAM EXCLUÍDOS, EXCEPTO O PADRÃO!", "Inicialização de tabelas", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("Falh! Não foi possível concluir a operação de exclusão.", "Inicialização de tabelas", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        MyConn.Close()
    End Sub

    ''' <summary>
    ''' Returns the key of a record whose Designacao equals the given name exactly, excluded records
    ''' included. With duplicate names only the first row is used, and the provider decides which
    ''' row that is. With no match GetString throws. The local named LimiteDeCredito holds that key.
    ''' </summary>
    Public Function BUSCAR_CODIGO_DE_UM_CLIENTE_POR_NOME(ByVal DESIGNACAO50 As String) As String
        '-----------------------------------------------------------------------------------------------------------
        Dim NOME_DA_TABELA_ENTIDADE As String = Me.NOME_DA_TABELA_ENTIDADE
        Dim NOME_DO_CODIGO_DA_ENTIDADE As String = Me.NOME_DO_CODIGO_DA_ENTIDADE
        '-----------------------------------------------------------------------------------------------------------
        '-----------------------------------------------------------------------------------------------------------
        Dim MyConn As New Data.OleDb.OleDbConnection
        Dim MyCommand As New Data.OleDb.OleDbCommand
        MyConn.ConnectionString = Me.String_de_conexao_local80
        MyConn.Open()
        '-----------------------------------------------------------------------------------------------------------

        Dim strCmdText As String = "SELECT " & NOME_DO_CODIGO_DA_ENTIDADE & " FROM " & NOME_DA_TABELA_ENTIDADE & " WHERE Designacao = ?"
        MyCommand.CommandText = strCmdText
        MyCommand.CommandType = CommandType.Text
        MyCommand.Connection = MyConn
        MyCommand.Parameters.AddWithValue("?", If(DESIGNACAO50, ""))

        Dim MyReader As Data.OleDb.OleDbDataReader
        MyReader = MyCommand.ExecuteReader()
        '-------------------------------------------------------------------
        MyReader.Read()
        Dim LimiteDeCredito As String
        LimiteDeCredito = MyReader.GetString(0)
        MyConn.Close()
        '-------------------------------------------------------------------
        Return LimiteDeCredito
    End Function

    ''' <summary>
    ''' Returns the designation for a key. A missing row makes GetString throw, and so does a NULL
    ''' designation.
    ''' </summary>
    Public Function BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO(ByVal Codigo_Cliente50 As String) As String
        '-----------------------------------------------------------------------------------------------------------
        Dim NOME_DA_TABELA_CLIENTE As String = Me.NOME_DA_TABELA_ENTIDADE
        Dim NOME_DO_CODIGO_DO_CLIENTE As String = Me.NOME_DO_CODIGO_DA_ENTIDADE
        '-----------------------------------------------------------------------------------------------------------
        '-----------------------------------------------------------------------------------------------------------
        Dim MyConn As New Data.OleDb.OleDbConnection
        Dim MyCommand As New Data.OleDb.OleDbCommand
        MyConn.ConnectionString = Me.String_de_conexao_local80
        MyConn.Open()
        '-----------------------------------------------------------------------------------------------------------

        Dim strCmdText As String = "SELECT Designacao FROM " & NOME_DA_TABELA_CLIENTE & " WHERE " & NOME_DO_CODIGO_DO_CLIENTE & " = ?"
        MyCommand.CommandText = strCmdText
        MyCommand.CommandType = CommandType.Text
        MyCommand.Connection = MyConn
        MyCommand.Parameters.AddWithValue("?", If(Codigo_Cliente50, ""))

        Dim MyReader As Data.OleDb.OleDbDataReader
        MyReader = MyCommand.ExecuteReader()
        '-------------------------------------------------------------------
        MyReader.Read()
        Dim Nome_Cliente As String
        Nome_Cliente = MyReader.GetString(0)
        MyConn.Close()
        '-------------------------------------------------------------------
        Return Nome_Cliente
    End Function

    ''' <summary>
    ''' Returns LimiteDeCredito for a key, converted from Object to Double by late binding. A
    ''' missing row or a NULL value raises an exception.
    ''' </summary>
    Public Function BUSCAR_LIMITE_DE_CREDITO_DO_CLIENTE(ByVal Codigo_Cliente50 As String) As Double
        '-----------------------------------------------------------------------------------------------------------
        Dim NOME_DA_TABELA_ENTIDADE As String = Me.NOME_DA_TABELA_ENTIDADE
        Dim NOME_DO_CODIGO_DA_ENTIDADE As String = Me.NOME_DO_CODIGO_DA_ENTIDADE
        '-----------------------------------------------------------------------------------------------------------

        Dim MyConn As New Data.OleDb.OleDbConnection
        Dim MyCommand As New Data.OleDb.OleDbCommand
        MyConn.ConnectionString = Me.String_de_conexao_local80
        MyConn.Open()
        '-----------------------------------------------------------------------------------------------------------

        Dim strCmdText As String = "SELECT LimiteDeCredito FROM " & NOME_DA_TABELA_ENTIDADE & " WHERE " & NOME_DO_CODIGO_DA_ENTIDADE & " = ?"
        MyCommand.CommandText = strCmdText
        MyCommand.CommandType = CommandType.Text
        MyCommand.Connection = MyConn
        MyCommand.Parameters.AddWithValue("?", If(Codigo_Cliente50, ""))

        Dim MyReader As Data.OleDb.OleDbDataReader
        MyReader = MyCommand.ExecuteReader()
        '-------------------------------------------------------------------
        MyReader.Read()
        Dim Limite_de_credito As Double

        Limite_de_credito = MyReader.Item(0)
        MyConn.Close()
        '-------------------------------------------------------------------
        Return Limite_de_credito
    End Function

    ''' <summary>
    ''' Returns SaldoContacorrente for a key, the value ACTUALIZAR_SALDO accumulates. A missing row
    ''' or a NULL value raises.
    ''' </summary>
    Public Function BUSCAR_SALDO_DO_CLIENTE(ByVal Codigo_Cliente50 As String) As Double
        '-----------------------------------------------------------------------------------------------------------
        Dim NOME_DA_TABELA_ENTIDADE As String = Me.NOME_DA_TABELA_ENTIDADE
        Dim NOME_DO_CODIGO_DA_ENTIDADE As String = Me.NOME_DO_CODIGO_DA_ENTIDADE
        '-----------------------------------------------------------------------------------------------------------

        Dim MyConn As New Data.OleDb.OleDbConnection
        Dim MyCommand As New Data.OleDb.OleDbCommand
        MyConn.ConnectionString = Me.String_de_conexao_local80
        MyConn.Open()
        '-----------------------------------------------------------------------------------------------------------

        Dim strCmdText As String = "SELECT SaldoContacorrente FROM " & NOME_DA_TABELA_ENTIDADE & " WHERE " & NOME_DO_CODIGO_DA_ENTIDADE & " = ?"
        MyCommand.CommandText = strCmdText
        MyCommand.CommandType = CommandType.Text
        MyCommand.Connection = MyConn
        MyCommand.Parameters.AddWithValue("?", If(Codigo_Cliente50, ""))

        Dim MyReader As Data.OleDb.OleDbDataReader
        MyReader = MyCommand.ExecuteReader()
        '-------------------------------------------------------------------
        MyReader.Read()
        Dim Saldo As Double

        Saldo = MyReader.Item(0)
        MyConn.Close()
        '-------------------------------------------------------------------
        Return Saldo
    End Function

    ''' <summary>
    ''' Counts sales rows for the code in tb03VendasMercadoria. That table and column are fixed
    ''' here, whatever entity the instance serves. COUNT always returns one row, so Read always
    ''' succeeds, and True means zero sales.
    ''' </summary>
    Public Function ESTE_CLENTE_NAO_FEZ_NENHUMA_COMPRA(ByVal Codigo_Cliente50 As String) As Boolean
        '-----------------------------------------------------------------------------------------------------------
        '-----------------------------------------------------------------------------------------------------------
        Dim MyConn As New Data.OleDb.OleDbConnection
        Dim MyCommand As New Data.OleDb.OleDbCommand
        MyConn.ConnectionString = Me.String_de_conexao_local80
        MyConn.Open()
        '-----------------------------------------------------------------------------------------------------------

        Dim strCmdText As String = "SELECT COUNT(CodigoCliente) FROM tb03VendasMercadoria WHERE CodigoCliente = ?"
        MyCommand.CommandText = strCmdText
        MyCommand.CommandType = CommandType.Text
        MyCommand.Connection = MyConn
        MyCommand.Parameters.AddWithValue("?", If(Codigo_Cliente50, ""))

        Dim MyReader As Data.OleDb.OleDbDataReader
        MyReader = MyCommand.ExecuteReader()
        '-------------------------------------------------------------------
        MyReader.Read()
        Dim Contagem As Integer
        Contagem = MyReader.Item(0)
        MyConn.Close()
        '-------------------------------------------------------------------

        If (Contagem < 1) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Checks that no other record holds this taxpayer number. It counts rows with the same
    ''' Contribuinte, leaving out the given key and empty numbers, so an empty NIF50 always gives
    ''' True. If NIF 5000 is held only by Cli3, asking for Cli3 counts 0 and gives True, while
    ''' asking for Cli7 counts 1 and gives False. Excluded records are counted too.
    ''' </summary>
    Public Function NAO_EXISTE_ALGUEM_COM_ESTE_NIF_ALEM_DESTE_CARA1(ByVal Codigo_Cliente50 As String, NIF50 As String) As Boolean
        '-----------------------------------------------------------------------------------------------------------
        '-----------------------------------------------------------------------------------------------------------
        Dim NOME_DA_TABELA_ENTIDADE As String = Me.NOME_DA_TABELA_ENTIDADE
        Dim NOME_DO_CODIGO_DA_ENTIDADE As String = Me.NOME_DO_CODIGO_DA_ENTIDADE
        '-----------------------------------------------------------------------------------------------------------
        Dim MyConn As New Data.OleDb.OleDbConnection
        Dim MyCommand As New Data.OleDb.OleDbCommand
        MyConn.ConnectionString = Me.String_de_conexao_local80
        MyConn.Open()
        '-----------------------------------------------------------------------------------------------------------
        Dim NIF_VAZIO As String = ""
        ' The empty-text check is written as a literal, so only the NIF and the key are
        ' parameters, in that order.
        Dim strCmdText As String = "SELECT COUNT(Contribuinte) FROM " & NOME_DA_TABELA_ENTIDADE & " WHERE Contribuinte = ? AND Contribuinte <> '" & NIF_VAZIO & "' AND " & NOME_DO_CODIGO_DA_ENTIDADE & " <> ?"
        MyCommand.CommandText = strCmdText
        MyCommand.CommandType = CommandType.Text
        MyCommand.Connection = MyConn
        MyCommand.Parameters.AddWithValue("?", If(NIF50, ""))
        MyCommand.Parameters.AddWithValue("?", If(Codigo_Cliente50, ""))

        Dim MyReader As Data.OleDb.OleDbDataReader
        MyReader = MyCommand.ExecuteReader()
        '-------------------------------------------------------------------
        MyReader.Read()
        Dim Contagem As Integer
        Contagem = MyReader.Item(0)
        MyConn.Close()
        '-------------------------------------------------------------------

        If (Contagem < 1) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Checks that no record other than CodigoCliente50 has exactly this designation, counting
    ''' excluded records too. COUNT(Contribuinte) counts only rows whose Contribuinte is not NULL,
    ''' so a duplicate name on a row with a NULL taxpayer number is not counted.
    ''' </summary>
    Public Function NAO_EXISTE_UM_NOME_DESSE_ALEM_DESTE(ByVal Nome50 As String, CodigoCliente50 As String) As Boolean
        '-----------------------------------------------------------------------------------------------------------
        '-----------------------------------------------------------------------------------------------------------
        Dim NOME_DA_TABELA_ENTIDADE As String = Me.NOME_DA_TABELA_ENTIDADE
        Dim NOME_DO_CODIGO_DA_ENTIDADE As String = Me.NOME_DO_CODIGO_DA_ENTIDADE
        '-----------------------------------------------------------------------------------------------------------
        Dim MyConn As New Data.OleDb.OleDbConnection
        Dim MyCommand As New Data.OleDb.OleDbCommand
        MyConn.ConnectionString = Me.String_de_conexao_local80
        MyConn.Open()
        '-----------------------------------------------------------------------------------------------------------
        Dim NIF_VAZIO As String = ""
        Dim strCmdText As String = "SELECT COUNT(Contribuinte) FROM " & NOME_DA_TABELA_ENTIDADE & " WHERE Designacao = ? AND " & NOME_DO_CODIGO_DA_ENTIDADE & " <> ?"
        MyCommand.CommandText = strCmdText
        MyCommand.CommandType = CommandType.Text
        MyCommand.Connection = MyConn
        MyCommand.Parameters.AddWithValue("?", If(Nome50, ""))
        MyCommand.Parameters.AddWithValue("?", If(CodigoCliente50, ""))

        Dim MyReader As Data.OleDb.OleDbDataReader
        MyReader = MyCommand.ExecuteReader()
        '-------------------------------------------------------------------
        MyReader.Read()
        Dim Contagem As Integer
        Contagem = MyReader.Item(0)
        MyConn.Close()
        '-------------------------------------------------------------------

        If (Contagem < 1) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' True when at least one record, excluded or not, has this exact designation. The same
    ''' COUNT(Contribuinte) rule applies, so rows with a NULL Contribuinte are not counted.
    ''' </summary>
    Public Function ESTE_NOME_JA_EXISTE_NA_BD(ByVal Nome50 As String) As Boolean
        '-----------------------------------------------------------------------------------------------------------
        '-----------------------------------------------------------------------------------------------------------
        Dim NOME_DA_TABELA_ENTIDADE As String = Me.NOME_DA_TABELA_ENTIDADE
        Dim NOME_DO_CODIGO_DA_ENTIDADE As String = Me.NOME_DO_CODIGO_DA_ENTIDADE
        '-----------------------------------------------------------------------------------------------------------
        Dim MyConn As New Data.OleDb.OleDbConnection
        Dim MyCommand As New Data.OleDb.OleDbCommand
        MyConn.ConnectionString = Me.String_de_conexao_local80
        MyConn.Open()
        '-----------------------------------------------------------------------------------------------------------
        Dim NIF_VAZIO As String = ""
        Dim strCmdText As String = "SELECT COUNT(Contribuinte) FROM " & NOME_DA_TABELA_ENTIDADE & " WHERE Designacao = ?"
        MyCommand.CommandText = strCmdText
        MyCommand.CommandType = CommandType.Text
        MyCommand.Connection = MyConn
        MyCommand.Parameters.AddWithValue("?", If(Nome50, ""))

        Dim MyReader As Data.OleDb.OleDbDataReader
        MyReader = MyCommand.ExecuteReader()
        '-------------------------------------------------------------------
        MyReader.Read()
        Dim Contagem As Integer
        Contagem = MyReader.Item(0)
        MyConn.Close()
        '-------------------------------------------------------------------

        If (Contagem > 0) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns the designations of non-excluded records that contain FiltroNome50, wrapped in % as
    ''' in LISTAR_CLINTES_POR_NOME_LIKE. There is no ORDER BY, so the order is up to the provider,
    ''' and an empty filter lists every non-NULL name.
    ''' </summary>
    Public Function LISTAR_NOMES_DE_CLINTES_POR_NOME_LIKE(ByVal FiltroNome50 As String) As List(Of String)
        '-----------------------------------------------------------------------------------------------------------
        Dim NOME_DA_TABELA_ENTIDADE As String = Me.NOME_DA_TABELA_ENTIDADE
        '-----------------------------------------------------------------------------------------------------------
        '-----------------------------------------------------------------------------------------------------------
        Dim MyConn As New Data.OleDb.OleDbConnection
        Dim MyCommand As New Data.OleDb.OleDbCommand
        MyConn.ConnectionString = Me.String_de_conexao_local80
        MyConn.Open()


        '-----------------------------------------------------------------------------------------------------------

        '------------------FAZ A CONDICAO DE BUSCA
        Dim _andText As String = " WHERE Excluido = False and Designacao LIKE ?"

        Dim strCmdText As String = "SELECT Designacao FROM " & NOME_DA_TABELA_ENTIDADE & "" & _andText & ""
        MyCommand.CommandText = strCmdText
        MyCommand.CommandType = CommandType.Text
        MyCommand.Connection = MyConn
        MyCommand.Parameters.AddWithValue("?", "%" & FiltroNome50 & "%")

        Dim MyReader As Data.OleDb.OleDbDataReader
        MyReader = MyCommand.ExecuteReader()
        '-------------------------------------------------------------------
        Dim Meus_Clientes As List(Of String)
        Meus_Clientes = New List(Of String)

        Dim IND As Integer = 0
        While MyReader.Read()
            Meus_Clientes.Add(MyReader.GetString(0))
        End While
        MyConn.Close()
        '-------------------------------------------------------------------
        Return Meus_Clientes
    End Function

    ''' <summary>
    ''' Returns the designations of non-excluded records in one category, sorted by Designacao. An
    ''' unknown category gives an empty list.
    ''' </summary>
    Public Function LISTAR_NOMES_DE_CLINTES_DESTA_CATEGORIA(ByVal Codigo_Categoria50 As String) As List(Of String)
        '-----------------------------------------------------------------------------------------------------------
        Dim NOME_DA_TABELA_ENTIDADE As String = Me.NOME_DA_TABELA_ENTIDADE
        Dim NOME_DO_CODIGO_DA_ENTIDADE As String = Me.NOME_DO_CODIGO_DA_ENTIDADE
        Dim NOME_DO_CODIGO_DA_CATEGORIA As String = Me.NOME_DO_CODIGO_DA_CATEGORIA
        '-----------------------------------------------------------------------------------------------------------
        '-----------------------------------------------------------------------------------------------------------
        Dim MyConn As New Data.OleDb.OleDbConnection
        Dim MyCommand As New Data.OleDb.OleDbCommand
        MyConn.ConnectionString = Me.String_de_conexao_local80
        MyConn.Open()


        '-----------------------------------------------------------------------------------------------------------

        '------------------FAZ A CONDICAO DE BUSCA
        Dim _andText As String = " WHERE Excluido = False and " & NOME_DO_CODIGO_DA_CATEGORIA & " = ?"

        Dim strCmdText As String = "SELECT Designacao FROM " & NOME_DA_TABELA_ENTIDADE & "" & _andText & " ORDER BY Designacao"
        MyCommand.CommandText = strCmdText
        MyCommand.CommandType = CommandType.Text
        MyCommand.Connection = MyConn
        MyCommand.Parameters.AddWithValue("?", If(Codigo_Categoria50, ""))

        Dim MyReader As Data.OleDb.OleDbDataReader
        MyReader = MyCommand.ExecuteReader()
        '-------------------------------------------------------------------
        Dim Meus_Clientes As List(Of String)
        Meus_Clientes = New List(Of String)
        Dim MinhaFicha As String

        While MyReader.Read()
            MinhaFicha = MyReader.GetString(0)
            Meus_Clientes.Add(MinhaFicha)
        End While
        MyConn.Close()
        '-------------------------------------------------------------------
        Return Meus_Clientes
    End Function

    ''' <summary>
    ''' Returns every non-excluded designation, sorted. Because the names are read with GetString, a
    ''' NULL designation raises.
    ''' </summary>
    Public Function LISTAR_NOMES_DE_CLINTES() As List(Of String)
        '-----------------------------------------------------------------------------------------------------------
        Dim NOME_DA_TABELA_ENTIDADE As String = Me.NOME_DA_TABELA_ENTIDADE
        '-----------------------------------------------------------------------------------------------------------
        '-----------------------------------------------------------------------------------------------------------
        Dim MyConn As New Data.OleDb.OleDbConnection
        Dim MyCommand As New Data.OleDb.OleDbCommand
        MyConn.ConnectionString = Me.String_de_conexao_local80
        MyConn.Open()


        '-----------------------------------------------------------------------------------------------------------

        '------------------FAZ A CONDICAO DE BUSCA
        Dim _andText As String = " Where Excluido = False"

        Dim strCmdText As String = "SELECT Designacao FROM " & NOME_DA_TABELA_ENTIDADE & "" & _andText & " ORDER BY Designacao"
        MyCommand.CommandText = strCmdText
        MyCommand.CommandType = CommandType.Text
        MyCommand.Connection = MyConn

        Dim MyReader As Data.OleDb.OleDbDataReader
        MyReader = MyCommand.ExecuteReader()
        '-------------------------------------------------------------------
        Dim Meus_Clientes As List(Of String)
        Meus_Clientes = New List(Of String)
        Dim MinhaFicha As String

        While MyReader.Read()
            MinhaFicha = MyReader.GetString(0)
            Meus_Clientes.Add(MinhaFicha)
        End While
        MyConn.Close()
        '-------------------------------------------------------------------
        Return Meus_Clientes
    End Function
End Class
