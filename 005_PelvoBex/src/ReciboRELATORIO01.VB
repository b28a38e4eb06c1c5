Imports Lanrobex

Public Class ReciboRELATORIO01
    Public Property NumeroOrdem As String
    Public Property CodigoVendaSige As String
    Public Property CodigoReciboAGT As String
    Public Property CodigoFacturaAGT As String
    Public Property NomeDaEmpresa As String
    Public Property CodigoCliente As String
    Public Property NomeCliente As String
    Public Property ValorImposto As Double
    Public Property ValorImpostoTexto As String
    Public Property ValorDoPagamento As Double
    Public Property ValorDoPagamentoTexto As String
    Public Property ValorBanco As Double
    Public Property ValorCaixa As Double
    Public Property ValorBancoTexto As String
    Public Property ValorCaixaTexto As String
    Public Property Observacao As String
    Public Property DataEmissao As String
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
    Public Property CabecalhoDoRelatorio As String 'ESTA COLUNA SE PREENCHERÁ COM O CONTEÚDO DO CABEÇALHO COMPLETO 

    Public Property AnoFiscal As Integer

    Private Property String_de_conexao_local80 As String
    Public Sub New(String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Function LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO1(Data_Inicio50 As Date, Data_Fim50 As Date, Username50 As String) As List(Of ReciboRELATORIO01)
        Dim Conn As New OleDb.OleDbConnection
        Dim Cmd As New OleDb.OleDbCommand
        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()
        Dim ParteDaConsulta111 As String
        If Username50 = "Todos" Then
            ParteDaConsulta111 = "CDATE(DataRegistoDiario) BETWEEN CDATE('" + Data_Inicio50 + "') AND CDATE('" + Data_Fim50 + "')"
        Else
            ParteDaConsulta111 = "CDATE(DataRegistoDiario) BETWEEN CDATE('" + Data_Inicio50 + "') AND CDATE('" + Data_Fim50 + "') AND UsuarioMesmo = ?"
            Cmd.Parameters.AddWithValue("?", If(Username50, ""))
        End If
        Dim ParteDaConsulta1 As String = "CodigoRecibo, CodigoCliente, NomeDoCliente, ValorRecibo, cdate(DataRegistoDiario),"
        Dim ParteDaConsulta2 As String = "UsuarioMesmo, ValorCliente, ValorCaixa, ValorBanco, DescontoComercial, DescontoFinanceiro, CodigoDocAGT, CodigoVendaOuPs"
        Dim ConsultaSQL2 As String = ParteDaConsulta1 + ParteDaConsulta2
        Dim SQLComand As String = "SELECT " + ConsultaSQL2 + " FROM tb100RecibosDePagamento WHERE " + ParteDaConsulta111 + ""
        Cmd.CommandText = SQLComand
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn
        Dim Resultados22 As OleDb.OleDbDataReader
        Resultados22 = Cmd.ExecuteReader()
        Dim CONTAGEM222 As Integer
        Dim TotalDoPeriodo1 As Double = 0
        Dim TotalDoPeriodoBanco1 As Double = 0
        Dim TotalDoPeriodoCaixa1 As Double = 0
        Dim Lista As New List(Of ReciboRELATORIO01)

        While Resultados22.Read
            'Tudo começa aqui  

            CONTAGEM222 = CONTAGEM222 + 1

            '0. DECLARANDO UMA VARIAVEL
            Dim Instancia = New ReciboRELATORIO01(String_de_conexao_local80)
            Instancia.NumeroOrdem = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(CONTAGEM222, 3)


            '1. PREENCHER OS DADOS 
            Instancia.CodigoVendaSige = Resultados22(0)
            Instancia.CodigoCliente = Resultados22(1)
            Instancia.NomeCliente = Resultados22(2)

            Instancia.ValorDoPagamento = Resultados22(3)
            Instancia.DataEmissao = Resultados22(4)

            Instancia.NomeDeUsuario = Resultados22(5)

            Dim ValorCaixa22 = Resultados22.GetDouble(7)
            Instancia.ValorCaixa = Resultados22.GetDouble(7)
            Instancia.ValorBanco = Resultados22.GetDouble(8)

            Dim DescontoComercial = Resultados22.GetDouble(9)
            Dim DescontoFinanceiro = Resultados22.GetDouble(10)

            Instancia.CodigoReciboAGT = Resultados22(11)
            Instancia.CodigoFacturaAGT = Resultados22(12)


            Instancia.ValorDoPagamentoTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(Instancia.ValorDoPagamento, False, "AOA", 4)

            Dim CalculadoraDaEncomenda111 As New Lanrobex.EncomendaDetalhesCalcula444(dalbenia.String_de_Conexao, Instancia.CodigoVendaSige)

            Dim ImpostoTotal = CalculadoraDaEncomenda111.Valor_Total_do_IVA
            Dim EmpresaContribuinte As String = ""
            Dim Modo As String = ""
            Dim EnderecoDaEmpresa22 As String = ""
            Dim EmailDaEmpresa22 As String = ""
            Dim LogoDaEmpresa22 As String = ""
            Dim FundoDaEmpresa22 As String = ""
            Dim TelefoneDaEmpresa22 As String = ""
            Dim NomeDaEmpresa22 As String = ""
            Dim DadosBanco22 As String = ""

            If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO" Then
                Modo = programador.Mensagem_de_Modo_de_uso
                EmpresaContribuinte = programador.NIF_Desenvolvedor
                EmailDaEmpresa22 = programador.Correio_Electronico
                TelefoneDaEmpresa22 = programador.Cont_Telefonicos
                EnderecoDaEmpresa22 = programador.Endereco
                NomeDaEmpresa22 = UCase(programador.Nome_da_empresa_produtora)
                LogoDaEmpresa22 = Application.StartupPath + "/Logonata.png"
                FundoDaEmpresa22 = Application.StartupPath + "/Logonata.png"

                DadosBanco22 = programador.Informacao_bancaria
            Else
                Modo = ""
                EmpresaContribuinte = NAVEGANDO.NÓS_SOMOS.Contribuinte
                EmailDaEmpresa22 = NAVEGANDO.NÓS_SOMOS.Email
                TelefoneDaEmpresa22 = NAVEGANDO.NÓS_SOMOS.Telefones
                EnderecoDaEmpresa22 = NAVEGANDO.NÓS_SOMOS.Sede
                NomeDaEmpresa22 = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
                LogoDaEmpresa22 = dalbenia.Pasta_de_Fotos_da_Empresa + "/Logo.png"
                FundoDaEmpresa22 = dalbenia.Pasta_de_Fotos_da_Empresa + "/Fundo.png"
                Dim Caminho77 As New Lanrobex.ContaBancariaINF(dalbenia.String_de_Conexao)
                Caminho77 = NAVEGANDO.NÓS_GOSTAMOS.DE_BANCOS
                DadosBanco22 = Caminho77.DadosDasContas
            End If

            Instancia.LegendaModoDeUso = Modo

            Instancia.NIFDaEmpresa = EmpresaContribuinte
            Instancia.EmailDaEmpresa = EmailDaEmpresa22
            Instancia.DadoTelefonico = TelefoneDaEmpresa22
            Instancia.EnderecoDaEmpresa = EnderecoDaEmpresa22
            Dim NIF = "NIF" + ": " + Instancia.NIFDaEmpresa + vbCrLf
            Dim ENDERECO = "ENDEREÇO" + ": " + Instancia.EnderecoDaEmpresa + vbCrLf
            Dim EMAIL = "EMAIL" + ": " + Instancia.EmailDaEmpresa + vbCrLf
            Dim TELEFONE = "TELEFONE" + ": " + Instancia.DadoTelefonico
            Dim InfoCabecalho As String = NIF + ENDERECO + EMAIL + TELEFONE
            Instancia.CabecalhoDoRelatorio = UCase(InfoCabecalho)
            Instancia.RodapePublicidadeJALNEVAN = programador.DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN()
            Instancia.InfoCertificadoAGT = programador.DEFINIR_INFO_CERTIFICADO_AGT("")



            Instancia.NomeDaEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            Instancia.CaminhoLogo1 = dalbenia.Caminho_completo_da_foto_do_Logotipo

            Instancia.FotoDados = dalbenia.Pasta_de_Fotos_da_Empresa + "/Logo.png"
            If Data_Inicio50 = Data_Fim50 Then
                Instancia.PeriodoDoRelatorio = Data_Inicio50
            Else
                Instancia.PeriodoDoRelatorio = Data_Inicio50 + " - " + Data_Fim50
            End If
            Instancia.NomeDoUsuario = "xxxxxxxxxxxxxxxxxxxxxxxxxxxxx"
            Instancia.NomeDoResponsavel = Instancia.NomeDoUsuario
            Instancia.NIFDaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            Instancia.TelefoneEmpresa = NAVEGANDO.NÓS_SOMOS.Telefones

            Instancia.TituloDoRelatorio = "HISTÓRICO DE RECIBOS EMITIDOS"
            Instancia.ActividadeDaEmpresa = NAVEGANDO.NÓS_SOMOS.ActividadeDaEmpresa
            Dim DiaEmAlgarismo As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim MesEmAlfabeto = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            Instancia.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.Provincia) + ", AOS " + DiaEmAlgarismo + " DE " + MesEmAlfabeto + " DE " + "" & Now.Year
            Lista.Add(Instancia)
        End While

        Conn.Close()

        Return Lista
    End Function
End Class
