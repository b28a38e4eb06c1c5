' Builds the rows of a detailed project report, where each ProjectoServicosGastosRE01 object is
' one service line of a project's sale and also carries that report's header, footer totals and
' signature text. The listing function first resolves the project to its sale code. It then reads
' that sale's service lines from tb011DetalheServicosRealizadosProF over OleDb, works out a
' discounted, tax-inclusive price for each line, and copies company data from NAVEGANDO.NÓS_SOMOS
' onto every row. The connection string given to the constructor is passed on to each row object
' and to the totals calculator, while the query itself uses the global connection string.
Imports Torvalor

Public Class ProjectoServicosGastosRE01
    ''' <summary>
    ''' Position of the line in the returned list, taken from a counter that starts at 1 and
    ''' formatted to length 3.
    ''' </summary>
    Public Property NumeroOrdem As String
    Public Property CodigoVendaServicoSige As String
    Public Property CodigoVendaServicoAGT As String
    Public Property NomeDaEmpresa As String
    Public Property DataDaVenda As String
    Public Property PeriodoDoRelatorio As String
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

    ''' <summary>
    ''' Raw unit price read from the detail table; the discounted, tax-inclusive figure exists only
    ''' as PrecoUnitarioTexto.
    ''' </summary>
    Public Property PrecoUnitario As Double
    Public Property PrecoUnitarioTexto As String

    Public Property Quantidade As Double
    ''' <summary>
    ''' Tax-inclusive unit price after discount, multiplied by Quantidade.
    ''' </summary>
    Public Property PrecoTotal As Double
    Public Property PrecoTotalTexto As String

    Public Property TotalPecasTexto As String
    Public Property TotalServicosTexto As String
    Public Property TotalMaoDeObraTexto As String
    Public Property TotalaPagarTexto As String
    Public Property NomeDoServico As String

    Public Property CodigoCategoriaProjecto As String
    Public Property NomeCategoriaProj As String
    Public Property CodigoProjecto As String


    'VARIAVEIS DO PROJECTO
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
    Public Property MaoDeObra As String

    ''' <summary>
    ''' Kept from the constructor and handed to every row object and to the totals calculator; the
    ''' detail query below does not use it.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub


    ''' <summary>
    ''' Returns one row per service line of the sale linked to the given project code, whatever the
    ''' name says about users or periods; no filtering by user or date happens here.
    ''' </summary>
    Function LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO(ByVal CodigoProjecto50 As String) As List(Of ProjectoServicosGastosRE01)

        Dim ServicoTOTALIZADOR123456 As New Lanrobex.Projecto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        Dim Objecto_de_conexao_local As System.Data.OleDb.OleDbConnection
        Dim Objecto_de_comando_local As System.Data.OleDb.OleDbCommand
        Dim Sql_local As String

        Dim Projecto_Bloco As New Lanrobex.Projecto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The project's CodigoVendaProf is the key for both the detail query and the footer
        ' totals, so the lookup must happen before either.
        Projecto_Bloco = ServicoTOTALIZADOR123456.BUSCAR_UM_SERVICO_POR_CODIGO(CodigoProjecto50)
        Dim CodigoDaOperacao As String = Projecto_Bloco.CodigoVendaProf

        Objecto_de_conexao_local = New System.Data.OleDb.OleDbConnection
        Objecto_de_comando_local = New System.Data.OleDb.OleDbCommand


        'ABRIR CONEXAO
        Objecto_de_conexao_local.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Dim _listaVendaDirecta As New List(Of ProjectoServicosGastosRE01)

        ' Opened outside the Try, so a failed Open propagates without reaching the Finally; once
        ' open, the Finally always closes it.
        Objecto_de_conexao_local.Open()
        Try


        ' OleDb binds parameters by position, so the single ? is filled by the one parameter added
        ' below and its name is not matched.
        Dim CondicaoSql01 As String = "CodigoVendaServico" & " = ?"
        Dim CamposDaLinha01 As String = "CodigoServico, PrecoUnitario,"
        Dim CamposDaLinha02 As String = "Quantidade, ImpostoDeConsumo, TaxaDoImpostoDeConsumo, DataRegistoDiario,"
        Dim CamposDaLinha03 As String = "DesignacaoDoServico, ValorDesconto, NomeUnidadeProduto,"
        Dim CamposDaLinha04 As String = "DescontoComercial, TempoDeGarantia"
        Dim CamposDaLinha05 As String = CamposDaLinha01 & CamposDaLinha02 & CamposDaLinha03 & CamposDaLinha04

        Sql_local = "SELECT " & CamposDaLinha05 & " FROM tb011DetalheServicosRealizadosProF WHERE " & CondicaoSql01 & ""
        Objecto_de_comando_local.CommandText = Sql_local
        Objecto_de_comando_local.CommandType = CommandType.Text
        Objecto_de_comando_local.Connection = Objecto_de_conexao_local
        ' A missing sale code is sent as an empty string rather than Nothing, which would leave
        ' the parameter without a usable value.
        Objecto_de_comando_local.Parameters.AddWithValue("@CodigoVendaServico", If(CodigoDaOperacao, ""))

        ' Column positions in the SELECT list above; reordering CamposDaLinha01..04 changes what
        ' every Item(n) below reads.
        Const CodigodoServicoAqui80 As Integer = 0
        Const PrecoUnitarioAqui00 As Integer = 1
        Const Quantidadee80 As Integer = 2
        Const Iva90 As Integer = 3
        Const IvaTaxa80 As Integer = 4
        Const DataDelinha00 As Integer = 5
        Const Designacao01 As Integer = 6
        Const DESCONTO00 As Integer = 7
        Const NomeDaUnidade80 As Integer = 8
        Const ValorDescoto99 As Integer = 9
        Const TempoDeGarantia90 As Integer = 10

        Using Leitor_dos_dados As System.Data.OleDb.OleDbDataReader = Objecto_de_comando_local.ExecuteReader

        Dim contador01 As Integer = 0

        While Leitor_dos_dados.Read

            ' Incremented before use, so the first row gets 1.
            contador01 += 1

            Dim ProductoVendido As New ProjectoServicosGastosRE01(String_de_conexao_local80)


            ProductoVendido.NumeroOrdem = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contador01, 3)

            'Variaveis storadas em numero
            Dim PrecoUnitario As Double
            Dim Quant10 As Double
            'end variaveis

            Dim CodigoDoServico As String = Leitor_dos_dados.Item(0)

            Dim IMPOSTODECONSUMO10 As String
            Dim TaxaIVA10 As String
            Dim inteiro10 As Integer

            ' Item returns Object and is converted implicitly; a DBNull in any column read here
            ' makes the conversion throw, and the Finally closes the connection with no list
            ' returned.
            ProductoVendido.PrecoUnitario = Leitor_dos_dados.Item(PrecoUnitarioAqui00)
            ProductoVendido.Quantidade = Leitor_dos_dados.Item(Quantidadee80)
            IMPOSTODECONSUMO10 = Leitor_dos_dados.Item(3)
            TaxaIVA10 = Leitor_dos_dados.Item(4)
            ProductoVendido.DataDaVenda = Leitor_dos_dados.Item(5)
            ProductoVendido.NomeDoServico = Leitor_dos_dados.Item(6)
            ' Position 7 is ValorDesconto; it is read into a local here and is not copied onto the
            ' row.
            PrecoUnitario = Leitor_dos_dados.Item(7)
            Dim Tipo_de_unidade_aqui108 As String = Leitor_dos_dados.Item(8)
            ' Position 9 is DescontoComercial, so Quant10 holds the commercial discount per unit,
            ' not a quantity.
            Quant10 = Leitor_dos_dados.Item(9)
            inteiro10 = Leitor_dos_dados.Item(10)
            Dim PrecoU04 As Double
            ' Discount is subtracted before tax, e.g. price 1000 minus discount 100 gives 900.
            PrecoU04 = ProductoVendido.PrecoUnitario - Quant10
            Dim temp_selecrca As Double
            ' Tax is applied to the discounted price: with a rate of 14, 900 + 900 × 0.14 = 1026,
            ' and with Quantidade 2 the total below is 2052.
            temp_selecrca = PrecoU04 + (PrecoU04 * (CDbl(TaxaIVA10) / 100))

            ProductoVendido.PrecoTotal = temp_selecrca * ProductoVendido.Quantidade
            ' Both price texts go through the same formatting helper with "AOA" as the currency
            ' argument, so unit and total print alike.
            ProductoVendido.PrecoUnitarioTexto = COLOCAR_NO_FORMATO_CLIENTE(temp_selecrca, False, "AOA", 4)
            ProductoVendido.PrecoTotalTexto = COLOCAR_NO_FORMATO_CLIENTE(ProductoVendido.PrecoTotal, False, "AOA", 4)

            'PRONTO CALCULAR OS SUBTOTAIS PARA COLOCAR NO RODAPE
            Dim CCCR As New Lanrobex.VendaServicoPRODUTIZADOPROF(String_de_conexao_local80)
            ' Called with the same operation code for every row, so the footer totals describe the
            ' whole sale rather than this line and are fetched again on each iteration.
            Dim RRRR001 As Lanrobex.ServicoTOTALIZADOR = CCCR.TOTALIZAR_TUDO1(CodigoDaOperacao)

            ProductoVendido.TotalPecasTexto = COLOCAR_NO_FORMATO_CLIENTE(RRRR001.ValorPecas, False, "AOA", 4)
            ProductoVendido.TotalServicosTexto = COLOCAR_NO_FORMATO_CLIENTE(RRRR001.ValorServicos, False, "AOA", 4)
            ProductoVendido.TotalMaoDeObraTexto = COLOCAR_NO_FORMATO_CLIENTE(RRRR001.ValorMaoDeObra, False, "AOA", 4)
            ProductoVendido.TotalaPagarTexto = COLOCAR_NO_FORMATO_CLIENTE(RRRR001.Total_a_pagar, False, "AOA", 4)


            ' The user name comes from the shared USER_NAME value, not from the query.
            ProductoVendido.NomeDeUsuario = USER_NAME
            ProductoVendido.CodigoProjecto = Projecto_Bloco.Codigo_Projecto
            ProductoVendido.NomeCliente = Projecto_Bloco.NomeCliente
            ProductoVendido.DesignacaoProjecto = Projecto_Bloco.Designacao
            'PRONTO CONFECCIONAR O CABECALHO DO RELATORIO AQUI

            Dim Temp_NumeroContribuinte As String = ""
            Dim Temp_EnderecoEmpresa As String = ""
            Dim temp_nomeNaempresaNatela As String = ""
            Dim temp_caminho_logo1 As String = ""
            Dim temp_FotoFundo1 As String = ""
            Dim Temp_TelefoneEmpresa As String = ""
            Dim temp_EmailDaEmpresa As String = ""
            Dim Temp_ModoDeUso As String = ""
            Dim temp_contasBancarias As String = ""

            'INICIANDO OS DADOS DA FACTURACAO
            Temp_NumeroContribuinte = NAVEGANDO.NÓS_SOMOS.Contribuinte
            temp_EmailDaEmpresa = NAVEGANDO.NÓS_SOMOS.Email
            Temp_TelefoneEmpresa = NAVEGANDO.NÓS_SOMOS.Telefones
            Temp_EnderecoEmpresa = NAVEGANDO.NÓS_SOMOS.Sede

            'PREENCHER NA VARIAVE LOCAL QUE ESTA NO CIMO
            temp_nomeNaempresaNatela = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            temp_caminho_logo1 = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            temp_FotoFundo1 = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Fundo.png"
            'END DO PREENCHIMENTO

            'INFORMACOES BANCARIAS DA PRESENTE EMPRESA
            Dim oBancoEmUso As New Lanrobex.ContaBancariaINF(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            ' The freshly constructed bank object is replaced by the shared instance from
            ' NAVEGANDO.NÓS_GOSTAMOS.
            oBancoEmUso = NAVEGANDO.NÓS_GOSTAMOS.DE_BANCOS
            temp_contasBancarias = oBancoEmUso.DadosDasContas

            ' Temp_ModoDeUso is never assigned after its empty initial value, so this legend is
            ' always an empty string.
            ProductoVendido.LegendaModoDeUso = Temp_ModoDeUso
            ProductoVendido.NIFDaEmpresa = Temp_NumeroContribuinte
            ProductoVendido.EmailDaEmpresa = temp_EmailDaEmpresa
            ProductoVendido.DadoTelefonico = Temp_TelefoneEmpresa
            ProductoVendido.EnderecoDaEmpresa = Temp_EnderecoEmpresa


            ' The first three header parts end in CR LF and the telephone part does not, so the
            ' header prints as four lines with no trailing break.
            Dim CABECALHO1RE04 As String = "NIF: " & ProductoVendido.NIFDaEmpresa & "" & Chr(13) & Chr(10)
            Dim CABECALHO2RE04 As String = "ENDEREÇO: " & ProductoVendido.EnderecoDaEmpresa & "" & Chr(13) & Chr(10)
            Dim CABECALHO3RE04 As String = "EMAIL: " & ProductoVendido.EmailDaEmpresa & "" & Chr(13) & Chr(10)
            Dim CABECALHO4RE04 As String = "TELEFONE: " & ProductoVendido.DadoTelefonico


            Dim Cabecalho05RE04 As String = CABECALHO1RE04 & CABECALHO2RE04 & CABECALHO3RE04 & CABECALHO4RE04
            'RE04
            ProductoVendido.CabecalhoDoRelatorio = UCase(Cabecalho05RE04)

            ProductoVendido.RodapePublicidadeJALNEVAN = Lanrobex.programador.DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN(0)
            ProductoVendido.InfoCertificadoAGT = Lanrobex.programador.DEFINIR_INFO_CERTIFICADO_AGT("")


            ProductoVendido.NomeDaEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            ProductoVendido.CaminhoLogo1 = VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_completo_da_foto_do_Logotipo
            ProductoVendido.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            ' NomeDoResponsavel copies this fixed literal on the next line, so both fields print
            ' the same text.
            ProductoVendido.NomeDoUsuario = "xxxxxxxxxxxxxxxxxxxxxxx"
            ProductoVendido.NomeDoResponsavel = ProductoVendido.NomeDoUsuario
            ' Overwrites the NIF assigned earlier from the same source, leaving the value
            ' unchanged.
            ProductoVendido.NIFDaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            ProductoVendido.TelefoneEmpresa = NAVEGANDO.NÓS_SOMOS.Telefones
            ProductoVendido.TituloDoRelatorio = "FICHA DETALHADA DO PROJECTO"
            ProductoVendido.ActividadeDaEmpresa = NAVEGANDO.NÓS_SOMOS.ActividadeDaEmpresa
            ' Day of the current date formatted to length 2; the month comes as a name from
            ' Soldevan.
            Dim temp_dia_agora As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now().Day, 2)
            Dim temp_mes_agora As String = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now().Month)
            ' Produces text such as "LUANDA, AOS 05 DE <month name> DE <year>", using the
            ' company's province upper-cased.
            ProductoVendido.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.Provincia) & ", AOS " & temp_dia_agora & " DE " & temp_mes_agora & " DE " & Now().Year
            _listaVendaDirecta.Add(ProductoVendido)

        End While
        End Using

        Finally
            ' Runs whether reading succeeds or a conversion throws, so the connection never stays
            ' open after the function leaves.
            Objecto_de_conexao_local.Close()
        End Try

        ' Empty when the sale has no detail lines; otherwise ordered as the reader returned them,
        ' with NumeroOrdem matching that order.
        Return _listaVendaDirecta

    End Function


End Class
