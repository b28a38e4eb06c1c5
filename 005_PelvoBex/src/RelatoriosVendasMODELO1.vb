' Builds a sales-history report: LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO1 opens an OleDb
' connection with the string given to the constructor. It reads the sales in tb03VendasMercadoria
' between two dates, optionally for one user, and turns each row into a new
' RelatoriosVendasMODELO1. Each instance carries that sale's figures, the running totals so far
' and the company header data. The class is therefore both the reader and its own row type, and
' the list it returns is meant to be bound as report lines. The totals on a row cover every row
' read up to it, so the last row holds the grand totals.
Imports Torvalor
Imports Lanrobex

Public Class RelatoriosVendasMODELO1


    'Propriedades

    Public Property NumeroOrdem As String
    Public Property CodigoVendaSige As String
    Public Property CodigoVendaAGT As String
    Public Property NomeDaEmpresa As String
    Public Property CodigoCliente As String
    Public Property NomeCliente As String
    Public Property ValorDoIC As Double
    Public Property EstadoDoDocumentoPT As String
    ''' <summary>
    ''' True when the row's EstadoDoDocumento is "A" in either case. It decides whether the sale
    ''' feeds the normal totals or only TotalGeralAnulado.
    ''' </summary>
    Public Property EstaAnuladoEN As Boolean
    ''' <summary>
    ''' Holds the colour name "Black" for a normal sale or "Red" for an annulled one, so the report
    ''' can colour each line.
    ''' </summary>
    Public Property CodDeAnulamento As String

    Public Property ValorDaVendaSemIVA As Double
    Public Property ValorDoIVA As Double
    Public Property ValorDaVendaComIVA As Double
    Public Property ValorDaVendaLiquido As Double
    Public Property ValorBanco As Double
    Public Property ValorCaixa As Double
    Public Property ValorEmDinheiro As Double
    Public Property ValorCliente As Double
    Public Property ValorDescontoCom As Double
    Public Property ValorDescontoFin As Double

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
    ''' These totals are already formatted strings from Converter.COLOCAR_NO_FORMATO_CLIENTE, not
    ''' numbers. They are recomputed on every row, so each row shows the totals up to and including
    ''' itself.
    ''' </summary>
    Public Property TotalGeralCaixa As String
    Public Property TotalGeralVenda As String
    Public Property TotalGeralAnulado As String
    Public Property TotalGeralLiquidado As String
    Public Property TotalGeralBanco As String
    Public Property TotalGeralCliente As String

    ''' <summary>
    ''' Connection string kept from the constructor and passed on to every row instance the listing
    ''' method creates.
    ''' </summary>
    Private Property String_de_conexao_local80 As String


    'Construtor

    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub


    'metodos 


    '*************************************************
    '*************************************************
    '************** LISTAR VENDAS DESTE USUARIO DURANTE UM PERIODO
    '*************************************************
    '*************************************************
    Public Function LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO1(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date, ByVal Username50 As String) As List(Of RelatoriosVendasMODELO1)
        ' Instancia a secção , Comando 
        Dim VendasMercadoria1 As New OleDb.OleDbConnection
        Dim VendasMercadoriaCMD1 As New OleDb.OleDbCommand


        'Define  a  conexão  do  comando  sql 
        VendasMercadoriaCMD1.Connection = VendasMercadoria1
        VendasMercadoria1.ConnectionString = String_de_conexao_local80
        'Abri  a  conexão
        VendasMercadoria1.Open()

        '*****
        '* Aqui devo fazer a verificação definir a variavel sql 
        '* E assim adiar conforme condição  
        Dim VarSQL As String
        If Username50 = "Todos" Then
            ' The dates are concatenated into the SQL text as strings and parsed back by CDATE, so
            ' both bounds are inclusive whole dates.
            VarSQL = "CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "')"
        Else
            VarSQL = "CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "') AND UsuarioMesmo = ?"
            VendasMercadoriaCMD1.Parameters.AddWithValue("?", If(Username50, ""))
        End If
        '*****
        '******

        ' definir o comando de Ler os registos  

        Dim campo1 As String = "CodigoVenda, CodigoCliente, NomeCliente, ValorVenda, cdate(DataRegistoDiario),"
        ' campo1 and campo2 end with a comma so the plain concatenation below forms a valid column
        ' list. The column order here fixes the reader indexes 0 to 13 used in the loop.
        Dim campo2 As String = "UsuarioMesmo, ValorCliente, ValorCaixa, ValorBanco, DescontoComercial,"
        Dim campo3 As String = "DescontoFinanceiro, ImpostoDeConsumo, EstadoDoDocumento, CodigoDoDocumentoNoSaft"
        'definimos aqui todosos campos que queremos importar da tabela 

        Dim Campos As String = campo1 & campo2 & campo3
        Dim Sql As String = "SELECT " & Campos & " FROM tb03VendasMercadoria WHERE " & VarSQL & ""
        VendasMercadoriaCMD1.CommandText = Sql
        VendasMercadoriaCMD1.CommandType = CommandType.Text
        Dim DadosDevolvidosDoUtilizador1 As OleDb.OleDbDataReader = VendasMercadoriaCMD1.ExecuteReader

        'definir  o  comando  Com metodo  Reader  para Ler e Sair  detruido  a conexao  assim -


        Dim ValorTotalGeralDECAIXA As Double = 0.0
        Dim ValorTotalGeralDEVENDA As Double = 0.0
        Dim ValorTotalGeralDEBANCO As Double = 0.0


        Dim ValorTotalGeralDeclientes As Double = 0.0

        Dim ValorTotalGeralDEDescontos As Double = 0.0
        Dim ValorTotalGeralDEANULACAO As Double = 0.0
        Dim ValorTotalGeralDeLiquidacao As Double = 0.0

        '-so  pode  ter  acontruçao  se a variavel  for de  object  class  e nao  string 
        Dim Lista_com_os_Registos_Encontrados As New List(Of RelatoriosVendasMODELO1)
        ' 1-based row counter, used only to build NumeroOrdem with length 3.
        Dim Indice As Integer = 0
        'aqui devemos confirmar se ha  dados  ou  registos  a  mostrar 
        'Para passarmos  ao  estagio  a seguir  

        While DadosDevolvidosDoUtilizador1.Read

            Indice = Indice + 1
            Dim InstaciaNova As New RelatoriosVendasMODELO1(String_de_conexao_local80)

            InstaciaNova.NumeroOrdem = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Indice, 3)
            InstaciaNova.CodigoVendaSige = DadosDevolvidosDoUtilizador1(0)
            InstaciaNova.CodigoCliente = DadosDevolvidosDoUtilizador1(1)
            InstaciaNova.NomeCliente = DadosDevolvidosDoUtilizador1(2)
            ' ValorVenda is read as the amount before IVA and ImpostoDeConsumo (index 11) as the
            ' IVA. GetDouble requires those columns to hold non-null numeric values.
            InstaciaNova.ValorDaVendaSemIVA = DadosDevolvidosDoUtilizador1.GetDouble(3)
            InstaciaNova.DataDaVenda = DadosDevolvidosDoUtilizador1(4)
            InstaciaNova.NomeDeUsuario = DadosDevolvidosDoUtilizador1(5)
            InstaciaNova.ValorCliente = DadosDevolvidosDoUtilizador1.GetDouble(6)
            InstaciaNova.ValorCaixa = DadosDevolvidosDoUtilizador1.GetDouble(7)
            InstaciaNova.ValorBanco = DadosDevolvidosDoUtilizador1.GetDouble(8)
            InstaciaNova.ValorDescontoCom = DadosDevolvidosDoUtilizador1.GetDouble(9)
            InstaciaNova.ValorDescontoFin = DadosDevolvidosDoUtilizador1.GetDouble(10)
            InstaciaNova.ValorDoIVA = DadosDevolvidosDoUtilizador1(11)
            Dim Valor_total_de_desconto As Double = InstaciaNova.ValorDescontoCom + InstaciaNova.ValorDescontoFin

            Dim EstadoDDoDocumento As String = DadosDevolvidosDoUtilizador1(12)
            InstaciaNova.CodigoVendaAGT = DadosDevolvidosDoUtilizador1(13)

            InstaciaNova.EstaAnuladoEN = UCase(EstadoDDoDocumento) = "A"

            ' ValorLiquidadoPorEstaVenda counts caixa + banco + cliente, while
            ' ValorDeDinheiroLiquido leaves out the cliente part. For caixa 100, banco 50, cliente
            ' 20 they are 170 and 150.
            Dim ValorLiquidadoPorEstaVenda As Double = InstaciaNova.ValorCaixa + InstaciaNova.ValorBanco + InstaciaNova.ValorCliente
            Dim ValorDeDinheiroLiquido As Double = InstaciaNova.ValorCaixa + InstaciaNova.ValorBanco

            ' A non-annulled sale adds to caixa, banco, clientes, venda (170 in the example) and
            ' liquidação (150). An annulled one adds its 170 only to the annulled total, so it
            ' never inflates the sales figures.
            If InstaciaNova.EstaAnuladoEN = False Then

                ValorTotalGeralDECAIXA = ValorTotalGeralDECAIXA + InstaciaNova.ValorCaixa
                ValorTotalGeralDEBANCO = ValorTotalGeralDEBANCO + InstaciaNova.ValorBanco

                ValorTotalGeralDeclientes = ValorTotalGeralDeclientes + InstaciaNova.ValorCliente

                ValorTotalGeralDEVENDA = ValorTotalGeralDEVENDA + ValorLiquidadoPorEstaVenda

                ValorTotalGeralDeLiquidacao = ValorTotalGeralDeLiquidacao + ValorDeDinheiroLiquido

                InstaciaNova.CodDeAnulamento = "Black"

            Else

                ValorTotalGeralDEANULACAO = ValorTotalGeralDEANULACAO + ValorLiquidadoPorEstaVenda

                InstaciaNova.CodDeAnulamento = "Red"

            End If

            ' Formatting runs inside the loop with the totals as they stand after this row. This
            ' is why only the last row carries the full-period totals.
            InstaciaNova.TotalGeralCaixa = Converter.COLOCAR_NO_FORMATO_CLIENTE(ValorTotalGeralDECAIXA, False, "AOA", 4)
            InstaciaNova.TotalGeralVenda = Converter.COLOCAR_NO_FORMATO_CLIENTE(ValorTotalGeralDEVENDA, False, "AOA", 4)
            InstaciaNova.TotalGeralBanco = Converter.COLOCAR_NO_FORMATO_CLIENTE(ValorTotalGeralDEBANCO, False, "AOA", 4)
            InstaciaNova.TotalGeralLiquidado = Converter.COLOCAR_NO_FORMATO_CLIENTE(ValorTotalGeralDeLiquidacao, False, "AOA", 4)
            InstaciaNova.TotalGeralCliente = Converter.COLOCAR_NO_FORMATO_CLIENTE(ValorTotalGeralDeclientes, False, "AOA", 4)
            InstaciaNova.TotalGeralAnulado = Converter.COLOCAR_NO_FORMATO_CLIENTE(ValorTotalGeralDEANULACAO, False, "AOA", 4)

            InstaciaNova.ValorEmDinheiro = InstaciaNova.ValorCaixa + InstaciaNova.ValorBanco

            ' The commercial discount comes off before IVA is added and the financial discount
            ' after. For SemIVA 1000, DescontoCom 100, IVA 126 and DescontoFin 26: com IVA = 900 +
            ' 126 = 1026, líquido = 1026 − 26 = 1000.
            Dim Valor_Total_da_Venda_Depois_de_Descontar_o_Desconto_Comercial As Double = InstaciaNova.ValorDaVendaSemIVA - InstaciaNova.ValorDescontoCom

            InstaciaNova.ValorDaVendaComIVA = Valor_Total_da_Venda_Depois_de_Descontar_o_Desconto_Comercial + InstaciaNova.ValorDoIVA
            InstaciaNova.ValorDaVendaLiquido = InstaciaNova.ValorDaVendaComIVA - InstaciaNova.ValorDescontoFin

            ' The rate in A1_Imposto_de_Selo is a percentage, hence the division by 100. A rate of
            ' 1 on a líquido of 1000 gives ValorDoIC 10.
            InstaciaNova.ValorDoIC = InstaciaNova.ValorDaVendaLiquido * (NÓS_GOSTAMOS.DE_ESTADO.A1_Imposto_de_Selo / 100)
            ' This is built per row with dalbenia.String_de_Conexao and the sale code, so it makes
            ' a separate lookup for every sale read.
            Dim ConversoIVA As New VendasDetalhesCalcula(dalbenia.String_de_Conexao, InstaciaNova.CodigoVendaSige)

            Dim Valor_de_IVA As Double = ConversoIVA.Valor_Total_do_IVA

            'DEFINIR CAMINHOS DA Logo 

            Dim LegendaDEUSO As String = ""
            Dim NifEmpresa As String = "", Emailempresa As String = "", NOMEEmpresa As String = ""
            Dim CaminhoLogo As String = "", CaminhoFUNDO As String = "", TelefoneEmpresa As String = ""
            Dim EndereçoEmpresa As String = "", DadosTelefonico As String = ""
            Dim InfoBancaria As String = ""
            ' In "FORMAÇÃO" mode (compared in upper case) the header data comes from programador
            ' and the logo from the application folder. Otherwise it comes from NÓS_SOMOS and the
            ' company photo folder, with bank data from NÓS_GOSTAMOS.DE_BANCOS.
            If UCase(NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO" Then

                LegendaDEUSO = AGORAMEMOLocal.Mensagem_de_Modo_de_uso
                NifEmpresa = programador.NIF_Desenvolvedor
                Emailempresa = programador.Correio_Electronico
                DadosTelefonico = programador.Cont_Telefonicos
                EndereçoEmpresa = programador.Endereco
                NOMEEmpresa = UCase(programador.Nome_da_empresa_produtora)
                CaminhoLogo = Application.StartupPath & "/Logonata.png"
                CaminhoFUNDO = Application.StartupPath & "/Logonata.png"
                InfoBancaria = programador.Informacao_bancaria

            Else

                LegendaDEUSO = ""
                NifEmpresa = NÓS_SOMOS.Contribuinte
                Emailempresa = NÓS_SOMOS.Email
                DadosTelefonico = NÓS_SOMOS.Telefones
                EndereçoEmpresa = NÓS_SOMOS.Sede
                NOMEEmpresa = UCase(NÓS_SOMOS.Designacao)
                CaminhoLogo = dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
                CaminhoFUNDO = dalbenia.Pasta_de_Fotos_da_Empresa & "/Fundo.png"
                '''''''''''''''BUSCAR INFORMAÇÃO BANCARIA DA EMPRESA 
                Dim Final_Banco As New ContaBancariaINF(dalbenia.String_de_Conexao)
                Final_Banco = NÓS_GOSTAMOS.DE_BANCOS
                InfoBancaria = Final_Banco.DadosDasContas
            End If
            InstaciaNova.LegendaModoDeUso = LegendaDEUSO
            InstaciaNova.NIFDaEmpresa = NifEmpresa
            InstaciaNova.EmailDaEmpresa = Emailempresa
            InstaciaNova.DadoTelefonico = DadosTelefonico
            InstaciaNova.EnderecoDaEmpresa = EndereçoEmpresa


            ' The header is four lines joined with CR+LF, and the whole block is upper-cased,
            ' values included.
            Dim LinhaCabecalho1 As String = "NIF: " & InstaciaNova.NIFDaEmpresa & Chr(13) & Chr(10)
            Dim LinhaCabecalho2 As String = "ENDEREÇO: " & InstaciaNova.EnderecoDaEmpresa & Chr(13) & Chr(10)
            Dim LinhaCabecalho3 As String = "EMAIL: " & InstaciaNova.EmailDaEmpresa & Chr(13) & Chr(10)
            Dim LinhaCabecalho4 As String = "TELEFONE: " & InstaciaNova.DadoTelefonico

            InstaciaNova.CabecalhoDoRelatorio = UCase(LinhaCabecalho1 & LinhaCabecalho2 & LinhaCabecalho3 & LinhaCabecalho4)


            InstaciaNova.RodapePublicidadeJALNEVAN = programador.DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN()
            InstaciaNova.InfoCertificadoAGT = programador.DEFINIR_INFO_CERTIFICADO_AGT("")

            InstaciaNova.NomeDaEmpresa = UCase(NÓS_SOMOS.Designacao)
            InstaciaNova.CaminhoLogo1 = dalbenia.Caminho_completo_da_foto_do_Logotipo
            InstaciaNova.FotoDados = dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"

            ' A one-day report shows a single date; otherwise it shows "início - fim" in the
            ' default date-to-string form.
            If Data_Inicio50 = Data_Fim50 Then
                InstaciaNova.PeriodoDoRelatorio = Data_Inicio50
            Else
                InstaciaNova.PeriodoDoRelatorio = Data_Inicio50 & " - " & Data_Fim50
            End If

            InstaciaNova.NomeDoUsuario = EU2.NOME_COMPLETO
            InstaciaNova.NomeDoResponsavel = InstaciaNova.NomeDoUsuario

            ' The header above was already built with the mode-dependent NIF. This assignment
            ' changes only the NIFDaEmpresa property from here on.
            InstaciaNova.NIFDaEmpresa = NÓS_SOMOS.Contribuinte

            InstaciaNova.TelefoneEmpresa = NÓS_SOMOS.Telefones


            InstaciaNova.TituloDoRelatorio = "HISTÓRICO DE VENDAS"
            InstaciaNova.ActividadeDaEmpresa = NÓS_SOMOS.ActividadeDaEmpresa

            ' The signature line uses the current date, not the sale dates. It is built as
            ' "PROVÍNCIA, AOS dd DE mês DE ano", with the month name from
            ' Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO.
            Dim dia As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim Mes As String = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)

            InstaciaNova.DataAssinatura = UCase(NÓS_SOMOS.Provincia) & ", AOS " & dia & " DE " & Mes & " DE " & Now.Year

            Lista_com_os_Registos_Encontrados.Add(InstaciaNova)


        End While
        'IMPORTANTE-  para  Fechara Leitura da Base  Dados 
        VendasMercadoria1.Close()

        ' With no matching rows the loop never runs and an empty list is returned, so no totals or
        ' header data reach the caller.
        Return Lista_com_os_Registos_Encontrados

    End Function

End Class
