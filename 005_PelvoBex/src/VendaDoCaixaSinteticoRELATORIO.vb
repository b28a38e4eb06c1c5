' Builds the rows of a per-user sales summary report for a date range.
' LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_DIA1 reads the distinct usernames that recorded goods or
' service sales in the period. For each one it asks Lanrobex.VendasOuPsDoUsuario for that user's
' totals and fills a new instance of this class with them. Each row also carries formatted running
' totals, header data for the company or for training mode, the period text and a signature line,
' so the list can feed a report directly. The connection string given to the constructor is reused
' for the query and for every row object.
Imports System.Data.OleDb
Imports Lanrobex
Imports Torvalor
Imports Torvalor.UniversalForms

''' <summary>
''' Serves both as the report row and as the builder of the list of rows; every row is created with
''' the same connection string as the instance that built it.
''' </summary>
Public Class VendaDoCaixaSinteticoRELATORIO
    Public Property NumeroOrdem As String
    Public Property ValorAdiantado As Double
    Public Property ValorDaVendaComIC As Double
    Public Property ValorDaVendaLiquido As Double
    Public Property ValorCaixa As Double
    Public Property ValorBanco As Double
    Public Property ValorCliente As Double

    ''' <summary>
    ''' These four hold cumulative totals formatted as text, not the row's own values: each one sums
    ''' the matching numeric field across this row and every row before it in the list.
    ''' </summary>
    Public Property ValorCaixaTexto As String
    Public Property ValorBancoTexto As String
    Public Property ValorClienteTexto As String
    Public Property ValorDaVendaLiquidoTexto As String

    Public Property ImpostoDeConsumo As Double
    Public Property ImpostoDeSelo As Double
    Public Property DescontoDaVenda As Double

    Public Property PeriodoDoRelatorio As String
    ''' <summary>
    ''' Holds the username read from the query, while NomeDoUsuario below receives EU2.NOME_COMPLETO
    ''' instead.
    ''' </summary>
    Public Property NomeDeUsuario As String
    Public Property NomeEmpresa As String
    Public Property NomeDoUsuario As String
    Public Property NomeDoVendedor As String
    Public Property TituloDoRelatorio As String
    Public Property NomeDoResponsavel As String
    Public Property DataAssinatura As String

    Public Property CaminhoLogo1 As String
    Public Property FotoDados As String

    Public Property InfoCertificadoAGT As String

    Public Property LegendaModoDeUso As String

    Public Property CabecalhoDoRelatorio As String
    Public Property AnoFiscal As Integer

    Public Property NIFDaEmpresa As String

    Public Property EnderecoDaEmpresa As String

    Public Property DadoTelefonico As String

    Public Property EmailDaEmpresa As String

    Public Property TaxaDoIC As Double

    Public Property TaxaImpostoDeSelo As Double
    Public Property RodapePublicidadeJALNEVAN As String
    Public Property ApelidoDoIC As String

#Region "ABRIR"
    ''' <summary>
    ''' Stores the connection string used by the listing query, by the per-user totals lookup and by
    ''' each row created in the loop.
    ''' </summary>
    Public Sub New(String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Function LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_DIA1(Actividade_Venda_ou_PS50 As String, Data_Inicio50 As Date, Data_Fim50 As Date, Username50 As String) As List(Of VendaDoCaixaSinteticoRELATORIO)
        Dim Tabela As String = "tb03VendasMercadoria"
        Dim NomeDoCampoPKNaTabela As String = "CodigoVenda"

        ' Any value other than "VENDA", compared without regard to case, selects the services
        ' table and its key name.
        If UCase(Actividade_Venda_ou_PS50) = "VENDA" Then
            Tabela = "tb03VendasMercadoria"
            NomeDoCampoPKNaTabela = "CodigoVenda"
        Else
            Tabela = "tb011VendasServicos"
            NomeDoCampoPKNaTabela = "CodigoVendaServico"
        End If

        Dim VendasOuPsDoUsuario As New Lanrobex.VendasOuPsDoUsuario(String_de_conexao_local80)

        Dim oleDbConnection1 As New OleDbConnection()
        Dim oleDbCommand1 As New OleDbCommand()

        oleDbConnection1.ConnectionString = String_de_conexao_local80
        oleDbConnection1.Open()
        Dim reader As OleDbDataReader = Nothing
        Try

        Dim Condição As String
        Dim Campo_a_Listar As String
        Dim SQL_Statement As String

        Condição = ""
        If UCase(Username50) = "TODOS" Then
            ' The dates are joined into the SQL as text in the current culture's date format and
            ' turned back into dates by CDATE; BETWEEN includes both ends of the range.
            Condição = "CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "')"
        Else
            Condição = "CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "')" & " and Username = ?"
            ' Only this branch adds a parameter, matching the single ? placeholder; a null
            ' username is sent as an empty string.
            oleDbCommand1.Parameters.AddWithValue("@Username", If(Username50, ""))
        End If


        Campo_a_Listar = "Username"
        ' DISTINCT leaves one record per username, so a user with many sales in the range still
        ' yields a single row.
        SQL_Statement = "SELECT distinct " & Campo_a_Listar & " FROM " & Tabela & " WHERE " & Condição & ""

        oleDbCommand1.CommandText = SQL_Statement
        oleDbCommand1.CommandType = CommandType.Text
        oleDbCommand1.Connection = oleDbConnection1

        reader = oleDbCommand1.ExecuteReader()
        Dim VendaLiquido As Double = 0.0
        Dim VendaCaixa As Double = 0.0
        Dim VendaBanco As Double = 0.0
        Dim VendaCliente As Double = 0.0

        Dim Lista As New List(Of VendaDoCaixaSinteticoRELATORIO)

        Dim Contador As Integer = 0

        While reader.Read()
            Dim imr As New VendaDoCaixaSinteticoRELATORIO(String_de_conexao_local80)

            ' Rows are numbered from 1 in read order, and the helper sets the number's text length
            ' to 2.
            Contador = Contador + 1

            imr.NumeroOrdem = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador, 2)
            imr.NomeDeUsuario = reader.GetString(0)

            Dim VendasOuPsDoUsuarioDadosDoRecibo As New Lanrobex.VendasOuPsDoUsuario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim Actividade As String = "Venda"
            ' The totals come from the instance built with this class's connection string,
            ' narrowed to the period and to the username just read.
            VendasOuPsDoUsuarioDadosDoRecibo = VendasOuPsDoUsuario.BUSCAR_VALOR_DA_VENDA_DE_UM_USUARIO_NESTE_PERIODO(Actividade_Venda_ou_PS50, Data_Inicio50, Data_Fim50, imr.NomeDeUsuario)


            imr.ValorDaVendaLiquido = VendasOuPsDoUsuarioDadosDoRecibo.TOTAL_VENDA_LIQUIDO
            imr.ValorDaVendaComIC = VendasOuPsDoUsuarioDadosDoRecibo.TOTAL_VENDA_COM_IVA
            imr.ValorAdiantado = VendasOuPsDoUsuarioDadosDoRecibo.VALOR_ADIANTADO
            imr.ValorCaixa = VendasOuPsDoUsuarioDadosDoRecibo.TOTAL_CAIXA
            imr.ValorBanco = VendasOuPsDoUsuarioDadosDoRecibo.TOTAL_BANCO
            imr.ValorCliente = VendasOuPsDoUsuarioDadosDoRecibo.TOTAL_CLIENTE

            ' The running sale total adds the net value set on this row.
            VendaLiquido = VendaLiquido + imr.ValorDaVendaLiquido
            ' Caixa, banco and cliente accumulate the same way and are never reset inside the
            ' loop.
            VendaCaixa = VendaCaixa + imr.ValorCaixa
            VendaBanco = VendaBanco + imr.ValorBanco
            VendaCliente = VendaCliente + imr.ValorCliente

            ' Formats the cumulative sums, not the row values. With caixa 100 for the first user
            ' and 50 for the second, the first row's text shows 100 and the second shows 150, so
            ' the last row carries the grand totals.
            imr.ValorCaixaTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(VendaCaixa, True, "AOA", 4)
            imr.ValorBancoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(VendaBanco, True, "AOA", 4)
            imr.ValorClienteTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(VendaCliente, True, "AOA", 4)
            imr.ValorDaVendaLiquidoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(VendaLiquido, True, "AOA", 4)

            ' Both taxes are fixed at zero on every row.
            imr.ImpostoDeConsumo = 0.0
            imr.ImpostoDeSelo = 0.0

            imr.RodapePublicidadeJALNEVAN = programador.DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN()
            imr.InfoCertificadoAGT = programador.DEFINIR_INFO_CERTIFICADO_AGT("")
            imr.NomeDoUsuario = EU2.NOME_COMPLETO
            If UCase(Username50) = "TODOS" Then
                imr.NomeDoResponsavel = "Todos"
                imr.NomeDoVendedor = "Todos"
            Else
                Dim NomeCompletoDoUtilizador As String = Utilizador.BUSCAR_NOME_COMPLETO_POR_USERNAME(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, imr.NomeDeUsuario)
                imr.NomeDoResponsavel = NomeCompletoDoUtilizador
                imr.NomeDoVendedor = UCase(NomeCompletoDoUtilizador)
            End If

            Dim NumeroDeIdentificacaoFiscal As String = ""
            Dim Endereco As String = ""
            Dim LogotipoDaEmpresa As String = ""
            Dim NomeDaEmpresa As String = ""
            Dim FundoDaEmpresa As String = ""
            Dim ContasDaEmpresa As String = ""
            Dim DadoTelefonico As String = ""
            Dim Email As String = ""

            Dim LegendaModoDeUso As String = ""

            ' Training mode, compared without regard to case, fills the header with the
            ' programador data, the training legend and a logo from the application folder.
            ' Otherwise the company's own registry data, its photo folder images and the bank
            ' account text are used.
            If UCase(NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO" Then
                LegendaModoDeUso = AGORAMEMOLocal.Mensagem_de_Modo_de_uso
                NumeroDeIdentificacaoFiscal = programador.NIF_Desenvolvedor
                Email = programador.Correio_Electronico

                DadoTelefonico = programador.Cont_Telefonicos
                Endereco = programador.Endereco
                NomeDaEmpresa = UCase(programador.Nome_da_empresa_produtora)
                LogotipoDaEmpresa = Windows.Forms.Application.StartupPath & "/Logonata.png"
                FundoDaEmpresa = Windows.Forms.Application.StartupPath & "/Logonata.png"
                ContasDaEmpresa = programador.Informacao_bancaria
            Else
                LegendaModoDeUso = ""
                NumeroDeIdentificacaoFiscal = NÓS_SOMOS.Contribuinte
                Email = NÓS_SOMOS.Email

                DadoTelefonico = NÓS_SOMOS.Telefones
                Endereco = NÓS_SOMOS.Sede
                NomeDaEmpresa = UCase(NÓS_SOMOS.Designacao)
                LogotipoDaEmpresa = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
                FundoDaEmpresa = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Fundo.png"
                Dim BANCO As New Lanrobex.ContaBancariaINF(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                BANCO = NÓS_GOSTAMOS.DE_BANCOS
                ContasDaEmpresa = BANCO.DadosDasContas
            End If


            imr.LegendaModoDeUso = LegendaModoDeUso
            imr.NIFDaEmpresa = NumeroDeIdentificacaoFiscal
            imr.EmailDaEmpresa = Email
            imr.DadoTelefonico = DadoTelefonico
            imr.EnderecoDaEmpresa = Endereco
            imr.RodapePublicidadeJALNEVAN = programador.DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN()
            imr.InfoCertificadoAGT = programador.DEFINIR_INFO_CERTIFICADO_AGT("")
            ' NomeEmpresa takes NÓS_SOMOS.Designacao in both modes.
            imr.NomeEmpresa = UCase(NÓS_SOMOS.Designacao)

            ' Both image paths come from the connection settings, whichever mode is active.
            imr.CaminhoLogo1 = VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_completo_da_foto_do_Logotipo
            imr.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"


            ' A one-day range shows a single date; otherwise both dates are shown, joined by " -
            ' ".
            If Data_Inicio50 = Data_Fim50 Then
                imr.PeriodoDoRelatorio = Data_Inicio50
            Else
                imr.PeriodoDoRelatorio = Data_Inicio50 & " - " & Data_Fim50
            End If
            Dim PartLin1 As String
            Dim PartLin2 As String
            Dim PartLin3 As String
            Dim PartLin4 As String

            PartLin1 = "NIF: " & imr.NIFDaEmpresa & vbNewLine
            PartLin2 = "ENDEREÇO: " & imr.EnderecoDaEmpresa & vbNewLine
            PartLin3 = "EMAIL: " & imr.EmailDaEmpresa & vbNewLine
            PartLin4 = "TELEFONE: " & imr.DadoTelefonico
            ' The four labelled lines are joined with line breaks and upper-cased as a whole, so
            ' the values appear in capitals as well as the labels.
            imr.CabecalhoDoRelatorio = UCase(PartLin1 & PartLin2 & PartLin3 & PartLin4)
            imr.TituloDoRelatorio = "RELATÓRIO PERIÓDICO DE VENDAS"
            If Data_Inicio50 = Data_Fim50 Then
                imr.PeriodoDoRelatorio = Data_Inicio50
            Else
                imr.PeriodoDoRelatorio = Data_Inicio50 & " - " & Data_Fim50
            End If

            ' The signature date comes from the current clock, not from the report period, and
            ' Soldevan turns the month number into its name.
            Dim DiaFinal As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)

            Dim MesLiteral As String = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            imr.DataAssinatura = UCase(NÓS_SOMOS.Provincia) & ", AOS " & DiaFinal & " DE " & MesLiteral & " DE " & Now.Year

            Lista.Add(imr)

        End While


        ' The Finally block still runs after this Return, so the reader and the connection are
        ' closed before the caller gets the list.
        Return Lista
        Finally
            ' The reader is still Nothing if an error occurs before ExecuteReader returns, hence
            ' the check.
            If reader IsNot Nothing Then reader.Close()
            oleDbConnection1.Close()
        End Try
    End Function

#End Region

#Region "FECHAR"
    ''' <summary>
    ''' Set only by the constructor and shared by the query, the totals lookup and every row object
    ''' this instance creates.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
#End Region


End Class
