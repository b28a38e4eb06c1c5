' Holds one client or supplier record shaped for a printed report, and also loads those records
' from the database. The constructor turns the entity name into a table name, key column and
' category names. LISTAR_PRODUTOS uses those fields to query a single code and builds one new
' object per returned row. It fills each row's record fields from the reader and its header,
' signature and footer fields from shared company, user and application settings. The constructor
' must have matched an entity first, because the query's table and WHERE column come from it.
Imports System.Data.OleDb
Public Class ClienteFichasRELATORIO
    ''' <summary>
    ''' Zero-padded running number of the row in the report; the loader counts with the loading
    ''' instance's own copy of this property.
    ''' </summary>
    Property NumeroOrdem As String
    Property CodigoCliente As String
    Property NomeDoCliente As String
    Property ApelidoDoCliente As String
    Property NomeDeContactoNaEmpresa As String
    Property DataUltimaCompra As String
    Property EmailDoCliente As String
    Property DataPrimeiraCompra As String
    Property Dataregisto As String
    Property NumeroDeFacturasVendas As Integer
    Property NumeroDeFacturasServicos As Integer
    Property ValorFacturado As Double
    Property ValorFacturadoTexto As String
    Property ValorEmDivida As Double
    Property ValorEmDividaTexto As String
    Property EstadoDoliente As String
    Property NifDoCliente As String
    Property TelefoneDoCliente As String
    Property EnderecoDoCliente As String
    Property NomeDoAssinante As String
    Property ObservacoesGerais As String
    Property Observacao1 As String
    Property Observacao2 As String
    Property NifDaEmpresa As String
    Property EnderecoDaEmpresa As String
    Property TelefoneDaEmpresa As String
    Property EmailDaEmpresa As String
    Property DadosDaEmpresaParaCabecalho As String
    Property NomeDoSenhorUtilizador As String
    Property NomeDoGerente As String
    Property NomeDeUsuario As String
    Property NomeEmpresa As String
    Property NomeFuncionarioAtendente As String
    Property TituloDoRelatorio As String
    Property DataAssinatura As String
    Property FotoDados As String
    Property RodapePublicidadeJALNEVAN As String

    'MOBILIZADOR DE FORNECEDORES E CLIENTES
    Property String_de_conexao_local80 As String
    ''' <summary>
    ''' Set only by the constructor and left unset when the entity name matches neither branch;
    ''' LISTAR_PRODUTOS builds its SQL from them.
    ''' </summary>
    Property NOME_DA_TABELA_ENTIDADE As String
    Property NOME_DA_TABELA_CATEGORIA As String
    Property NOME_DO_CODIGO_DA_ENTIDADE As String
    Property NOME_DO_CODIGO_DA_CATEGORIA As String
    Property NOME_PREFIXO As String
    Property NOME_DA_ENTIDADE As String
    Public Sub New(
                        ByVal String_de_conexao_local50 As String,
                        ByVal Nome_Tabela_Fornecedor_ou_Cliente50 As String
                  )

        ' The connection string is stored here, but LISTAR_PRODUTOS opens its connection from
        ' dalbenia.String_de_Conexao instead.
        String_de_conexao_local80 = String_de_conexao_local50
        NOME_DA_ENTIDADE = Nome_Tabela_Fornecedor_ou_Cliente50

        ' UCase makes the match case-insensitive, so "cliente" and "Cliente" both select the
        ' client tables.
        If UCase(Nome_Tabela_Fornecedor_ou_Cliente50) = "CLIENTE" Then
            NOME_DA_TABELA_ENTIDADE = "tb01Clientes"
            NOME_DO_CODIGO_DA_ENTIDADE = "CodigoCliente"
            NOME_DA_TABELA_CATEGORIA = "tb01CategoriaClientes"
            NOME_DO_CODIGO_DA_CATEGORIA = "CodigoCategoriaCliente"
            NOME_PREFIXO = "Cli"
        ElseIf UCase(Nome_Tabela_Fornecedor_ou_Cliente50) = "FORNECEDOR" Then
            NOME_DA_TABELA_ENTIDADE = "tb01Fornecedores"
            NOME_DO_CODIGO_DA_ENTIDADE = "CodigoFornecedor"
            NOME_DA_TABELA_CATEGORIA = "tb01CategoriaFornecedores"
            NOME_DO_CODIGO_DA_CATEGORIA = "CodigoCategoriaFornecedor"
            NOME_PREFIXO = "Fnd"
        Else
            Dim MEU_ERRO5 As String = "== clientes ==" & "Não seleccionou a tentidade correcta"
            MessageBox.Show(MEU_ERRO5)
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Returns one report object per row whose entity code equals the argument; no match gives an
    ''' empty list.
    ''' </summary>
    Public Function LISTAR_PRODUTOS(ByVal CodigoCliFornecedor50 As String) As List(Of ClienteFichasRELATORIO)
        Dim conexao5 As New OleDbConnection
        Dim comando5 As New OleDbCommand

        conexao5.ConnectionString = dalbenia.String_de_Conexao

        ' The code value is never concatenated into the text; it is bound below to the single
        ' OleDb positional "?" placeholder.
        Dim Criterio6_VALOR As String = " WHERE " & NOME_DO_CODIGO_DA_ENTIDADE & "= ?"

        ' Fetched once before the loop and copied into every row, with the fixed code "DCO".
        Dim NomeDoAssinante5 As String = Torvalor.UniversalForms.ChefeAssinateRESUMO.BUSCAR_UMA_ASSINATURA_COMPLETA(dalbenia.String_de_Conexao, "DCO")
        conexao5.Open()


        ' Each piece ends with a comma except AA8, so the joined list is valid. The reader below
        ' reads columns by position: 0 is CodigoCliente, 23 is NomeDeContactoNaEmpresa, 27 to 29
        ' are the purchase counts and VolumeDeCompras, and 30, 31 and 34 are the dates.
        ' EnderecoDeExpedicao appears twice and takes slots 15 and 16. Adding or removing any name
        ' here shifts every later index.
        Dim AA1 As String = "CodigoCliente, Designacao, CodigoCategoriaCliente, Endereco, Telefone1,"
        Dim AA2 As String = "Email, Site, Contribuinte, Comentario, Excluido,"
        Dim AA3 As String = "CodigoDeContas, NomeCidade, CodigoPostal, NumeroDoFax, IdAutoFacturacao,"
        Dim AA4 As String = "EnderecoDeExpedicao, EnderecoDeExpedicao, EnderecoDeFacturacao, CodigoProvincia, CodigoMunicipio,"
        Dim AA5 As String = "CodigoPais, NomeDaRua, NumeroDaPorta, NomeDeContactoNaEmpresa, LimiteDeCredito,"
        Dim AA6 As String = "CompanyName, EnderecoPadraoXML, NumeroComprasDeProduto, NumeroComprasDeServicos, VolumeDeCompras,"
        Dim AA7 As String = "DataDaPrimeiraCompra, DataDaUltimaCompra, SaldoContacorrente, CanalDeNotificacao,"
        Dim AA8 As String = "DataRegisto"
        Dim Coluna3 As String = AA1 & AA2 & AA3 & AA4 & AA5 & AA6 & AA7 & AA8


        Dim sql5 As String = "SELECT " & Coluna3 & " FROM " & NOME_DA_TABELA_ENTIDADE & "" & Criterio6_VALOR & ""


        comando5.CommandText = sql5
        comando5.CommandType = CommandType.Text
        comando5.Connection = conexao5
        ' A Nothing code becomes an empty string, so the parameter always has a value.
        comando5.Parameters.AddWithValue("?", If(CodigoCliFornecedor50, ""))
        Dim leitor5 As OleDbDataReader = comando5.ExecuteReader
        Dim DIVIDA_DO_CLI As Double = 0
        Dim LISTA_PRODUTOS5 As New List(Of ClienteFichasRELATORIO)()
        Dim NumeroOrdem As Integer = 0

        Do While leitor5.Read
            ' The counter is not reset at the start of the call, so a second call on the same
            ' object continues the numbering.
            Me.NumeroOrdem += 1
            ' Each row runs the constructor again with the same entity name, which gives it the
            ' same table mapping as this instance.
            Dim novoProduto5 As ClienteFichasRELATORIO = New ClienteFichasRELATORIO(dalbenia.String_de_Conexao, Me.NOME_DA_ENTIDADE)
            novoProduto5.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Me.NumeroOrdem, 3)
            novoProduto5.CodigoCliente = leitor5.Item(0)
            novoProduto5.NomeDoCliente = leitor5.Item(1)
            novoProduto5.NumeroDeFacturasVendas = leitor5.Item(27)
            novoProduto5.NumeroDeFacturasServicos = leitor5.Item(28)
            ' ValorEmDivida and ValorFacturado both take column 29, VolumeDeCompras.
            novoProduto5.ValorEmDivida = leitor5.Item(29)
            novoProduto5.ObservacoesGerais = leitor5.Item(8)
            novoProduto5.EnderecoDoCliente = leitor5.Item(3)
            novoProduto5.TelefoneDoCliente = leitor5.Item(4)
            novoProduto5.EmailDoCliente = leitor5.Item(5)
            novoProduto5.NifDoCliente = leitor5.Item(7)
            novoProduto5.NomeDeContactoNaEmpresa = leitor5.Item(23)
            ' Total invoice count, for example 3 sales plus 2 services gives 5. It decides below
            ' whether the purchase dates are shown.
            Dim NumeroDeFacturas800 As Integer = novoProduto5.NumeroDeFacturasVendas + novoProduto5.NumeroDeFacturasServicos
            novoProduto5.ValorFacturado = leitor5.Item(29)

            ' Columns 30, 31 and 34 are assigned straight to DateTime, so each row needs non-null
            ' values in them.
            Dim DataPrimeiraCompra80 As DateTime = leitor5.Item(30)
            Dim DadaUltimaCompra80 As DateTime = leitor5.Item(31)
            Dim Dataregisto80 As DateTime = leitor5.Item(34)
            novoProduto5.DataPrimeiraCompra = Torvalor.Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(DataPrimeiraCompra80)
            novoProduto5.DataUltimaCompra = Torvalor.Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(DadaUltimaCompra80)
            novoProduto5.Dataregisto = Torvalor.Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(Dataregisto80)

            ' With 0 sales and 0 services the total is 0, and both purchase dates print as "----".
            ' The registration date is kept.
            If NumeroDeFacturas800 < 1 Then
                novoProduto5.DataPrimeiraCompra = "----"
                novoProduto5.DataUltimaCompra = "----"
            End If
            novoProduto5.EstadoDoliente = "Normal"
            novoProduto5.ApelidoDoCliente = novoProduto5.NomeDeContactoNaEmpresa

            ' Both money fields are formatted with the same arguments and the AOA currency code.
            novoProduto5.ValorFacturadoTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(
                    novoProduto5.ValorFacturado, True, "AOA", 4)

            novoProduto5.ValorEmDividaTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(
                    novoProduto5.ValorEmDivida, True, "AOA", 4)

            novoProduto5.NifDaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            novoProduto5.EmailDaEmpresa = NAVEGANDO.NÓS_SOMOS.Email
            novoProduto5.TelefoneDaEmpresa = NAVEGANDO.NÓS_SOMOS.Telefones
            novoProduto5.EnderecoDaEmpresa = NAVEGANDO.NÓS_SOMOS.Sede
            ' The header is rebuilt for every row from the connection and
            ' ParanadaMesmo.ModeloCabecalho.
            novoProduto5.DadosDaEmpresaParaCabecalho = Torvalor.UniversalForms.ModeloDeCABECALHO.CRIAR_CABECALHO_A4(dalbenia.String_de_Conexao, ParanadaMesmo.ModeloCabecalho)
            novoProduto5.Observacao1 = ""
            novoProduto5.Observacao2 = ""

            ' The signed-in user fills both the user name field and the attendant field.
            novoProduto5.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
            novoProduto5.NomeDeUsuario = EU2.USER_NAME
            novoProduto5.NomeFuncionarioAtendente = EU2.NOME_COMPLETO

            novoProduto5.NomeEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            ' The title is the same whichever entity was chosen.
            novoProduto5.TituloDoRelatorio = "FICHA DE CLIENTE"
            Dim DATAACTUAL80 As DateTime = Now
            ' The day is padded to 2 digits, so the 5th gives "05". The month is turned into a
            ' name by Soldevan.
            Dim DiaActual80 As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(DATAACTUAL80.Day, 2)
            DATAACTUAL80 = Now
            Dim MesActual80 As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(DATAACTUAL80.Month)
            ' The date line is the upper-case city, then ", AOS " day " DE " month " DE " year.
            novoProduto5.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.City) & ", AOS " & DiaActual80 & " DE " & MesActual80 & " DE " & Now.Year
            novoProduto5.NomeDoAssinante = NomeDoAssinante5
            novoProduto5.RodapePublicidadeJALNEVAN = Lanrobex.programador.DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN()
            novoProduto5.FotoDados = dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            LISTA_PRODUTOS5.Add(novoProduto5)
        Loop
        ' Closed only after the loop has read every row.
        conexao5.Close()
        Return LISTA_PRODUTOS5

    End Function
End Class
