' Builds the rows of a client contact-history report from the relationship table in an OleDb
' database. The constructor picks the entity, client or supplier, and sets the table and key names
' the query later uses. LISTAR_PRODUTOS reads the contact records for one code within a date
' range. Each row becomes a new instance of this same class, filled with the record's fields and
' the same header, signature and footer data, so the report can bind to a flat list.
Imports System.Data.OleDb
Imports Torvalor.Converter
Imports Torvalor.Soldevan
Imports Torvalor.UniversalForms.ChefeAssinateRESUMO
Imports Torvalor.UniversalForms.ModeloDeCABECALHO

''' <summary>
''' One class serves two roles: an instance built by the constructor runs the query, and each row it
''' returns is another instance used as a report record.
''' </summary>
Public Class ClienteRelacionamentoRELATORIO

    'ESTRUTURA DE DADOS PARA RELATÓRIO
    Public Property NumeroOrdem As String
    Public Property CodigoRelacionamento As String
    Public Property CodigoCliente As String
    Public Property NomeDoCliente As String
    Public Property ApelidoDoCliente As String
    Public Property CanalDeContacto As String
    Public Property DataContactoTexto As String
    Public Property DataProximoContactoTexto As String
    Public Property DescricaoDoContacto As String
    Public Property TipoContacto As String
    Public Property NomeDeUsuarioRegistador As String
    Public Property DataUltimaCompra As String
    Public Property EmailDoCliente As String
    Public Property DataPrimeiraCompra As String
    Public Property Dataregisto As String
    Public Property NumeroDeFacturasVendas As Integer
    Public Property NumeroDeFacturasServicos As Integer
    Public Property ValorFacturado As Double
    Public Property ValorFacturadoTexto As String
    Public Property ValorEmDivida As Double
    Public Property ValorEmDividaTexto As String
    Public Property EstadoDoliente As String
    Public Property NifDoCliente As String
    Public Property TelefoneDoCliente As String
    Public Property EnderecoDoCliente As String

    Public Property NomeDoAssinante As String

    Public Property Observacao As String

    'dados da empresa
    Public Property NifDaEmpresa As String
    Public Property EnderecoDaEmpresa As String
    Public Property TelefoneDaEmpresa As String
    Public Property EmailDaEmpresa As String
    Public Property DadosDaEmpresaParaCabecalho As String

    Public Property NomeDoSenhorUtilizador As String
    Public Property NomeDoGerente As String
    Public Property NomeDeUsuario As String
    Public Property NomeEmpresa As String
    Public Property NomeFuncionarioAtendente As String
    Public Property TituloDoRelatorio As String
    Public Property DataAssinatura As String

    Public Property FotoDados As String

    Public Property RodapePublicidadeJALNEVAN As String

    Public Property PerriodoDoRelatorio As String

    ''' <summary>
    ''' Stored by the constructor, but the query below connects with dalbenia.String_de_Conexao
    ''' instead.
    ''' </summary>
    Property String_de_conexao_local80 As String

    'NOMES DAS TABELAS A USAR
    Public Property NOME_DA_TABELA_ENTIDADE As String
    Public Property NOME_DA_TABELA_CATEGORIA As String
    Public Property NOME_DO_CODIGO_DA_ENTIDADE As String
    Public Property NOME_DO_CODIGO_DA_CATEGORIA As String
    Public Property NOME_PREFIXO As String

    Public Property NOME_DA_ENTIDADE As String
    ''' <summary>
    ''' UCase makes the entity match case-insensitive, so "cliente" and "Cliente" both select the
    ''' client tables.
    ''' </summary>
    Sub New(ByVal String_de_conexao_local50 As String, ByVal Nome_Tabela_Fornecedor_ou_Cliente50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
        NOME_DA_ENTIDADE = Nome_Tabela_Fornecedor_ou_Cliente50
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
            Dim titulo As String = "== clientes ==" & _
                                                "Não seleccionou a tentidade correcta"
            MessageBox.Show(titulo)
        End If
    End Sub
    ''' <summary>
    ''' The query always reads tb01RelacionamentosCliente and joins on CodigoCliente. Only the
    ''' entity table name varies with the constructor's choice.
    ''' </summary>
    Public Function LISTAR_PRODUTOS(ByVal CodigoCliFornecedor50 As String, ByVal DataInicio50 As Date, ByVal DataFim50 As Date) As List(Of ClienteRelacionamentoRELATORIO)
        Dim Conexao4 As New OleDbConnection
        Dim Comando4 As New OleDbCommand
        Conexao4.ConnectionString = dalbenia.String_de_Conexao

        ' The signer's name is fetched once, before the loop, and copied into every row.
        Dim NomeDoSenhorAssinante As String = BUSCAR_UMA_ASSINATURA_COMPLETA(dalbenia.String_de_Conexao, "DCO")
        Conexao4.Open()
        Try
        Dim Campos11, Campos12, Campos13, Campos14, Campos15 As String
        Campos11 = "R.CodigoRelacionamento, R.CodigoCliente, R.TipoDeContacto, R.CanalDeContacto,"
        Campos12 = "R.DataRegisto, R.DataContacto, R.DescricaoDaConversa, R.NomeDeUsuario,"
        Campos13 = "E.Designacao"
        Campos14 = Campos11 & Campos12 & Campos13
        Dim FILTRO3, FILTRO4, FILTRO5 As String
        ' The dates are concatenated as text and converted by CDATE inside the query, so the range
        ' is inclusive at both ends.
        FILTRO4 = " AND CDATE(R.DataRegisto) BETWEEN CDATE('" & DataInicio50 & "') AND CDATE('" & DataFim50 & "')"
        ' The single ? placeholder is the only bound parameter, and it takes the client code.
        FILTRO3 = " WHERE R.CodigoCliente = E.CodigoCliente and R.CodigoCliente = ?"

        FILTRO5 = FILTRO3 & FILTRO4

        ' The select order of Campos14 fixes the reader indexes 0 to 8 used below, so reordering
        ' the fields means renumbering those reads.
        Comando4.CommandText = "SELECT " & Campos14 & " FROM tb01RelacionamentosCliente as R, " & NOME_DA_TABELA_ENTIDADE & " as E" & FILTRO5 & ""
        Comando4.CommandType = CommandType.Text
        ' OleDb binds parameters by position, so the name is not used to match. A Nothing code is
        ' sent as an empty string.
        Comando4.Parameters.AddWithValue("@CodigoCliente", If(CodigoCliFornecedor50, ""))
        Comando4.Connection = Conexao4
        Dim resultado5 As OleDbDataReader
        resultado5 = Comando4.ExecuteReader()
        Try

        ' NONUMERODEPRODUTOS and VALORTOTALGERALNORELATORIO are declared here but never updated in
        ' the loop.
        Dim LISTAN_DE_PRODUTOS_NO_RELATORIO As New List(Of ClienteRelacionamentoRELATORIO),
        NONUMERODEPRODUTOS As Integer = 0, VALORTOTALGERALNORELATORIO As Double = 0.0

        While resultado5.Read() = True
            'lista da entidades
            NumeroOrdem = NumeroOrdem + 1
            ' Passing NOME_DA_ENTIDADE makes each row's constructor run the same entity check
            ' again.
            Dim item As New ClienteRelacionamentoRELATORIO(dalbenia.String_de_Conexao, NOME_DA_ENTIDADE)

            item.NumeroOrdem = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NumeroOrdem, 3)
            item.CodigoRelacionamento = resultado5.Item(0)
            item.CodigoCliente = resultado5.Item(1)

            item.TipoContacto = resultado5.Item(2)
            item.CanalDeContacto = resultado5.Item(3)
            item.Dataregisto = resultado5.Item(4)

            item.DataContactoTexto = resultado5.Item(5)
            item.DescricaoDoContacto = resultado5.Item(6)
            item.NomeDeUsuarioRegistador = resultado5.Item(7)
            ' Index 8 is E.Designacao, the entity's name, stored in upper case.
            item.NomeDoCliente = UCase(resultado5.Item(8))

            'datas para titular o relatório

            Dim DataInicioTexto As String = FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(DataInicio50)
            Dim DataFimTexto As String = FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(DataFim50)

            ' With equal dates the period is a single date. Otherwise it is "start À end", for
            ' example "01-03-2024 À 31-03-2024".
            If DataInicio50 = DataFim50 Then
                item.PerriodoDoRelatorio = DataInicioTexto
            Else
                item.PerriodoDoRelatorio = DataInicioTexto & " À " & DataFimTexto
            End If


            'dados da empresa
            item.NifDaEmpresa = NÓS_SOMOS.Contribuinte
            item.EmailDaEmpresa = NÓS_SOMOS.Email
            item.TelefoneDaEmpresa = NÓS_SOMOS.Telefones
            item.EnderecoDaEmpresa = NÓS_SOMOS.Sede
            ' The header text is rebuilt for every row, although it does not change between rows.
            item.DadosDaEmpresaParaCabecalho = CRIAR_CABECALHO_A4(dalbenia.String_de_Conexao, ParanadaMesmo.ModeloCabecalho)

            item.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
            item.NomeDeUsuario = EU2.USER_NAME
            item.NomeFuncionarioAtendente = EU2.NOME_COMPLETO
            item.NomeEmpresa = UCase(NÓS_SOMOS.Designacao)
            item.TituloDoRelatorio = "HISTÓRICO DE CONTACTO COM O CLIENTE"

            'data longa
            Dim DiaTexto, mesTexto As String
            ' The signature date uses the current clock, not the report range. The day is padded
            ' to two positions and the month is turned into a name.
            DiaTexto = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            mesTexto = BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            ' Example: on the 5th of a month this gives "CITY, AOS 05 DE <month name> DE <year>".
            item.DataAssinatura = UCase(NÓS_SOMOS.City) & ", AOS " & DiaTexto & " DE " & mesTexto & " DE " & Now.Year
            item.NomeDoAssinante = NomeDoSenhorAssinante

            item.RodapePublicidadeJALNEVAN = Lanrobex.programador.DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN
            ' The logo path is formed by appending /Logo.png to the company photo folder.
            item.FotoDados = dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"

            LISTAN_DE_PRODUTOS_NO_RELATORIO.Add(item)

        End While
        ' With no matching records the list comes back empty, not Nothing.
        Return LISTAN_DE_PRODUTOS_NO_RELATORIO
        Finally
            ' The reader is closed before the outer Finally closes the connection, on both return
            ' and exception.
            resultado5.Close()
        End Try
        Finally
            ' The connection was opened before the outer Try, so an exception from Open itself
            ' skips this Close.
            Conexao4.Close()
        End Try
    End Function
End Class
