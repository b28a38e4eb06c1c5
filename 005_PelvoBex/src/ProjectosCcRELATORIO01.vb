' Builds the rows of a project map report from the tb14ProJectosDeCC table. The class is both the
' row type and its loader: the query method selects projects registered in a date range,
' optionally only those of one user, and creates one instance per record. Project fields are read
' by column position. Employee, category, client, municipality and VAT values come from other
' controller classes. Company header, footer, logo and signature data, the same for every row, are
' copied onto each row. The column order in the SELECT must match the positional reads, and the
' connection is opened before the Try so that Finally only closes what was opened.
Imports System.Data
Imports System.Data.OleDb
Imports PelvoBex.VARIAVEIS_DE_CONEXAO
Imports Lanrobex
Imports Torvalor
Public Class ProjectosCcRELATORIO01

    ''' <summary>
    ''' Running position of the row in the result, built from the loop counter with a length of 3.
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
    Public Property ValorImpostoUnitario As Double
    Public Property ValorImpostoTotal As Double
    Public Property ValorVendaSemImposto As Double
    Public Property ValorVendaCommposto As Double
    Public Property ValorVendaSemDesconto As Double
    Public Property ValorVendaComDesconto As Double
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
    Public Property CodigoVendaSige As String
    Public Property CodigoVendaProformaSige As String
    Public Property CodigoTipoDocumento As String
    Public Property TaxaDeExecucao As Double
    Public Property TaxaDeExecucaoTexto As String

    ''' <summary>
    ''' Set by the constructor and handed to each row object the query creates. The query itself
    ''' connects with String_de_Conexao.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Function LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date, ByVal Username50 As String) As List(Of ProjectosCcRELATORIO01)
        Dim GestorFinanceiroBase14 As New OleDb.OleDbConnection
        Dim Operador12 As OleDbCommand = New OleDbCommand
        GestorFinanceiroBase14.ConnectionString = String_de_Conexao
        GestorFinanceiroBase14.Open()
        Dim Ordem_de_Operador9 As OleDbDataReader = Nothing
        Try

        Dim texquery, AS_VENDAS_LOCAIS As String


        ' UCase(Nothing) gives an empty string, so a Nothing user takes the filtered branch and
        ' matches UsuarioMesmo = "".
        If UCase(Username50) = "TODOS" Then
            texquery = "CDATE(DataRegisto) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "')"
        Else
            'BUSCAR AS VENDAS DESTE USUÁRIO  
            texquery = "CDATE(DataRegisto) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "') AND UsuarioMesmo = ?"
            ' OleDb binds parameters by position, not by name, and the query has a single "?".
            ' That is why adding it before CommandText is set still works.
            Operador12.Parameters.AddWithValue("@UsuarioMesmo", If(Username50, ""))
        End If

        Dim ObterCategoriaProjecto, ObterCodigoProjecto, ObterDesignacao, ObterCodigoProvincia As String
        Dim ObterCodigoMunicipio, ObterEnderecoDetalhado, ObterEstadoDoProjecto, ObterDataRegisto As String
        ' The five fragments are concatenated in a fixed order that yields 20 columns, ordinals 0
        ' to 19. Each fragment except the last ends in a comma so the joined list stays valid. The
        ' variable names do not describe their contents.
        ObterCategoriaProjecto = "CodigoCategoriaProjecto, CodigoProjecto, Designacao, CodigoProvincia,"
        ObterCodigoMunicipio = "CodigoMunicipio, EnderecoDetalhado, EstadoDoProjecto, cdate(DataRegisto), cdate(DataHoraEntrada),"
        ObterDataRegisto = "cdate(DataHoraPrevista), cdate(DataHoraEntrega), CodigoFuncionario, CodigoCliente,"
        ObterCodigoProjecto = "PrecoDoProjecto, Comentario, CodigoVendaServicoProF, CodigoVendaServicoReal, UsuarioMesmo,"
        ObterDesignacao = "TaxaDeExecussao, TipoDeEmissao"


        AS_VENDAS_LOCAIS = "SELECT " & ObterCategoriaProjecto & ObterCodigoMunicipio & ObterDataRegisto & ObterCodigoProjecto & ObterDesignacao & _
        " FROM tb14ProJectosDeCC WHERE " & texquery & ""

        Operador12.CommandText = AS_VENDAS_LOCAIS
        Operador12.CommandType = CommandType.Text
        Operador12.Connection = GestorFinanceiroBase14
        Ordem_de_Operador9 = Operador12.ExecuteReader
        Dim Lista_de_ProjectosCC As New List(Of ProjectosCcRELATORIO01)
        Dim contador As Integer = 0

        While (Ordem_de_Operador9.Read())
            contador += 1
            Dim Reg As ProjectosCcRELATORIO01 = New ProjectosCcRELATORIO01(String_de_conexao_local80)



            ' Example: the third record read gets contador = 3.
            Reg.NumeroOrdem = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contador, 3)


            ' Items 0 to 12 and 17 to 19 are assigned without conversion, so those columns must
            ' not be DBNull. Items 14 to 16 go through Convert.ToString, which turns DBNull into
            ' an empty string.
            Reg.CodigoCategoriaProjecto = Ordem_de_Operador9.Item(0)
            Reg.CodigoProjecto = Ordem_de_Operador9.Item(1)
            Reg.DesignacaoProjecto = Ordem_de_Operador9.Item(2)
            Dim CodigoProvincia11 As String = Ordem_de_Operador9.Item(3)
            Dim CodigoMunicipio17 As String = Ordem_de_Operador9.Item(4)
            Reg.EnderecoProjecto = Ordem_de_Operador9.Item(5)
            Reg.EstadoDoProjecto = Ordem_de_Operador9.Item(6)
            Dim DataRegisto As Date = Ordem_de_Operador9.Item(7)
            ' The dates arrive as Date values and are stored in String properties, so they take
            ' the current culture's date format.
            Reg.DataHoraEntrada = Ordem_de_Operador9.Item(8)
            Reg.DataHoraPrevista = Ordem_de_Operador9.Item(9)
            Reg.DataHoraEntrega = Ordem_de_Operador9.Item(10)
            Dim CodigoFuncionario17 As String = Ordem_de_Operador9.Item(11)
            Reg.CodigoCliente = Ordem_de_Operador9.Item(12)
            Dim CodigoVendaServicoProForma As String = Convert.ToString(Ordem_de_Operador9.Item(15))
            Dim CodigoVendaServicoReal As String = Convert.ToString(Ordem_de_Operador9.Item(16))
            Dim Comentario As String = Convert.ToString(Ordem_de_Operador9.Item(14))
            Dim UsuarioMesmo As String = Convert.ToString(Ordem_de_Operador9.Item(17))
            ' The real sale code (item 16), not the pro forma one (item 15), is what keys the VAT
            ' lookup below.
            Reg.CodigoVendaServicoSige = CodigoVendaServicoReal
            Reg.NomeDeUsuario = Ordem_de_Operador9.Item(17)
            Reg.TaxaDeExecucao = Ordem_de_Operador9.Item(18)
            Dim TipoDeEmissao As String = Ordem_de_Operador9.Item(19)
            Reg.TaxaDeExecucaoTexto = COLOCAR_NO_FORMATO_CLIENTE(Reg.TaxaDeExecucao, False, "%", 4)

            ' Every lookup controller is created anew for each record, so each row does its own
            ' database lookups.
            Dim FuncionarioControler As New Funcionario(String_de_Conexao)
            ' A project saved with no employee keeps the screen's "Vazio", which names no employee.
            If CodigoFuncionario17 <> "Vazio" Then Reg.ResponsavelDoProjecto = FuncionarioControler.BUSCAR_NOME_DE_UM_FUNCIONARIO_por_codigo_funcionario(CodigoFuncionario17)

            Dim ObterCategoriaProjectoControler As New CategoriaProjecto(String_de_Conexao)
            Reg.NomeCategoriaProj = ObterCategoriaProjectoControler.BUSCAR_NOME_DE_CATEGORIA(Reg.CodigoCategoriaProjecto)

            Dim VendasDetalhesCalculaControler As New VendasDetalhesCalcula(String_de_Conexao, Reg.CodigoVendaServicoSige)
            Dim ValorTotalIVA As Double = VendasDetalhesCalculaControler.Valor_Total_do_IVA
            Reg.ValorImpostoTotal = ValorTotalIVA

            Dim ClienteControler14 As New Cliente(String_de_Conexao, "Cliente")
            Reg.NomeCliente = ClienteControler14.BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO(Reg.CodigoCliente)

            Dim MunicipioControler11 As New Torvalor.UniversalForms.Municipio(String_de_Conexao)
            Dim Objecto_de_Municipio As New Torvalor.UniversalForms.Municipio(String_de_Conexao)

            ' The instance created on the previous line is replaced by BUSCAR's result. Both
            ' NomeMunicipio and NomeCidade take the municipality's Designacao.
            Objecto_de_Municipio = MunicipioControler11.BUSCAR(CodigoMunicipio17)
            Reg.NomeMunicipio = Objecto_de_Municipio.Designacao
            Reg.NomeCidade = Objecto_de_Municipio.Designacao

            Dim NrBilheteDeIdentidade As String = ""
            Dim ContaTelefonESTE As String = ""
            Dim EndereçoEstaEmpresa As String = ""
            Dim CaminhoLogo2 As String = ""
            Dim CaminhoFundo As String = ""
            Dim NomeJALNEVAN As String = ""
            Dim ContaEmailESTE As String = ""
            Dim InformacaoBancaria As String = ""
            Dim infova As String = ""

            ' Both branches fill the same locals. Training mode takes NIF, contacts, address and
            ' logo from programador and the startup path. Any other mode uses NÓS_SOMOS and the
            ' company photo folder, plus bank details from NÓS_GOSTAMOS.DE_BANCOS, which replaces
            ' the freshly created ContaBancariaINF.
            If UCase(NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO" Then
                infova = AGORAMEMOLocal.Mensagem_de_Modo_de_uso
                NrBilheteDeIdentidade = programador.NIF_Desenvolvedor
                ContaEmailESTE = programador.Correio_Electronico
                ContaTelefonESTE = programador.Cont_Telefonicos
                EndereçoEstaEmpresa = programador.Endereco
                NomeJALNEVAN = UCase(programador.Nome_da_empresa_produtora)
                CaminhoLogo2 = Application.StartupPath & "/Logonata.png"
                CaminhoFundo = Application.StartupPath & "/Logonata.png"

                InformacaoBancaria = programador.Informacao_bancaria

            Else
                infova = ""
                NrBilheteDeIdentidade = NÓS_SOMOS.Contribuinte
                ContaEmailESTE = NÓS_SOMOS.Email
                ContaTelefonESTE = NÓS_SOMOS.Telefones
                EndereçoEstaEmpresa = NÓS_SOMOS.Sede
                NomeJALNEVAN = UCase(NÓS_SOMOS.Designacao)
                CaminhoLogo2 = dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
                CaminhoFundo = dalbenia.Pasta_de_Fotos_da_Empresa & "/Fundo.png"
                Dim ContaBancariaControler As New ContaBancariaINF(String_de_Conexao)
                ContaBancariaControler = NÓS_GOSTAMOS.DE_BANCOS
                InformacaoBancaria = ContaBancariaControler.DadosDasContas
            End If
            Reg.LegendaModoDeUso = infova
            Reg.NIFDaEmpresa = NrBilheteDeIdentidade
            Reg.EmailDaEmpresa = ContaEmailESTE
            Reg.DadoTelefonico = ContaTelefonESTE
            Reg.EnderecoDaEmpresa = EndereçoEstaEmpresa


            ' The header joins four labelled lines, separated by line breaks, and upper-cases the
            ' whole block. For example, a NIF of "abc" becomes "NIF: ABC" on the first line. The
            ' Telefone line has no trailing break.
            Dim CABECALHO02, CABECALHO_NIF, CABECALHO_Endereco, CABECALHO_Email, CABECALHO_Telefone As String
            CABECALHO_NIF = "NIF: " & Reg.NIFDaEmpresa & (vbNewLine)
            CABECALHO_Endereco = "ENDEREÇO: " & Reg.EnderecoDaEmpresa & (vbNewLine)
            CABECALHO_Email = "EMAIL: " & Reg.EmailDaEmpresa & (vbNewLine)
            CABECALHO_Telefone = "TELEFONE: " & Reg.DadoTelefonico
            Reg.CabecalhoDoRelatorio = UCase(CABECALHO_NIF & CABECALHO_Endereco & CABECALHO_Email & CABECALHO_Telefone)
            Reg.RodapePublicidadeJALNEVAN = programador.DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN()
            Reg.InfoCertificadoAGT = programador.DEFINIR_INFO_CERTIFICADO_AGT("")
            ' NomeDaEmpresa always comes from NÓS_SOMOS, even in training mode, where the header
            ' above shows programador data.
            Reg.NomeDaEmpresa = UCase(NÓS_SOMOS.Designacao)

            Reg.CaminhoLogo1 = dalbenia.Caminho_completo_da_foto_do_Logotipo
            Reg.FotoDados = dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"

            ' With equal dates the period is a single date. Otherwise it is "start - end", each
            ' date in current-culture format.
            If Data_Inicio50 = Data_Fim50 Then
                Reg.PeriodoDoRelatorio = Data_Inicio50
            Else
                Reg.PeriodoDoRelatorio = Data_Inicio50 & " - " & Data_Fim50
            End If

            Reg.NomeDoUsuario = "xxxxxxxxxxxxxxxxxxxxxxxxxxxxx"
            Reg.NomeDoResponsavel = Reg.NomeDoUsuario
            ' NIFDaEmpresa is overwritten here with NÓS_SOMOS.Contribuinte, after the header was
            ' already built. In training mode the header therefore carries the programador NIF
            ' while this property holds the company's.
            Reg.NIFDaEmpresa = NÓS_SOMOS.Contribuinte
            Reg.TelefoneEmpresa = NÓS_SOMOS.Telefones
            Reg.TituloDoRelatorio = "MAPA DE PROJECTOS"
            Reg.ActividadeDaEmpresa = NÓS_SOMOS.ActividadeDaEmpresa
            ' The signature date is taken from Now on every iteration, giving "<PROVINCE>, AOS dd
            ' DE <month name> DE yyyy". Day 5 is passed with a length of 2.
            Dim dia1 = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim mes1 = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            Reg.DataAssinatura = UCase(NÓS_SOMOS.Provincia) & ", AOS " & dia1.ToString & " DE " & mes1 & " DE " & Now.Year

            Lista_de_ProjectosCC.Add(Reg)
        End While

        ' Finally still runs after this Return, closing the reader and then the connection.
        Return Lista_de_ProjectosCC
        Finally
            ' The reader is closed before its connection. It stays Nothing if the failure happened
            ' before ExecuteReader.
            If Ordem_de_Operador9 IsNot Nothing Then Ordem_de_Operador9.Close()
            GestorFinanceiroBase14.Close()
        End Try
    End Function
End Class
