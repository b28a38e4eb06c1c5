' Builds a detailed cash-sales report as a list of objects of this same class, one per sale, each
' also carrying the header, footer and total fields the report layout reads.
' BUSCAR_DE_UMA_ACTIVIDADE queries either the goods or the services sales table over a date range,
' optionally for one user, and turns each record into a row with derived amounts and company
' details. LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO_NOVO calls it once or twice, appends
' services after products, renumbers the rows and writes cumulative totals and balances into each
' row. Rows are plain data once built; no method reads them back from the database.
Imports System.Data.OleDb

''' <summary>
''' Each instance is one report row, and the same type also hosts the query methods, so an instance
''' built only with a connection string is used to run them.
''' </summary>
Public Class VendaDoCaixaDetalhadoRELATORIO


    Public Property NumeroOrdem As String
    Public Property CodigoVendaSige As String

    Public Property CodigoVendaAGT As String

    Public Property NomeDaEmpresa As String
    Public Property CodigoCliente As String


    Public Property NomeCliente As String

    ''' <summary>
    ''' Set to the net amount times the stamp-duty percentage over 100, the same percentage that
    ''' ImpostoSelo uses.
    ''' </summary>
    Public Property ValorDoIC As Double

    ''' <summary>
    ''' Percentage copied from NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.A1_Imposto_de_Selo; it is divided by
    ''' 100 wherever it is applied.
    ''' </summary>
    Public Property TaxaImpostoSelo As Double

    Public Property TaxaImpostoSeloTexto As Double

    ''' <summary>
    ''' Raw EstadoDoDocumento value from the table; "A", in either case, marks the sale as
    ''' cancelled.
    ''' </summary>
    Public Property EstadoDoDocumentoPT As String

    Public Property EstadoDoDocumentoAO As String

    Public Property EstaAnuladoEN As Boolean

    ''' <summary>
    ''' Holds a colour name, "Red" or "Black", chosen per row by
    ''' LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO_NOVO.
    ''' </summary>
    Public Property CodDeAnulamento As String

    ''' <summary>
    ''' Both session times come from the cash-session object in the listing method, so every row of
    ''' one report carries the same values.
    ''' </summary>
    Public Property DataHoraAbertura As String

    Public Property DataHoraFecho As String


    Public Property ValorDaVendaSemIVA As Double

    Public Property ValorDoIVA As Double

    ''' <summary>
    ''' ValorVenda minus the commercial discount plus ImpostoDeConsumo.
    ''' </summary>
    Public Property ValorDaVendaComIVA As Double

    Public Property ValorDaVendaComIVATexto As String

    ''' <summary>
    ''' ValorDaVendaComIVA minus the financial discount.
    ''' </summary>
    Public Property ValorDaVendaLiquido As Double

    Public Property ValorDaVendaLiquidoTexto As String

    Public Property ImpostoSelo As Double

    Public Property ImpostoSeloTexto As String

    ''' <summary>
    ''' Together with ValorCaixa and ValorCliente, forced to zero when the sale is cancelled.
    ''' </summary>
    Public Property ValorBanco As Double


    Public Property ValorCaixa As Double

    Public Property ValorBancoTexto As String
    Public Property ValorCaixaTexto As String

    Public Property ValorEmDinheiro As Double


    Public Property ValorCliente As Double


    Public Property ValorClienteTexto As String


    Public Property ValorDescontoCom As Double


    Public Property ValorDescontoFin As Double


    ''' <summary>
    ''' "Produtos" or "Serviços", according to which table the row came from.
    ''' </summary>
    Public Property TipoDeproduto As String


    Public Property DataDaVenda As String

    Public Property PeriodoDoRelatorio As String

    ''' <summary>
    ''' Raw username from the UsuarioMesmo column, used to look up the person's full name.
    ''' </summary>
    Public Property NomeDeUsuario As String


    ''' <summary>
    ''' Full name of that user, shortened by Torvalor.Textos.Abreviar with a limit of 22.
    ''' </summary>
    Public Property NomeDoUsuario As String


    Public Property TituloDoRelatorio As String

    Public Property NomeDoResponsavel As String


    Public Property NomeDoUsuarioActual As String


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
    ''' Each Global field is a total up to and including this row, already formatted as text, so
    ''' only the last row of the list holds the totals for the whole period.
    ''' </summary>
    Public Property GlobalValorCaixa As String
    Public Property GlobalValorVenda As String
    Public Property GlobalValorAnulado As String
    Public Property GlobalValorBanco As String
    Public Property GlobalValorCliente As String
    Public Property GlobalImpostoSelo As String
    Public Property GlobalTaxaImpostoSelo As String

    Public Property GlobalSaldoInicial As String

    Public Property GlobalSaldoDoDia As String


    Public Property GlobalSaldoFinal As String


    Public Property GlobalSaldoPrazo As String


    Public Property CodigoModulo As String
    Public Property NomeModulo As String

    ''' <summary>
    ''' Connection string given to the constructor; BUSCAR_DE_UMA_ACTIVIDADE connects with it and
    ''' passes it to every row it creates.
    ''' </summary>
    Private Property String_de_conexao_local80 As String


    Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Function BUSCAR_DE_UMA_ACTIVIDADE(ByVal Actividade_Venda_ou_PS50 As String, ByVal Data_Inicio50 As Date,
                              ByVal Data_Fim50 As Date, ByVal Username50 As String ) _
                              As List(Of VendaDoCaixaDetalhadoRELATORIO)



        Dim Nome_da_Tabela As String = "tb03VendasMercadoria"
        Dim Actidade_de_que_se_procurou As String = "Nenhum"
        Dim CodigoVendaSige_NOME_DO_CAMPO As String = "CodigoVenda"

        ' The comparison ignores case; "VENDA", "VENDAS" and "VD" select the goods table, and any
        ' other value, including an empty string, selects the services table.
        If UCase(Actividade_Venda_ou_PS50) = "VENDA" Or UCase(Actividade_Venda_ou_PS50) = "VENDAS" Or UCase(Actividade_Venda_ou_PS50) = "VD" Then

            Nome_da_Tabela = "tb03VendasMercadoria"
            Actidade_de_que_se_procurou = "Produtos"

            CodigoVendaSige_NOME_DO_CAMPO = "CodigoVenda"

        Else

            Nome_da_Tabela = "tb011VendasServicos"
            Actidade_de_que_se_procurou = "Serviços"
            CodigoVendaSige_NOME_DO_CAMPO = "CodigoVendaServico"


        End If


        ' The connection is opened before the Try, so if Open throws, the Finally block below does
        ' not run.
        Dim cnn As New OleDbConnection()
        Dim cmd As New OleDbCommand()

        cnn.ConnectionString = String_de_conexao_local80
        cnn.Open()

        Dim dr As OleDbDataReader = Nothing
        Try

        Dim str_condicao As String

        ' When Username50 is Nothing, VB compares it as an empty string, so it takes the filtered
        ' branch and the parameter below receives "".
        If Username50 = "Todos" Then

            ' The dates are joined into the SQL as text made by VB's Date-to-String conversion and
            ' parsed back by Access's CDATE, so both sides depend on the current culture's date
            ' format.
            str_condicao = "CDATE(DataRegistoDiario) " &
                             "BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" &
                             Data_Fim50 & "')"


        Else

            str_condicao = "CDATE(DataRegistoDiario) " &
                             "BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" &
                             Data_Fim50 & "') AND Username = ?"
            ' OleDb binds parameters by position, so this value fills the single "?"; the name
            ' "@Username" plays no part in the binding.
            cmd.Parameters.AddWithValue("@Username", If(Username50, ""))

        End If


        Dim str_primeira_parte As String
        ' The column order here fixes the reader indexes used in the loop: 0 code, 1 client code,
        ' 2 client name, 3 ValorVenda, 4 date, 5 user, 6 to 10 amounts and discounts, 11
        ' ImpostoDeConsumo, 12 state, 13 SAF-T code, 14 CaeNata.
        Str_primeira_parte = "" & CodigoVendaSige_NOME_DO_CAMPO & ", CodigoCliente, NomeCliente, " &
                        "ValorVenda, cdate(DataRegistoDiario),"

        Dim str_segunda_parte As String
        Str_segunda_parte = "UsuarioMesmo, ValorCliente, ValorCaixa, ValorBanco, DescontoComercial," &
                      "DescontoFinanceiro, ImpostoDeConsumo, EstadoDoDocumento, CodigoDoDocumentoNoSaft, CaeNata"


        Dim str_terceira_parte As String

        str_terceira_parte = str_primeira_parte & Str_segunda_parte

        Dim str_JUNTA As String
        str_JUNTA = "SELECT " & str_terceira_parte & " FROM " & Nome_da_Tabela & " WHERE " & str_condicao & ""


        cmd.CommandText = str_JUNTA
        cmd.CommandType = CommandType.Text
        cmd.Connection = cnn

        ' The reader stays open while rows are built, and each row makes further lookups of its
        ' own (IVA details and user name).
        dr = cmd.ExecuteReader

        Dim linha As Integer


        Dim lista As New List(Of VendaDoCaixaDetalhadoRELATORIO)

        linha = 0


        Do While dr.Read

            linha = linha + 1

            Dim caixaVendaIndividual_No_Relatorio As New VendaDoCaixaDetalhadoRELATORIO(String_de_conexao_local80)


            ' Provisional number with length 3; the listing method renumbers across the combined
            ' list.
            caixaVendaIndividual_No_Relatorio.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(linha, 3)
            ' Values are converted implicitly to the property types, and GetDouble requires a
            ' non-null Double column, so a DBNull in any selected column raises an exception and
            ' aborts the whole list.
            caixaVendaIndividual_No_Relatorio.CodigoVendaSige = dr(0)
            caixaVendaIndividual_No_Relatorio.CodigoCliente = dr(1)
            caixaVendaIndividual_No_Relatorio.NomeCliente = dr(2)
            caixaVendaIndividual_No_Relatorio.ValorDaVendaSemIVA = dr.GetDouble(3)
            caixaVendaIndividual_No_Relatorio.DataDaVenda = dr(4)
            caixaVendaIndividual_No_Relatorio.NomeDeUsuario = dr(5)
            caixaVendaIndividual_No_Relatorio.ValorCliente = dr.GetDouble(6)
            caixaVendaIndividual_No_Relatorio.ValorCaixa = dr.GetDouble(7)
            caixaVendaIndividual_No_Relatorio.ValorBanco = dr.GetDouble(8)
            caixaVendaIndividual_No_Relatorio.ValorDescontoCom = dr.GetDouble(9)
            caixaVendaIndividual_No_Relatorio.ValorDescontoFin = dr.GetDouble(10)
            ' The ImpostoDeConsumo column is what ValorDoIVA holds.
            caixaVendaIndividual_No_Relatorio.ValorDoIVA = dr(11)

            Dim Valor_desconto_Total As Double
            Valor_desconto_Total = caixaVendaIndividual_No_Relatorio.ValorDescontoCom +
                                      caixaVendaIndividual_No_Relatorio.ValorDescontoFin

            caixaVendaIndividual_No_Relatorio.EstadoDoDocumentoPT = dr(12)
            caixaVendaIndividual_No_Relatorio.CodigoVendaAGT = dr(13)
            caixaVendaIndividual_No_Relatorio.CodigoModulo = dr(14)

            ' A cancelled sale is recognised only by state "A"; any other state counts as normal.
            caixaVendaIndividual_No_Relatorio.EstaAnuladoEN =
                                UCase(caixaVendaIndividual_No_Relatorio.EstadoDoDocumentoPT) = "A"

            If caixaVendaIndividual_No_Relatorio.EstaAnuladoEN Then

                ' Zeroing happens before the texts and ValorComIva below are computed, so
                ' cancelled rows show zero payment amounts everywhere.
                caixaVendaIndividual_No_Relatorio.ValorCliente = 0
                caixaVendaIndividual_No_Relatorio.ValorCaixa = 0
                caixaVendaIndividual_No_Relatorio.ValorBanco = 0

                caixaVendaIndividual_No_Relatorio.EstadoDoDocumentoAO = "Anulado"
            Else
                caixaVendaIndividual_No_Relatorio.EstadoDoDocumentoAO = "Normal"

            End If

            ' No lookup is made; the module name is the CaeNata code itself.
            caixaVendaIndividual_No_Relatorio.NomeModulo = caixaVendaIndividual_No_Relatorio.CodigoModulo

            ' The Texto fields are formatted with currency "AOA" and the argument 4; the Global
            ' fields later use the same pattern with True instead of False.
            caixaVendaIndividual_No_Relatorio.ValorClienteTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(
                                        caixaVendaIndividual_No_Relatorio.ValorCliente, False, "AOA", 4)
            caixaVendaIndividual_No_Relatorio.ValorCaixaTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(
                                    caixaVendaIndividual_No_Relatorio.ValorCaixa, False, "AOA", 4)
            caixaVendaIndividual_No_Relatorio.ValorBancoTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(
                                        caixaVendaIndividual_No_Relatorio.ValorBanco, False, "AOA", 4)

            caixaVendaIndividual_No_Relatorio.TipoDeproduto = Actidade_de_que_se_procurou


            Dim ValorComIVADepoisDeubtrairCliente As Double

            Dim ValorComIva As Double
            Dim ValorDinheiro As Double


            ValorComIva = caixaVendaIndividual_No_Relatorio.ValorCaixa +
                                            caixaVendaIndividual_No_Relatorio.ValorBanco +
                                                caixaVendaIndividual_No_Relatorio.ValorCliente
            ValorDinheiro = caixaVendaIndividual_No_Relatorio.ValorCaixa +
                                               caixaVendaIndividual_No_Relatorio.ValorBanco

            ValorComIVADepoisDeubtrairCliente = caixaVendaIndividual_No_Relatorio.ValorDaVendaSemIVA -
                                                caixaVendaIndividual_No_Relatorio.ValorDescontoCom

            ' Example: ValorVenda 1000, commercial discount 100 and ImpostoDeConsumo 126 give 1000
            ' - 100 + 126 = 1026.
            caixaVendaIndividual_No_Relatorio.ValorDaVendaComIVA = ValorComIVADepoisDeubtrairCliente +
                                                                   caixaVendaIndividual_No_Relatorio.ValorDoIVA


            caixaVendaIndividual_No_Relatorio.TaxaImpostoSelo = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.A1_Imposto_de_Selo
            caixaVendaIndividual_No_Relatorio.TaxaImpostoSeloTexto = caixaVendaIndividual_No_Relatorio.TaxaImpostoSelo

            ' With the 1026 above and a rate of 1, the stamp duty is 1026 * 0.01 = 10.26.
            caixaVendaIndividual_No_Relatorio.ImpostoSelo = caixaVendaIndividual_No_Relatorio.ValorDaVendaComIVA *
                                                            (caixaVendaIndividual_No_Relatorio.TaxaImpostoSelo / 100)

            ' The duty is computed first and then reset, so a cancelled row always carries 0
            ' however large its sale.
            If caixaVendaIndividual_No_Relatorio.EstaAnuladoEN Then
                caixaVendaIndividual_No_Relatorio.ImpostoSelo = 0
            End If


            caixaVendaIndividual_No_Relatorio.ImpostoSeloTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(
                                       caixaVendaIndividual_No_Relatorio.ImpostoSelo, False, "AOA", 4)
            caixaVendaIndividual_No_Relatorio.ValorEmDinheiro = caixaVendaIndividual_No_Relatorio.ValorCaixa +
                                                                caixaVendaIndividual_No_Relatorio.ValorBanco

            ' Continuing the example, a financial discount of 26 gives a net amount of 1000.
            caixaVendaIndividual_No_Relatorio.ValorDaVendaLiquido = caixaVendaIndividual_No_Relatorio.ValorDaVendaComIVA -
                                                                    caixaVendaIndividual_No_Relatorio.ValorDescontoFin

            caixaVendaIndividual_No_Relatorio.ValorDaVendaLiquidoTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(
                                    caixaVendaIndividual_No_Relatorio.ValorDaVendaLiquido, False, "AOA", 4)


            caixaVendaIndividual_No_Relatorio.ValorDaVendaComIVATexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(
                                    caixaVendaIndividual_No_Relatorio.ValorDaVendaComIVA, False, "AOA", 4)


            ' Reads the rate again from the global setting rather than from TaxaImpostoSelo, and
            ' applies it to the net amount, not to ValorDaVendaComIVA.
            caixaVendaIndividual_No_Relatorio.ValorDoIC = caixaVendaIndividual_No_Relatorio.ValorDaVendaLiquido *
                                           (NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.A1_Imposto_de_Selo / 100)


            Dim Vendas_Calcula As New Lanrobex.VendasDetalhesCalcula(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, caixaVendaIndividual_No_Relatorio.CodigoVendaSige)

            Dim Valor_do_IVA As Double
            Valor_do_IVA = Vendas_Calcula.Valor_Total_do_IVA


            Dim LegendaModoDeUsosvar As String = ""
            Dim NIFDaEmpresavar As String = ""
            Dim SedeDeClientevar As String = ""
            Dim empresaProcessadoravar As String = ""
            Dim FotoDa_Empresa_T1_var As String = ""
            Dim FotodeFundovar As String = ""
            Dim TelefonesDaEmpresavar As String = ""
            Dim EmailDaEmpresavar As String = ""
            Dim DadosDasContas As String = ""

            ' In "FORMAÇÃO" mode the header uses the developer details from Lanrobex.programador
            ' and a logo in the application's startup folder; otherwise it uses the company's own
            ' data.
            If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO" Then
                LegendaModoDeUsosvar = AGORAMEMOLocal.Mensagem_de_Modo_de_uso

                NIFDaEmpresavar = Lanrobex.programador.NIF_Desenvolvedor
                EmailDaEmpresavar = Lanrobex.programador.Correio_Electronico
                TelefonesDaEmpresavar = Lanrobex.programador.Cont_Telefonicos
                SedeDeClientevar = Lanrobex.programador.Endereco
                empresaProcessadoravar = UCase(Lanrobex.programador.Nome_da_empresa_produtora)
                FotoDa_Empresa_T1_var = System.Windows.Forms.Application.StartupPath & "/Logonata.png"
                FotodeFundovar = System.Windows.Forms.Application.StartupPath & "/Logonata.png"
                DadosDasContas = Lanrobex.programador.Informacao_bancaria

            Else
                LegendaModoDeUsosvar = ""
                NIFDaEmpresavar = NAVEGANDO.NÓS_SOMOS.Contribuinte
                EmailDaEmpresavar = NAVEGANDO.NÓS_SOMOS.Email
                TelefonesDaEmpresavar = NAVEGANDO.NÓS_SOMOS.Telefones
                SedeDeClientevar = NAVEGANDO.NÓS_SOMOS.Sede
                empresaProcessadoravar = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
                ' Company images are taken from the configured photo folder, with fixed file names
                ' Logo.png and Fundo.png.
                FotoDa_Empresa_T1_var = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
                FotodeFundovar = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Fundo.png"

                Dim C_B As New Lanrobex.ContaBancariaINF(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                C_B = NAVEGANDO.NÓS_GOSTAMOS.DE_BANCOS
                DadosDasContas = C_B.DadosDasContas

            End If


            ' Only the legend, NIF, email, phone and address are copied into the row; the other
            ' locals of the mode branch are not.
            caixaVendaIndividual_No_Relatorio.LegendaModoDeUso = LegendaModoDeUsosvar


            caixaVendaIndividual_No_Relatorio.NIFDaEmpresa = NIFDaEmpresavar

            caixaVendaIndividual_No_Relatorio.EmailDaEmpresa = EmailDaEmpresavar
            caixaVendaIndividual_No_Relatorio.DadoTelefonico = TelefonesDaEmpresavar
            caixaVendaIndividual_No_Relatorio.EnderecoDaEmpresa = SedeDeClientevar


            Dim _1_NIF_A As String
            Dim _2_ENDERECO_A As String

            Dim _3_EMAIL_A As String
            Dim _4_TELEFONE_A As String

            ' Each part except the telephone ends with a line break, so the header prints as four
            ' lines.
            _1_NIF_A = "NIF: " & caixaVendaIndividual_No_Relatorio.NIFDaEmpresa & vbNewLine
            _2_ENDERECO_A = "ENDEREÇO: " & caixaVendaIndividual_No_Relatorio.EnderecoDaEmpresa & vbNewLine
            _3_EMAIL_A = "EMAIL: " & caixaVendaIndividual_No_Relatorio.EmailDaEmpresa & vbNewLine
            _4_TELEFONE_A = "TELEFONE: " & caixaVendaIndividual_No_Relatorio.DadoTelefonico


            ' The whole header is upper-cased, and it is built before NIFDaEmpresa is reassigned
            ' below, so in training mode the header keeps the developer NIF.
            caixaVendaIndividual_No_Relatorio.CabecalhoDoRelatorio =
            UCase(_1_NIF_A & _2_ENDERECO_A & _3_EMAIL_A & _4_TELEFONE_A)

            caixaVendaIndividual_No_Relatorio.RodapePublicidadeJALNEVAN = Lanrobex.programador.DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN()
            caixaVendaIndividual_No_Relatorio.InfoCertificadoAGT = Lanrobex.programador.DEFINIR_INFO_CERTIFICADO_AGT("")


            ' Always the company designation, even in training mode.
            caixaVendaIndividual_No_Relatorio.NomeDaEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)


            caixaVendaIndividual_No_Relatorio.CaminhoLogo1 = VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_completo_da_foto_do_Logotipo

            caixaVendaIndividual_No_Relatorio.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"


            ' One date when start and end are equal, otherwise "start - end", both converted with
            ' the current culture.
            If Data_Inicio50 = Data_Fim50 Then
                caixaVendaIndividual_No_Relatorio.PeriodoDoRelatorio = Data_Inicio50

            Else

                caixaVendaIndividual_No_Relatorio.PeriodoDoRelatorio = Data_Inicio50 & " - " & Data_Fim50

            End If

            Dim Nome_Completo_pessoa_No_Relatorio As String
            Dim Nome_Curto_pessoa_No_Relatorio As String


            ' One name lookup runs per record, using the global connection string rather than the
            ' instance's own.
            Nome_Completo_pessoa_No_Relatorio =
                               Torvalor.UniversalForms.Utilizador.BUSCAR_NOME_COMPLETO_POR_USERNAME(
                                                       VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, caixaVendaIndividual_No_Relatorio.NomeDeUsuario)

            Nome_Curto_pessoa_No_Relatorio = Torvalor.Textos.Abreviar(Nome_Completo_pessoa_No_Relatorio, 22)

            caixaVendaIndividual_No_Relatorio.NomeDoUsuario = Nome_Curto_pessoa_No_Relatorio
            ' Name of the person currently running the program, as opposed to the user who made
            ' the sale.
            caixaVendaIndividual_No_Relatorio.NomeDoUsuarioActual = EU2.NOME_COMPLETO

            caixaVendaIndividual_No_Relatorio.NomeDoResponsavel = caixaVendaIndividual_No_Relatorio.NomeDoUsuario
            ' Overwrites the mode-dependent NIF set above with the company's NIF.
            caixaVendaIndividual_No_Relatorio.NIFDaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            caixaVendaIndividual_No_Relatorio.TelefoneEmpresa = NAVEGANDO.NÓS_SOMOS.Telefones


            caixaVendaIndividual_No_Relatorio.TituloDoRelatorio = "HISTÓRICO DE VENDAS"
            caixaVendaIndividual_No_Relatorio.ActividadeDaEmpresa = NAVEGANDO.NÓS_SOMOS.ActividadeDaEmpresa

            Dim Dia As String
            Dim Mes As String

            ' Day with length 2 and the month as a name, both taken from the current clock for
            ' each row.
            Dia = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Mes = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)

            ' Produces text of the form "CITY, AOS dd DE month DE yyyy", upper-casing only the
            ' city.
            caixaVendaIndividual_No_Relatorio.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.City) & ", AOS " & Dia & " DE " & Mes & " DE " & Now.Year
            lista.Add(caixaVendaIndividual_No_Relatorio)
        Loop

        Return lista
        Finally
            ' Runs on both a normal return and an exception thrown after Open, closing the reader
            ' before its connection.
            If dr IsNot Nothing Then dr.Close()
            cnn.Close()
        End Try

    End Function

    ''' <summary>
    ''' Builds the final report: picks the activity or activities, joins their rows, renumbers them
    ''' and stamps each row with running totals, balances and a row colour; MundoColorido50 turns on
    ''' red for cancelled rows.
    ''' </summary>
    Public Function LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO_NOVO _
                                 (ByVal IdActividad_VD_PS50 As String, ByVal Data_Inicio50 As Date,
                              ByVal Data_Fim50 As Date,
                              ByVal Username50 As String, ByVal MundoColorido50 As Boolean _
                                ) _
            As List(Of PelvoBex.VendaDoCaixaDetalhadoRELATORIO)

        ' Only when the period is a single day is this replaced by the user's last cash session of
        ' that date; for a longer range the session times come from a freshly constructed
        ' instance.
        Dim c_individ As New Lanrobex.CaixaIndividual(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        Dim c_individ_procura As New Lanrobex.CaixaIndividual(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        If Data_Inicio50 = Data_Fim50 Then
            c_individ = c_individ_procura.BUSCAR_ULTIMA_DE_HOJE_CAIXA_POR_USERNAME_E_DATA1(Username50, Data_Inicio50)

        End If


        Dim lista As New List(Of VendaDoCaixaDetalhadoRELATORIO)

        Dim listaProdutos As New List(Of VendaDoCaixaDetalhadoRELATORIO)
        Dim listaServicos As New List(Of VendaDoCaixaDetalhadoRELATORIO)

        ' Queries run through this instance, so they use the global connection string, not the one
        ' this object was built with.
        Dim vendadomeucaixa As New VendaDoCaixaDetalhadoRELATORIO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        ' Goods only for "VD", "VENDA" or "VENDAS", services only for "PS", "SERVIÇO" or
        ' "SERVIÇOS", both for any other value; case is ignored.
        If UCase(IdActividad_VD_PS50) = "VD" Or UCase(IdActividad_VD_PS50) = "VENDA" Or UCase(IdActividad_VD_PS50) = "VENDAS" Then

            listaProdutos = vendadomeucaixa.BUSCAR_DE_UMA_ACTIVIDADE("VD", Data_Inicio50, Data_Fim50, Username50)

        ElseIf UCase(IdActividad_VD_PS50) = "PS" Or UCase(IdActividad_VD_PS50) = "SERVIÇO" Or UCase(IdActividad_VD_PS50) = "SERVIÇOS" Then

            listaServicos = vendadomeucaixa.BUSCAR_DE_UMA_ACTIVIDADE("PS", Data_Inicio50, Data_Fim50, Username50)

        Else

            listaProdutos = vendadomeucaixa.BUSCAR_DE_UMA_ACTIVIDADE("VD", Data_Inicio50, Data_Fim50, Username50)
            listaServicos = vendadomeucaixa.BUSCAR_DE_UMA_ACTIVIDADE("PS", Data_Inicio50, Data_Fim50, Username50)

        End If

        ' Products always come before services, so numbering and running totals follow that order.
        For Each vend In listaProdutos
            lista.Add(vend)
        Next

        For Each vend In listaServicos
            lista.Add(vend)
        Next


        Dim SALDO_DA_CAIXA_FECHADA As Double

        ' Opening balance of the current cash session, taken from global state whatever user or
        ' dates were asked for.
        SALDO_DA_CAIXA_FECHADA = NAVEGANDO.NÓS_A_MINHA_CAIXA.ValorInicial


        Dim Data_de_Registo_vindo_da_caixa As String = NAVEGANDO.NÓS_A_MINHA_CAIXA.DataHoraRegisto


        Dim Hora_de_fecho_vindo_da_caixa As String = "--:--"


        Dim ValorTOTAL As Double = 0

        'OPERAÇÕES DENTRO DO PERÍODO EM QUESTÃO

        Dim BANCTOTAL As Double = 0
        Dim CAIXATOTAL As Double = 0
        Dim CLIENTETOTAL As Double = 0
        Dim ImpostoSeloTotal As Double = 0

        Dim SALDO_DO_DIA_No_Relatorio As Double = 0


        'OPERAÇÕES DENTRO DO PERÍODO EM QUESTÃO ANULADAS

        Dim ANULADOTOTAL As Double = 0

        Dim listaFinal As New List(Of VendaDoCaixaDetalhadoRELATORIO)

        Dim Antes_linha As Integer = 0

        Dim Carro As VendaDoCaixaDetalhadoRELATORIO

        ' The totals declared above accumulate across iterations, and each row receives the value
        ' reached at its own position.
        For Each Carro In lista
            Antes_linha = Antes_linha + 1

            Dim NovaVendaInserida As New VendaDoCaixaDetalhadoRELATORIO(String_de_conexao_local80)

            ' Class assignment copies the reference, so every change below is made on the row
            ' object already in lista, and listaFinal ends up holding those same objects.
            NovaVendaInserida = Carro

            ' Renumbers 1, 2, 3… over the combined list, replacing the per-activity numbers.
            NovaVendaInserida.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(
                                                 Antes_linha, 3)


            Dim ValorPorsacar As Double
            Dim ValorPorsacarFINAN As Double

            ' ValorPorsacar includes the credit (cliente) amount; ValorPorsacarFINAN counts only
            ' cash and bank, the money actually received.
            ValorPorsacar = Carro.ValorCaixa + Carro.ValorBanco + Carro.ValorCliente
            ValorPorsacarFINAN = Carro.ValorCaixa + Carro.ValorBanco

            NovaVendaInserida.EstaAnuladoEN = Carro.EstaAnuladoEN

            ' Only non-cancelled rows feed the sales, payment and stamp-duty totals and the day's
            ' balance.
            If Not NovaVendaInserida.EstaAnuladoEN Then

                ImpostoSeloTotal = ImpostoSeloTotal + Carro.ImpostoSelo

                CAIXATOTAL = CAIXATOTAL + Carro.ValorCaixa
                BANCTOTAL = BANCTOTAL + Carro.ValorBanco
                CLIENTETOTAL = CLIENTETOTAL + Carro.ValorCliente

                ValorTOTAL = ValorTOTAL + Carro.ValorDaVendaComIVA

                SALDO_DO_DIA_No_Relatorio = SALDO_DO_DIA_No_Relatorio + ValorPorsacarFINAN

                NovaVendaInserida.CodDeAnulamento = "Black"


            Else

                ' Cancelled rows add only to ANULADOTOTAL, using the caixa, banco and cliente
                ' amounts the row carries.
                ANULADOTOTAL = ANULADOTOTAL + ValorPorsacar

                ' When colour is turned off, cancelled rows are marked "Black" like normal ones.
                If MundoColorido50 Then
                    NovaVendaInserida.CodDeAnulamento = "Red"
                Else
                    NovaVendaInserida.CodDeAnulamento = "Black"

                End If

            End If

            NovaVendaInserida.TipoDeproduto = Carro.TipoDeproduto

            NovaVendaInserida.DataHoraAbertura = c_individ.DataHoraRegisto

            NovaVendaInserida.DataHoraFecho = c_individ.DataHoraFechamento

            ' Example: two normal rows with caixa 100 and 50 give GlobalValorCaixa 100 on the
            ' first row and 150 on the second.
            NovaVendaInserida.GlobalValorCaixa = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(CAIXATOTAL, True, "AOA", 4)
            NovaVendaInserida.GlobalValorVenda = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(ValorTOTAL, True, "AOA", 4)

            NovaVendaInserida.GlobalImpostoSelo = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(ImpostoSeloTotal, True, "AOA", 4)
            ' Rate of this row, formatted with "%" instead of a currency.
            NovaVendaInserida.GlobalTaxaImpostoSelo = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(Carro.TaxaImpostoSelo, True, "%", 4)

            NovaVendaInserida.GlobalValorBanco = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(BANCTOTAL, True, "AOA", 4)
            NovaVendaInserida.GlobalValorCliente = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(CLIENTETOTAL, True, "AOA", 4)
            NovaVendaInserida.GlobalValorAnulado = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(ANULADOTOTAL, True, "AOA", 4)

            Dim SaldoDoDIA, SaldoFINAL, SaldoPrazo As Double
            Dim ValorDaVenda_do_dia_vindo_do_grid As Double
            ' Despite its name, SaldoDoDIA holds the session's opening balance.
            SaldoDoDIA = SALDO_DA_CAIXA_FECHADA

            ValorDaVenda_do_dia_vindo_do_grid = SALDO_DO_DIA_No_Relatorio

            ' Example: opening balance 500 and a first row paid 100 in cash and 200 by bank give a
            ' day balance of 300 and a final balance of 800.
            SaldoFINAL = (ValorDaVenda_do_dia_vindo_do_grid + SaldoDoDIA)
            ' The balance on credit is the running total of cliente amounts from non-cancelled
            ' rows.
            SaldoPrazo = CLIENTETOTAL


            NovaVendaInserida.GlobalSaldoInicial = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(SaldoDoDIA, True, "AOA", 4)
            NovaVendaInserida.GlobalSaldoDoDia = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(ValorDaVenda_do_dia_vindo_do_grid, True, "AOA", 4)

            NovaVendaInserida.GlobalSaldoFinal = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(SaldoFINAL, True, "AOA", 4)
            NovaVendaInserida.GlobalSaldoPrazo = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(SaldoPrazo, True, "AOA", 4)
            listaFinal.Add(NovaVendaInserida)


        Next

        ' An empty list comes back when no record matches; no separate totals row is added.
        Return listaFinal

    End Function
    

End Class
