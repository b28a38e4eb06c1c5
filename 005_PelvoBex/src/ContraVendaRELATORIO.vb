Imports System.Data.OleDb
Imports Lanrobex

Public Class ContraVendaRELATORIO

    ''' <summary>
    ''' Each row object the listing method creates gets this same connection string.
    ''' </summary>
    Private Property String_de_conexao_local80() As String

    Sub New(ByVal String_de_conexao_local50 As String)

        String_de_conexao_local80 = String_de_conexao_local50

    End Sub

    ''' <summary>
    ''' Returns an empty list when no row matches; otherwise it returns one object per row, in the
    ''' order the reader yields them.
    ''' </summary>
    Public Function LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO1(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date, ByVal Username50 As String) As List(Of ContraVendaRELATORIO)
        Dim bdConnection As New OleDbConnection

        Dim dbCommand As New OleDb.OleDbCommand
        bdConnection.ConnectionString = String_de_conexao_local80
        Dim Reg As OleDbDataReader = Nothing
        Try
        bdConnection.Open()

        Dim partedaClausula As String

        If Username50 = "Todos" Then
            partedaClausula = "CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "')"
        Else
            partedaClausula = "CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "') AND UsuarioMesmo = ?"
            ' OleDb binds parameters by position, so this single value fills the single "?" in the
            ' clause. A Nothing user name becomes "", which matches only rows whose UsuarioMesmo
            ' is empty.
            dbCommand.Parameters.AddWithValue("?", If(Username50, ""))
        End If


        ' NomeCliente is listed twice, so the reader ordinals run 0 to 12: 4 is the CDATE value, 7
        ' is ValorCaixa, 8 is ValorBanco and 12 is CodigoDoDocumentoNoSaft. Reordering these
        ' columns shifts every Reg(n) below.
        Dim Campos_primeira_parte As String = "CodigoContraVenda, CodigoCliente, NomeCliente, NomeCliente, cdate(DataRegistoDiario),"
        Dim Campos_Segunda_parte As String = "UsuarioMesmo, ValorCliente, ValorCaixa, ValorBanco, DescontoComercial,"
        Dim Campos_Terceira_parte As String = "DescontoFinanceiro, ImpostoDeConsumo, CodigoDoDocumentoNoSaft"

        ' The pieces join without separators, so the trailing commas on the first two parts keep
        ' the column list valid SQL.
        Dim campos As String = Campos_primeira_parte & Campos_Segunda_parte & Campos_Terceira_parte

        'Monta o texto SQL
        Dim Query As String = "SELECT " & campos & " FROM tb03ContraVendasMercadoria WHERE " & partedaClausula & ""

        'Ler os dados
        With dbCommand
            'Define o comando para retornar uma lista de dados
            .CommandText = Query
            .CommandType = CommandType.Text
            .Connection = bdConnection
        End With

        'Reg recebe o objeto Datareader
        Reg = dbCommand.ExecuteReader()

        Dim ValorSubTotal As Double = 0
        Dim ValorIva As Double = 0
        Dim ValorTotal As Double = 0


        'Cria o objeto lista
        Dim Lista As New List(Of ContraVendaRELATORIO)
        'Percore o reg e alimenta o objeto

        Dim contagem_de_registos As Integer

        ' The counter is incremented before use, so the first row gets order number 1.
        contagem_de_registos = 0

        While Reg.Read()

            contagem_de_registos = contagem_de_registos + 1


            Dim tudo As New ContraVendaRELATORIO(String_de_conexao_local80)

            ' The running count is passed with length 3 to produce the row's order text.
            tudo.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contagem_de_registos, 3)

            tudo.CodigoVendaSige = Reg(0)

            tudo.CodigoCliente = Reg(1)
            tudo.NomeCliente = Reg(2)

            ' Ordinal 3, the duplicate NomeCliente, is skipped, and the date comes from the CDATE
            ' expression.
            tudo.DataEmissao = Reg(4)

            tudo.NomeDeUsuario = Reg(5)

            ' GetDouble throws on a DBNull value or on a column that is not stored as a double.
            ' Either exception ends the whole listing, with no partial list returned.
            tudo.ValorCaixa = Reg.GetDouble(7)
            tudo.ValorBanco = Reg.GetDouble(8)


            tudo.CodigoContraVendaAGT = Reg(12)

            Dim respostaDoJalnevan444 As New EncomendaDetalhesCalcula444(dalbenia.String_de_Conexao, tudo.CodigoVendaSige)
            Dim IVA As Double = respostaDoJalnevan444.Valor_Total_do_IVA

            Dim NIF As String = ""
            Dim EndEmpresa As String = ""
            Dim TelefoneEmp As String = ""
            Dim NomeDoProdutor As String = ""
            Dim CaminhoLogoTipo As String = ""
            Dim CaminhoFundoCentrado As String = ""
            Dim InfoBancaria As String = ""
            Dim ModoDeUso As String = ""
            Dim Email As String = ""

            ' UCase makes the match case-insensitive. In this mode the contact data comes from
            ' programador and the images from the startup folder; otherwise they come from
            ' NAVEGANDO.NÓS_SOMOS and the company photo folder.
            If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO" Then

                ModoDeUso = AGORAMEMOLocal.Mensagem_de_Modo_de_uso

                NIF = programador.NIF_Desenvolvedor
                Email = programador.Correio_Electronico
                TelefoneEmp = programador.Cont_Telefonicos

                EndEmpresa = programador.Endereco

                NomeDoProdutor = UCase(programador.Nome_da_empresa_produtora)

                CaminhoLogoTipo = Application.StartupPath & "/Logonata.png"
                CaminhoFundoCentrado = Application.StartupPath & "/Logonata.png"
                InfoBancaria = programador.Informacao_bancaria

            Else

                ModoDeUso = ""

                NIF = NAVEGANDO.NÓS_SOMOS.Contribuinte
                Email = NAVEGANDO.NÓS_SOMOS.Email

                TelefoneEmp = NAVEGANDO.NÓS_SOMOS.Telefones

                EndEmpresa = NAVEGANDO.NÓS_SOMOS.Sede

                NomeDoProdutor = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
                CaminhoLogoTipo = dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
                CaminhoFundoCentrado = dalbenia.Pasta_de_Fotos_da_Empresa & "/Fundo.png"

                Dim INFOdeBanco As New ContaBancariaINF(dalbenia.String_de_Conexao)
                ' The bank data is read from the object held in NAVEGANDO.NÓS_GOSTAMOS.DE_BANCOS,
                ' which replaces the instance constructed on the line above.
                INFOdeBanco = NAVEGANDO.NÓS_GOSTAMOS.DE_BANCOS
                InfoBancaria = INFOdeBanco.DadosDasContas

            End If


            tudo.LegendaModoDeUso = ModoDeUso

            tudo.NIFDaEmpresa = NIF

            tudo.EmailDaEmpresa = Email

            tudo.DadoTelefonico = TelefoneEmp

            tudo.EnderecoDaEmpresa = EndEmpresa

            ' The header takes four labelled lines, with no newline after the telephone, and
            ' upper-cases the joined text. For example, "NIF: 123" followed by "ENDEREÇO: Rua A"
            ' becomes "NIF: 123", then "ENDEREÇO: RUA A" on the next line.
            Dim Nif5 As String = "NIF: " & tudo.NIFDaEmpresa & vbNewLine
            Dim Sede5 As String = "ENDEREÇO: " & tudo.EnderecoDaEmpresa & vbNewLine
            Dim Email5 As String = "EMAIL: " & tudo.EmailDaEmpresa & vbNewLine
            Dim Telefone5 As String = "TELEFONE: " & tudo.DadoTelefonico
            tudo.CabecalhoDoRelatorio = UCase(Nif5 & Sede5 & Email5 & Telefone5)

            tudo.RodapePublicidadeJALNEVAN = programador.DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN()


            tudo.InfoCertificadoAGT = programador.DEFINIR_INFO_CERTIFICADO_AGT("")

            tudo.NomeDaEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)

            tudo.CaminhoLogo1 = dalbenia.Caminho_completo_da_foto_do_Logotipo

            tudo.FotoDados = dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"

            ' When both dates are equal, only one date is shown. Otherwise the text reads "start -
            ' end", with each Date converted by string concatenation under the current culture.
            If Data_Inicio50 = Data_Fim50 Then
                tudo.PeriodoDoRelatorio = Data_Inicio50
            Else
                tudo.PeriodoDoRelatorio = Data_Inicio50 & " - " & Data_Fim50
            End If

            tudo.NomeDoUsuario = "xxxxxxxxxxxxxxxxxxxxxxxxxxxxx"
            tudo.NomeDoResponsavel = tudo.NomeDoUsuario

            ' This overwrites the NIF set above, after the header has already been built. In
            ' training mode, the header shows the programador NIF while this property holds the
            ' company's.
            tudo.NIFDaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            tudo.TelefoneEmpresa = NAVEGANDO.NÓS_SOMOS.Telefones

            tudo.TituloDoRelatorio = "HISTÓRICO DE NOTAS DE ENCOMENDA"
            tudo.ActividadeDaEmpresa = NAVEGANDO.NÓS_SOMOS.ActividadeDaEmpresa


            ' The signature line is built from the current clock, not from the report period. It
            ' takes the form "<PROVINCE>, AOS <day> DE <month name> DE <year>", and only the
            ' province is upper-cased here.
            Dim DataEmissao5 As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim MesdesteAno As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)

            tudo.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.Provincia) & ", AOS " & DataEmissao5 & " DE " & MesdesteAno & " DE " & Now.Year


            Lista.Add(tudo)
        End While

        'Return a lista
        Return Lista
        Finally
            ' If Open or ExecuteReader throws, Reg is still Nothing, so only the connection is
            ' closed.
            If Reg IsNot Nothing Then Reg.Close()
            bdConnection.Close()
        End Try

    End Function







#Region "PROPRIEDADES"


    ''' <summary>
    ''' The listing method never assigns CodigoVendaOrigemAGT, MotivoDaEmissao, ValorImposto,
    ''' ValorDaVenda, the *Texto properties, Observacao, DataVenda or AnoFiscal. They keep their
    ''' defaults: Nothing for strings and 0 for numbers.
    ''' </summary>
    Public Property NumeroOrdem() As String

    Public Property CodigoVendaSige() As String

    Public Property CodigoContraVendaAGT() As String

    Public Property CodigoVendaOrigemAGT() As String

    Public Property MotivoDaEmissao() As String

    Public Property NomeDaEmpresa() As String


    Public Property CodigoCliente() As String

    Public Property NomeCliente() As String

    Public Property ValorImposto() As Double
    Public Property ValorImpostoTexto() As String

    Public Property ValorDaVenda() As Double
    Public Property ValorDaVendaTexto() As String


    Public Property ValorBanco() As Double
    Public Property ValorCaixa() As Double
    Public Property ValorBancoTexto() As String
    Public Property ValorCaixaTexto() As String


    Public Property Observacao() As String

    Public Property DataEmissao() As String

    Public Property DataVenda() As String


    Public Property PeriodoDoRelatorio() As String

    Public Property NomeDeUsuario() As String
    Public Property NomeDoUsuario() As String


    Public Property TituloDoRelatorio() As String
    Public Property NomeDoResponsavel() As String
    Public Property DataAssinatura() As String


    Public Property CaminhoLogo1() As String

    Public Property FotoDados() As String
    Public Property ActividadeDaEmpresa() As String
    Public Property NIFDaEmpresa() As String
    Public Property TelefoneEmpresa() As String
    Public Property RodapePublicidadeJALNEVAN() As String
    Public Property EnderecoDaEmpresa() As String
    Public Property DadoTelefonico() As String
    Public Property EmailDaEmpresa() As String

    Public Property InfoCertificadoAGT() As String

    Public Property LegendaModoDeUso() As String
    Public Property CabecalhoDoRelatorio() As String

    Public Property AnoFiscal() As Integer

#End Region


End Class
