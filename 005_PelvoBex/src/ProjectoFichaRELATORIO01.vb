' Builds the data rows for a project registration report sheet by reading one project from the
' projects table over OleDb, keyed by its project code. Each row read becomes a new instance of
' this same class. Its codes are resolved into display names and costs by calls to other lookup
' classes, and it is stamped with company header, footer and signature text. The connection and
' reader opened in the function stay open until the returned list is built, and are then closed in
' the Finally block.
Imports System.Data.OleDb

Imports Lanrobex
Imports Lanrobex.Conexao_com_a_Base_de_Dados
Imports Lanrobex.BaseDados
Imports Torvalor
Imports Torvalor.Converter
Imports Torvalor.UniversalForms


''' <summary>
''' One class serves two roles: an instance constructed with a connection string runs the query, and
''' each result row is a fresh instance whose properties are filled for report binding.
''' </summary>
Public Class ProjectoFichaRELATORIO01
    Public Property NumeroOrdem As String
    Public Property CodigoVendaServicoSige As String
    Public Property CodigoVendaServicoAGT As String

    Public Property NomeDaEmpresa As String


    Public Property DataDaVenda As String
    Public Property NomeDeUsuario As String
    Public Property NomeDoUsuario As String
    Public Property TituloDoRelatorio As String
    Public Property NomeDoResponsavel As String

    Public Property DataAssinatura As String

    Public Property CaminhoLogo1 As String

    Public Property FotoDados As String
    Public Property ActividadeDaEmpresa As String

    Public Property NIFDaEmpresa As String
    Public Property TelefoneEmpresa As String
    Public Property RodapePublicidadeJALNEVAN As String
    Public Property EnderecoDaEmpresa As String
    Public Property DadoTelefonico As String
    Public Property EmailDaEmpresa As String
    Public Property InfoCertificadoAGT As String
    Public Property LegendaModoDeUso As String
    Public Property CabecalhoDoRelatorio As String


    Public Property AnoFiscal As Integer

    Public Property ValorCustoMateriais As Double
    Public Property ValorCustoServicos As Double
    Public Property ValorCustoMaoDeObra As Double
    Public Property ValorCustoTotal As Double
  
    Public Property TaxaDeExecussao As Double
    Public Property TaxaDeExecussaoTexto As String

    Public Property CodigoCategoriaProjecto As String
    Public Property NomeCategoriaProj As String
    Public Property CodigoProjecto As String
    Public Property DesignacaoProjecto As String
    Public Property CodigoCliente As String
    Public Property NomeCliente As String
    Public Property NomeCidade As String
    Public Property NomeMunicipio As String
    Public Property NomeProvincia As String
    Public Property ResponsavelDoProjecto As String
    Public Property EstadoDoProjecto As String
    Public Property DataHoraEntrada As String
    Public Property DataHoraEntrega As String
    Public Property DataHoraPrevista As String
    Public Property EnderecoProjecto As String

    Public Property PeriodoDoRelatorio As String
    ''' <summary>
    ''' Set only by the constructor and handed on to every row object created in the loop; the query
    ''' itself connects with the global connection string instead.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String)

        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    'Listar o projecto com o CodigoProjecto indicado
    Function LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO(ByVal CodiProj50 As String) As List(Of ProjectoFichaRELATORIO01)

        ' The connection is opened before the reader is created and must stay open while the loop
        ' calls other lookups, since the reader streams rows from it.
        Dim Connection8 As New OleDbConnection
        Dim Command49 As New OleDbCommand
        Connection8.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Connection8.Open()
        Dim Condicao5 As String = "CodigoProjecto = ?"

        Dim Campos25, Campos26, Campos27, Campos28, Campos29, Campos30, ConstructorDeComando129, Comando48 As String


        ' Each fragment ends with a comma except the last, so plain concatenation yields a valid
        ' column list; the reader indexes below (0 to 19) depend on this exact column order.
        Campos25 = "CodigoCategoriaProjecto, CodigoProjecto, Designacao, CodigoProvincia,"
        Campos26 = "CodigoMunicipio, EnderecoDetalhado, EstadoDoProjecto, cdate(DataRegisto), cdate(DataHoraEntrada),"
        Campos27 = "cdate(DataHoraPrevista), cdate(DataHoraEntrega), CodigoFuncionario, CodigoCliente,"
        Campos28 = "PrecoDoProjecto, Comentario, CodigoVendaServicoProF, CodigoVendaServicoReal,"
        Campos29 = "UsuarioMesmo, TaxaDeExecussao, TipoDeEmissao"
        Campos30 = ""

        ConstructorDeComando129 = Campos25 & Campos26 & Campos27 & Campos28 & Campos29 & Campos30
        ' The WHERE clause uses a positional "?" placeholder, so the value comes from the
        ' parameter added below rather than from string concatenation.
        Comando48 = "SELECT " & ConstructorDeComando129 & " FROM tb14ProJectosDeCC WHERE " & Condicao5 & ""

        Command49.CommandText = Comando48
        Command49.CommandType = CommandType.Text
        Command49.Connection = Connection8
        ' OleDb binds parameters by position, not name; a Nothing code is sent as an empty string,
        ' which matches only rows whose project code is empty.
        Command49.Parameters.AddWithValue("?", If(CodiProj50, ""))
        Dim Leitor47 As OleDbDataReader = Command49.ExecuteReader
        ' The Finally closes both reader and connection even when a lookup inside the loop throws,
        ' and also runs after the Return.
        Try
        Dim Lista_de_Funcionarios_a_retornar15 As New List(Of ProjectoFichaRELATORIO01)

        Dim Contador8 As Integer = 0
        Dim CodigoDaProvincia, CodigoDoMunicipio, CodigoDaCliente, CodigoFunciionario As String
        Dim CodigoUsuario As String
        Dim DataDoRegisto As Date

        ' Yields one report row per matching record; if no project matches, the loop never runs
        ' and an empty list is returned.
        While Leitor47.Read

            ' The counter starts at 0 and is incremented before use, so the first row gets ordinal
            ' 1 and the second gets 2, each formatted with a length of 3.
            Contador8 += 1
            'inicializando o objecto
            Dim o As New ProjectoFichaRELATORIO01(String_de_conexao_local80)

            'Inicializando as propiedades 
            o.NumeroOrdem = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador8, 3)
            ' Columns assigned directly to String or Date need a non-null value, since converting
            ' DBNull this way throws an InvalidCastException.
            o.CodigoCategoriaProjecto = Leitor47(0)
            o.CodigoProjecto = Leitor47(1)
            o.DesignacaoProjecto = Leitor47(2)
            CodigoDaProvincia = Leitor47(3)
            CodigoDoMunicipio = Leitor47(4)
            o.EnderecoProjecto = Leitor47(5)
            o.EstadoDoProjecto = Leitor47(6)
            ' Column 7 comes from cdate(DataRegisto) in the SELECT, so the database returns a date
            ' value for the Date variable.
            DataDoRegisto = Leitor47(7)
            o.DataHoraEntrada = Leitor47(8)
            o.DataHoraPrevista = Leitor47(9)
            o.DataHoraEntrega = Leitor47(10)
            CodigoFunciionario = Leitor47(11)
            o.CodigoCliente = Leitor47(12)
            Dim CodigoVendaSige As String = Leitor47(13)
            ' Convert.ToString turns DBNull into an empty string, so these columns may be null
            ' without failing the row.
            Dim CodigoVendaAgT As String = Convert.ToString(Leitor47(14))
            Dim CodigoDaVendaMecanica As String = Convert.ToString(Leitor47(15))
            Dim CodigoDaVendaReparacao As String = Convert.ToString(Leitor47(16))
            ' Index 17 is UsuarioMesmo, 18 is TaxaDeExecussao and 19 is TipoDeEmissao, following
            ' the column order built above.
            o.NomeDeUsuario = Leitor47(17)
            o.TaxaDeExecussao = Leitor47(18)
            CodigoUsuario = Leitor47(19)


            'buscando o nome do funcionario
            Dim Funcionario6 As New Lanrobex.Funcionario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            ' Each lookup below runs its own query per row through the global connection string
            ' while this reader is still open.
            o.ResponsavelDoProjecto = Funcionario6.BUSCAR_NOME_DE_UM_FUNCIONARIO_por_codigo_funcionario(CodigoFunciionario)

            'buscando o nome da Categoria do projecto
            Dim Categoria As New Lanrobex.CategoriaProjecto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            o.NomeCategoriaProj = Categoria.BUSCAR_NOME_DE_CATEGORIA(o.CodigoCategoriaProjecto)

            'Buscando o Custo do projecto
            Dim detalhe4 As New VendasDetalhesCalcula(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, o.CodigoVendaServicoSige)
            Dim Valor_do_IVA As Double = detalhe4.Valor_Total_do_IVA

            'definindo o nome do cliente
            Dim Client As New Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Cliente")
            o.NomeCliente = Client.BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO(o.CodigoCliente)

            'definindo o nome do municipio
            Dim Municipio As New Municipio(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim UmMunicipio As New Municipio(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            ' BUSCAR returns the municipality object that replaces the fresh instance; its
            ' Designacao fills both the municipality and the city names.
            UmMunicipio = Municipio.BUSCAR(CodigoDoMunicipio)
            o.NomeMunicipio = UmMunicipio.Designacao

            'definindo o nome da cidade
            o.NomeCidade = UmMunicipio.Designacao


            'Buscando o Material e todos os outros custos da venda
            Dim VenMEca As New VendaServicoMecanico013PROF(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim DadosDoDetalheVM As New VendaServicoMecanico013PROF(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            ' Index 15 (CodigoVendaServicoProF) is used as the sale code; the returned sale
            ' supplies the material, other service, labour and total cost figures.
            DadosDoDetalheVM = VenMEca.BUSCAR_UMA_VENDA1(CodigoDaVendaMecanica)

            o.ValorCustoMateriais = DadosDoDetalheVM.Valor_das_pecas
            o.ValorCustoServicos = DadosDoDetalheVM.Valor_dos_outros_servicos
            o.ValorCustoMaoDeObra = DadosDoDetalheVM.Valor_Mao_de_Obra
            o.ValorCustoTotal = DadosDoDetalheVM.Valor_do_Orcamento_total



            'definindo a taxa de execução
            o.TaxaDeExecussaoTexto = COLOCAR_NO_FORMATO_CLIENTE(o.TaxaDeExecussao, True, "%", 4)

            '''''''definindo algunas propriedades com dados bancarios

            'inicializando algunas Variaveis para buscar a informacao da empresa
            Dim NifDaEmpresa As String = ""
            Dim EmailEmpresa As String = ""
            Dim EnderecoEmpresa As String = ""
            Dim NomeEmpresa As String = ""
            Dim FotoDaEmpresa As String = ""
            Dim FotoDeFundo As String = ""
            Dim LegendaDeModoDeUSo As String = ""
            Dim DadosTelefonicosEmpresa As String = ""
            Dim InfoBancaria As String = ""

            ' The mode name is upper-cased before comparing, so any casing of "formação" selects
            ' the developer's details and the startup folder logo instead of the company's own
            ' data and bank accounts.
            If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO" Then
                LegendaDeModoDeUSo = AGORAMEMOLocal.Mensagem_de_Modo_de_uso
                NifDaEmpresa = programador.NIF_Desenvolvedor
                EmailEmpresa = programador.Correio_Electronico
                DadosTelefonicosEmpresa = programador.Cont_Telefonicos
                EnderecoEmpresa = programador.Endereco
                NomeEmpresa = UCase(programador.Nome_da_empresa_produtora)
                FotoDaEmpresa = System.Windows.Forms.Application.StartupPath & "/Logonata.png"
                FotoDeFundo = System.Windows.Forms.Application.StartupPath & "/Logonata.png"
                InfoBancaria = programador.Informacao_bancaria
            Else
                LegendaDeModoDeUSo = ""
                NifDaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
                EmailEmpresa = NAVEGANDO.NÓS_SOMOS.Email
                DadosTelefonicosEmpresa = NAVEGANDO.NÓS_SOMOS.Telefones
                EnderecoEmpresa = NAVEGANDO.NÓS_SOMOS.Sede
                NomeEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
                FotoDaEmpresa = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
                FotoDeFundo = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Fundo.png"
                'o objecto q controla as contas bancarias
                Dim Bancos444 As New ContaBancariaINF(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                Bancos444 = NAVEGANDO.NÓS_GOSTAMOS.DE_BANCOS
                InfoBancaria = Bancos444.DadosDasContas
            End If

            o.LegendaModoDeUso = LegendaDeModoDeUSo
            o.NIFDaEmpresa = NifDaEmpresa
            o.EmailDaEmpresa = EmailEmpresa
            o.DadoTelefonico = DadosTelefonicosEmpresa
            o.EnderecoDaEmpresa = EnderecoEmpresa

            ' Each header part except the telephone ends with a new line, so the header has four
            ' lines; UCase then upper-cases labels and values alike.
            Dim nif_nome_cabecalho As String = "NIF: " & o.NIFDaEmpresa & vbNewLine
            Dim endereco_sede_cabecalho As String = "ENDEREÇO: " & o.EnderecoDaEmpresa & vbNewLine
            Dim Email_cabecalho As String = "EMAIL: " & o.EmailDaEmpresa & vbNewLine
            Dim Dados_cabecalho As String = "TELEFONE: " & o.DadoTelefonico

            o.CabecalhoDoRelatorio = UCase(nif_nome_cabecalho & endereco_sede_cabecalho & Email_cabecalho & Dados_cabecalho)
            o.RodapePublicidadeJALNEVAN = programador.DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN
            o.InfoCertificadoAGT = programador.DEFINIR_INFO_CERTIFICADO_AGT("")
            o.NomeDaEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            o.CaminhoLogo1 = VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_completo_da_foto_do_Logotipo
            o.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            o.NomeDoUsuario = "xxxxxxxxxxxxxxxxxxxx"
            o.NomeDoResponsavel = o.NomeDoUsuario
            ' Runs after the header is built, so the header keeps the mode-dependent NIF while
            ' this property ends with the company's own taxpayer number.
            o.NIFDaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            o.TelefoneEmpresa = NAVEGANDO.NÓS_SOMOS.Telefones
            o.TituloDoRelatorio = "FICHA DE REGISTO DE PROJECTO"
            o.ActividadeDaEmpresa = NAVEGANDO.NÓS_SOMOS.ActividadeDaEmpresa
            ' The day is passed with a length of 2 and the month number is turned into a name,
            ' giving text of the form "<PROVINCE>, AOS <day> DE <month name> DE <year>" from the
            ' current clock.
            Dim DiaDaActualizaao As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim NomeDeMes333 As String = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            o.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.Provincia) & ", AOS " & DiaDaActualizaao & " DE " & NomeDeMes333 & " DE " & Now.Year



            ' Each fully filled row is added in reader order, so the list order follows the order
            ' the database returns the records.
            Lista_de_Funcionarios_a_retornar15.Add(o)

        End While

        Return Lista_de_Funcionarios_a_retornar15
        Finally
            ' Closing the reader before the connection releases the result set first; both run
            ' whether the loop finished or threw.
            Leitor47.Close()
            Connection8.Close()
        End Try
    End Function

End Class
