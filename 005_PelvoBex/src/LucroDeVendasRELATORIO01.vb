' Builds a sales-profit report for a date range: it opens an OLE DB connection with the string
' given at construction, reads each sale in tb03VendasMercadoria whose registration date falls in
' the range, and turns each row into one report object. Each object holds the sale figures, the
' discounted totals and profit derived from them, and the same header, footer, logo paths, period
' text and signature date. These come from shared global settings, not from the query. The rows
' come back in reader order, numbered from 1.
Imports System.Data.OleDb
Imports Lanrobex
Imports System.Data.sqlclient
Imports Torvalor
Public Class LucroDeVendasRELATORIO01
    Public Property NumeroOrdem As String
    Public Property CodigoVendaSige As String
    Public Property CodigoVendaAGT As String
    Public Property NomeDaEmpresa As String
    Public Property ValorDaVendaBrutaSemIVA As Double
    Public Property ValorDescontoComercial As Double
    Public Property ValorDaVendaDescontadaSemIVA As Double
    Public Property ValorDoIVA As Double
    Public Property ValorDaVendaDescontadaComIVA As Double
    Public Property ValorCMV As Double
    Public Property ValorDoLucro As Double
    Public Property DataDaVenda As String
    Public Property PeriodoDoRelatorio As String
    Public Property NomeDeUsuario As String
    Public Property NomeDoUsuario As String
    Public Property NomeDoGerente As String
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
    ''' Connection string used by the listing method; only the constructor sets it, and each report
    ''' object created in the loop gets the same one.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Both dates are written into the SQL as text by VB's Date-to-String conversion, and the
    ''' database parses them back with CDATE, so both sides must read dates in the same format.
    ''' </summary>
    Public Function LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO(ByVal Data_Inicio50 As Date,
                                                                   ByVal Data_Fim50 As Date) As List(Of LucroDeVendasRELATORIO01)
        Using Ligacao10 As New OleDbConnection
        Dim Comando10 As New OleDbCommand
        Ligacao10.ConnectionString = String_de_conexao_local80
        Ligacao10.Open()


        Dim condicao10 As String


        ' BETWEEN includes both ends, so a one-day report passes the same date twice; a start
        ' later than the end returns no rows and an empty list.
        condicao10 = "CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') " + _
                             "AND CDATE('" & Data_Fim50 & "')"

        Dim Campos10 As String
        ' The reader below takes these columns by position 0 to 7, so changing this order means
        ' changing every index in the loop.
        Campos10 = "CodigoVenda, " +
                   "ValorVenda, " +
                   "cdate(DataRegistoDiario)," +
                    "Username, " +
                   "DescontoComercial, " +
                   "ImpostoDeConsumo, " +
                   "CMV, " +
                   "CodigoDoDocumentoNoSaft"


        Dim sql10 As String = "SELECT " & Campos10 & " FROM tb03VendasMercadoria WHERE " & condicao10 & ""
        Comando10.CommandText = sql10
        Comando10.CommandType = CommandType.Text
        Comando10.Connection = Ligacao10

        Dim CAMPODADOS As List(Of LucroDeVendasRELATORIO01) = New List(Of LucroDeVendasRELATORIO01)
        Using DADOTABELA As OleDbDataReader = Comando10.ExecuteReader()

        Dim ValorVenda, DescontoComercial, VendaTotal As Double
        ValorVenda = 0
        VendaTotal = 0
        DescontoComercial = 0
        Dim indice As Integer
        indice = 0
        Do While DADOTABELA.Read
            ' indice counts the rows read, starting at 1, and is turned into text of width 3 to
            ' give the order number shown on each line.
            indice = indice + 1
            Dim OBT13 As New LucroDeVendasRELATORIO01(String_de_conexao_local80)
            OBT13.NumeroOrdem = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(indice, 3)
            OBT13.CodigoVendaSige = DADOTABELA.Item(0)
            ' Columns 1 and 4 are read with GetDouble, so they must come back as double; the other
            ' columns go through Item and are converted to each property's type.
            OBT13.ValorDaVendaBrutaSemIVA = DADOTABELA.GetDouble(1)
            OBT13.DataDaVenda = DADOTABELA.Item(2)
            OBT13.NomeDeUsuario = DADOTABELA.Item(3)
            OBT13.ValorDescontoComercial = DADOTABELA.GetDouble(4)
            OBT13.ValorDoIVA = DADOTABELA.Item(5)
            OBT13.ValorCMV = DADOTABELA.Item(6)
            OBT13.CodigoVendaAGT = DADOTABELA.Item(7)

            ' Worked example: gross 1000 less discount 100 gives 900 without IVA; adding IVA 126
            ' gives 1026; subtracting CMV 600 from the 900 gives a profit of 300, so tax never
            ' counts as profit.
            OBT13.ValorDaVendaDescontadaSemIVA = OBT13.ValorDaVendaBrutaSemIVA - OBT13.ValorDescontoComercial

            OBT13.ValorDaVendaDescontadaComIVA = OBT13.ValorDaVendaDescontadaSemIVA + OBT13.ValorDoIVA

            OBT13.ValorDoLucro = OBT13.ValorDaVendaDescontadaSemIVA - OBT13.ValorCMV

            'ACERTANDO  DETALHES INTERCAMBIÁVEIS
            Dim VENDA_CALC13 As New VendasDetalhesCalcula(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao,
                                        OBT13.CodigoVendaSige)
            Dim Total_Imposto_consumo As Double = VENDA_CALC13.Valor_Total_do_IVA


            Dim EmailEmpresa, EnderecoEmpresa, DesignacaoEmpresa As String
            Dim LogoMarca, Fundo, InfoBancaria As String
            Dim DadoTelefonia As String
            Dim NIFEmpresa As String
            Dim MensagemTecnica As String
            ' The mode is upper-cased before the comparison, so letter case does not matter. In
            ' that mode the header shows the developer's details and a logo from the startup
            ' folder. Otherwise it shows the company's own data, images from its photo folder and
            ' its bank account details.
            If UCase(NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO" Then
                MensagemTecnica = AGORAMEMOLocal.Mensagem_de_Modo_de_uso
                NIFEmpresa = programador.NIF_Desenvolvedor
                EmailEmpresa = programador.Correio_Electronico
                DadoTelefonia = programador.Cont_Telefonicos
                EnderecoEmpresa = programador.Endereco
                DesignacaoEmpresa = UCase(programador.Nome_da_empresa_produtora)
                LogoMarca = Application.StartupPath & "/Logonata.png"
                Fundo = Application.StartupPath & "/Logonata.png"
                InfoBancaria = programador.Informacao_bancaria
            Else
                MensagemTecnica = ""
                NIFEmpresa = NÓS_SOMOS.Contribuinte
                EmailEmpresa = NÓS_SOMOS.Email
                DadoTelefonia = NÓS_SOMOS.Telefones
                EnderecoEmpresa = NÓS_SOMOS.Sede
                DesignacaoEmpresa = UCase(NÓS_SOMOS.Designacao)
                LogoMarca = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/" & "Logo.png"
                Fundo = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/" & "Fundo.png"
                Dim BANCOS As New ContaBancariaINF(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                BANCOS = NÓS_GOSTAMOS.DE_BANCOS
                InfoBancaria = BANCOS.DadosDasContas
            End If
            OBT13.LegendaModoDeUso = MensagemTecnica
            OBT13.NIFDaEmpresa = NIFEmpresa
            OBT13.EmailDaEmpresa = EmailEmpresa
            OBT13.DadoTelefonico = DadoTelefonia
            OBT13.EnderecoDaEmpresa = EnderecoEmpresa
            ' The four header parts are joined with line breaks and upper-cased as a whole, e.g.
            ' "NIF: 123" on the first line and "TELEFONE: ..." with no break on the last.
            Dim NIF As String = "NIF: " & OBT13.NIFDaEmpresa & vbNewLine
            Dim Endereco As String = "ENDEREÇO: " & OBT13.EnderecoDaEmpresa & vbNewLine
            Dim Email As String = "EMAIL: " & OBT13.EmailDaEmpresa & vbNewLine
            Dim Telefone As String = "TELEFONE: " & OBT13.DadoTelefonico
            OBT13.CabecalhoDoRelatorio = UCase(NIF & Endereco & Email & Telefone)
            OBT13.RodapePublicidadeJALNEVAN = programador.DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN("")
            OBT13.InfoCertificadoAGT = programador.DEFINIR_INFO_CERTIFICADO_AGT("")
            ' The company name always comes from NÓS_SOMOS, even in the mode where the header uses
            ' the developer's details.
            OBT13.NomeDaEmpresa = UCase(NÓS_SOMOS.Designacao)
            OBT13.CaminhoLogo1 = VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_completo_da_foto_do_Logotipo
            OBT13.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/" & "Logo.png"
            ' When the start and end dates are equal the period shows one date; otherwise it shows
            ' "start - end".
            If Data_Inicio50 = Data_Fim50 Then
                OBT13.PeriodoDoRelatorio = Data_Inicio50
            Else
                OBT13.PeriodoDoRelatorio = Data_Inicio50 & " - " & Data_Fim50
            End If
            OBT13.NomeDoUsuario = "xxxxxxxxxxxxxxxxxxxxxxxxxxxxx"
            OBT13.NomeDoResponsavel = OBT13.NomeDoUsuario
            ' This overwrites the NIF set above after the header has been built, so in that mode
            ' the header text and this property can show different numbers.
            OBT13.NIFDaEmpresa = NÓS_SOMOS.Contribuinte
            OBT13.TelefoneEmpresa = NÓS_SOMOS.Telefones
            OBT13.TituloDoRelatorio = "HISTÓRICO DE VENDAS"
            OBT13.ActividadeDaEmpresa = NÓS_SOMOS.ActividadeDaEmpresa
            Dim TIM_1 As String
            ' The signature line takes the province, the current day padded to width 2 and the
            ' month name found from the month number, e.g. "PROVINCE, AOS 05 DE <month> DE
            ' <year>".
            TIM_1 = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim MONT_1 As String = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            OBT13.DataAssinatura = UCase(NÓS_SOMOS.Provincia) & ", AOS " & TIM_1 & " DE " & MONT_1 & " DE " & Now.Year
            CAMPODADOS.Add(OBT13)
        Loop
        End Using
        ' The reader is already closed here; the outer Using also disposes the connection when the
        ' method returns.
        Ligacao10.Close()
        Return CAMPODADOS
        End Using
    End Function



End Class
