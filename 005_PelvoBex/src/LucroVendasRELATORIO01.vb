' Builds the rows of a sales-profit report, where each instance is one flat row carrying both the
' sale figures and the company, user and footer text the report prints. LISTAR_PRODUTOS reads
' every sale from tb03VendasMercadoria and makes one row per sale. LISTAR_RESUMIDO_SO_UM makes a
' single row from totals supplied by CalculadoraDeLucroDeVendas. Both apply the same profit and
' tax formulas and fill the header fields the same way, so a change to one should be made in the
' other too.
Imports System.Data.OleDb
Imports System.Data.Common
Imports Lanrobex
Imports Torvalor
Public Class LucroVendasRELATORIO01

    Public Property Numeracao As String
    Public Property CodigoVenda As String
    Public Property CodigoVendaAGT As String
    Public Property ValorDaVenda As Double
    Public Property VendaLiquida As Double
    Public Property CustoDasMercadorias As Double
    Public Property DescontoDaVenda As Double
    Public Property ImpostoDeConsumo As Double
    Public Property LucroNaVenda As Double
    Public Property LucroLiquido As Double

    Public Property ImpostoDeSelo As Double
    Public Property ImpostoIndustrial As Double

    Public Property NIF As String
    Public Property ENDERECO As String
    Public Property TELEFONE As String
    Public Property EMAIL As String


#Region "CAMPO DO CABECALHO PARA O RELATORIO"
    ''' <summary>
    ''' These fields get the same values on every row a method returns, so the report can take its
    ''' header and footer from any one row.
    ''' </summary>
    Public Property DadosDaEmpresaParaCabecalho As String
    Public Property NomeDoSenhorUtilizador As String
    Public Property NomeDoGerente As String
    Public Property NomeDeUsuario As String
    Public Property PeriodoDoRelatorio As String
    Public Property NomeEmpresa As String
    Public Property Nome_Funcionario_Atendente As String
    Public Property TITULO_DO_RELATORIO As String
    Public Property NOME_DO_RESPONSAVEL As String
    Public Property DATA_ASSINATURA As String
    Public Property TOTAL_GERAL As Double
    Public Property FotoDados As String
    Public Property RodapePublicidadeJALNEVAN As String
#End Region


    ''' <summary>
    ''' Opens its own connection, reads every sale row into a new instance, and closes the reader
    ''' and connection in Finally whether the loop ends normally or throws.
    ''' </summary>
    Function LISTAR_PRODUTOS() As List(Of LucroVendasRELATORIO01)
        Dim conexao As OleDbConnection = New OleDb.OleDbConnection
        Dim comando As OleDbCommand = New OleDbCommand
        conexao.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ' Open runs before the Try, so if it fails there is no reader or open connection for
        ' Finally to release.
        conexao.Open()
        Dim registro As OleDbDataReader = Nothing
        Try
        Dim campos As String = "V.CodigoVenda, V.ValorVenda, V.DescontoComercial,V.CMV, V.ImpostoDeConsumo, V.CodigoDoDocumentoNoSaft"
        Dim condicao As String = ""
        ' condicao is empty, so the query has no WHERE clause and returns every sale in the table.
        Dim sql As String = "SELECT " & campos & " FROM tb03VendasMercadoria as V" & condicao & ""
        comando.CommandText = sql
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        registro = comando.ExecuteReader
        Dim ValorTotal As Double = 0
        Dim _listaDeProdutos As List(Of LucroVendasRELATORIO01) = New List(Of LucroVendasRELATORIO01)
        ' The counter starts at 0 here but at 1 in LISTAR_RESUMIDO_SO_UM, so the first detail row
        ' is numbered from 0 with length 3.
        Dim i As Integer = 0
        While (registro.Read())
            Dim p As LucroVendasRELATORIO01 = New LucroVendasRELATORIO01
            p.Numeracao = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(i, 3)
            ' The indexes 0 to 5 follow the column order in campos, so reordering campos changes
            ' which value lands in each property. The values are converted implicitly, so a NULL
            ' column makes the assignment throw, and Finally still closes everything.
            p.CodigoVenda = registro.Item(0)
            p.ValorDaVenda = registro.Item(1)
            p.DescontoDaVenda = registro.Item(2)
            p.CustoDasMercadorias = registro.Item(3)
            p.ImpostoDeConsumo = registro.Item(4)
            p.CodigoVendaAGT = registro.Item(5)
            ' Gross profit ignores the discount, and net profit then subtracts it. For example, a
            ' sale of 1000 with cost 600 and discount 50 gives LucroNaVenda 400 and LucroLiquido
            ' 350.
            p.LucroNaVenda = p.ValorDaVenda - p.CustoDasMercadorias
            p.LucroLiquido = p.LucroNaVenda - p.DescontoDaVenda
            '---------CALCULO DOS IMPOSTOS DE LUCRO-------
            Dim ipl_base As Double = p.LucroNaVenda

            ' Both rates are read as percentages. Stamp duty is taken on the sale value, and
            ' industrial tax on the gross profit before the discount. With the sale above and a
            ' rate of 25 for industrial tax, ipl_base 400 gives 100.
            p.ImpostoDeSelo = p.ValorDaVenda * (NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.A1_Imposto_de_Selo / 100)
            p.ImpostoIndustrial = ipl_base * (NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.A2_Imposto_Industrial / 100)
            ' The sale value already excludes the consumption tax, so it is the net revenue. The
            ' discount and stamp duty are not subtracted.
            p.VendaLiquida = p.ValorDaVenda
            p.NIF = NAVEGANDO.NÓS_SOMOS.Contribuinte
            p.EMAIL = NAVEGANDO.NÓS_SOMOS.Email
            p.TELEFONE = NAVEGANDO.NÓS_SOMOS.Telefones
            p.ENDERECO = NAVEGANDO.NÓS_SOMOS.Sede

            Dim NifDaEmpresa As String = "NIF: " & p.NIF & vbNewLine
            Dim EnderecoDaEmpresa As String = "ENDEREÇO: " & p.ENDERECO & vbNewLine
            Dim EmailDaEmpresa As String = "EMAIL: " & p.EMAIL & vbNewLine
            Dim Telefone As String = "TELEFONE: " & p.TELEFONE
            p.DadosDaEmpresaParaCabecalho = NifDaEmpresa & EnderecoDaEmpresa & EmailDaEmpresa & Telefone
            p.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
            p.NomeDeUsuario = EU2.USER_NAME
            p.NOME_DO_RESPONSAVEL = EU2.NOME_COMPLETO
            p.Nome_Funcionario_Atendente = p.NOME_DO_RESPONSAVEL
            p.NomeEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            p.TITULO_DO_RELATORIO = "APURAMENTO DO LUCRO DE VENDAS"
            '--MOLDANDO A DATA DO RODAPE
            Dim GG_NumeroEmString As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim MM_NomeDoMes As String = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            ' This produces text of the form "PROVINCE, AOS <day> DE <month name> DE <year>" from
            ' the current clock, so the date is when the report is built, not when the sales
            ' happened.
            p.DATA_ASSINATURA = UCase(NAVEGANDO.NÓS_SOMOS.Provincia) & ", AOS " & GG_NumeroEmString & " DE " & MM_NomeDoMes & " DE " & Now.Year
            Dim rodap_mensagem As String = "Processado pelo software ANGOGESTÃO, Certificado nº " & NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_NumeroCertificadoAGT & "      www.software.example"
            p.RodapePublicidadeJALNEVAN = rodap_mensagem
            '--- DADOS DO LOGO DA EMPRESA
            Dim pasta = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            ' FotoDados holds only a path built from the configured folder, not image bytes, so
            ' the report must be able to load Logo.png from that location.
            p.FotoDados = pasta
            _listaDeProdutos.Add(p)

            i += 1
        End While
        Return _listaDeProdutos
        Finally
            ' The reader is closed before the connection. It is still Nothing if the failure
            ' happened before ExecuteReader returned, which is why it is checked first.
            If registro IsNot Nothing Then registro.Close()
            conexao.Close()
            conexao.Dispose()
        End Try

    End Function


    ''' <summary>
    ''' Returns a one-element list holding a single summary row for all sales. The totals come from
    ''' the calculator instead of a query in this class, and no connection is opened here.
    ''' </summary>
    Function LISTAR_RESUMIDO_SO_UM() As List(Of LucroVendasRELATORIO01)
        Dim calc_apur_lucro As Lanrobex.CalculadoraDeLucroDeVendas = New CalculadoraDeLucroDeVendas(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        Dim _listaDeProdutos As List(Of LucroVendasRELATORIO01) = New List(Of LucroVendasRELATORIO01)

        Dim i As Integer = 1

        'PARA TODAS AS VENDAS------------------------------------------------------------------------------------------------------------------------------
        Dim p As LucroVendasRELATORIO01 = New LucroVendasRELATORIO01
        p.Numeracao = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(i, 3)
        ' CodigoVendaAGT is never set in this method, so it stays Nothing on the summary row.
        p.CodigoVenda = "tODAS"


        p.ValorDaVenda = calc_apur_lucro.BUSCAR_VENDA_TOTAL_SEM_IVA
        p.DescontoDaVenda = calc_apur_lucro.BUSCAR_TOTAL_DESCONTOS
        p.CustoDasMercadorias = calc_apur_lucro.BUSCAR_CMV
        p.ImpostoDeConsumo = calc_apur_lucro.BUSCAR_IVA
        ' These are the same formulas as in LISTAR_PRODUTOS, applied to the totals. The value of
        ' the sale comes from BUSCAR_VENDA_TOTAL_SEM_IVA, so it already excludes VAT, as in the
        ' detail rows.
        p.LucroNaVenda = p.ValorDaVenda - p.CustoDasMercadorias
        p.LucroLiquido = p.LucroNaVenda - p.DescontoDaVenda

        '---------CALCULO DOS IMPOSTOS DE LUCRO-------
        Dim ipl_base As Double = p.LucroNaVenda
        p.ImpostoDeSelo = p.ValorDaVenda * (NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.A1_Imposto_de_Selo / 100)
        p.ImpostoIndustrial = ipl_base * (NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.A2_Imposto_Industrial / 100)
        p.VendaLiquida = p.ValorDaVenda

        p.NIF = NAVEGANDO.NÓS_SOMOS.Contribuinte
        p.EMAIL = NAVEGANDO.NÓS_SOMOS.Email
        p.TELEFONE = NAVEGANDO.NÓS_SOMOS.Telefones
        p.ENDERECO = NAVEGANDO.NÓS_SOMOS.Sede


        Dim NifDaEmpresa As String = "NIF: " & p.NIF & vbNewLine
        Dim EnderecoDaEmpresa As String = "ENDEREÇO: " & p.ENDERECO & vbNewLine
        Dim EmailDaEmpresa As String = "EMAIL: " & p.EMAIL & vbNewLine
        Dim Telefone As String = "TELEFONE: " & p.TELEFONE
        p.DadosDaEmpresaParaCabecalho = NifDaEmpresa & EnderecoDaEmpresa & EmailDaEmpresa & Telefone

        p.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
        p.NomeDeUsuario = EU2.USER_NAME
        p.NOME_DO_RESPONSAVEL = EU2.NOME_COMPLETO
        p.Nome_Funcionario_Atendente = p.NOME_DO_RESPONSAVEL
        p.NomeEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
        p.TITULO_DO_RELATORIO = "APURAMENTO DO LUCRO DE VENDAS"
        '--MOLDANDO A DATA DO RODAPE
        Dim GG_NumeroEmString As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
        Dim MM_NomeDoMes As String = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
        p.DATA_ASSINATURA = UCase(NAVEGANDO.NÓS_SOMOS.Provincia) & ", AOS " & GG_NumeroEmString & " DE " & MM_NomeDoMes & " DE " & Now.Year
        Dim rodap_mensagem As String = "Processado pelo software ANGOGESTÃO, Certificado nº " & NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_NumeroCertificadoAGT & "    www.software.example"
        p.RodapePublicidadeJALNEVAN = rodap_mensagem

        '--- DADOS DO LOGO DA EMPRESA
        Dim pasta = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
        p.FotoDados = pasta
        _listaDeProdutos.Add(p)


        Return _listaDeProdutos

    End Function
End Class
