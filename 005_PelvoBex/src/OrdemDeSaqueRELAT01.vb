' Reads one withdrawal order from tb08OrdensDeSaque by its code and turns each matching row into a
' report object for printing. The class is both the row shape, through its properties, and the
' factory, through the shared CRIAR_UMA_FICHA. For each row, the factory fills an object from some
' database columns, the company record in NAVEGANDO.NÓS_SOMOS, the current user in EU2, fixed
' Portuguese intro text and today's date. The OleDb connection is opened with
' dalbenia.String_de_Conexao, and the reader and connection are closed in a Finally block, even
' when reading fails.
Imports System.Data.OleDb
Imports Torvalor.ConexaoComBDTorvalor.VARIAVEIS_DE_CONEXAO
Imports Torvalor.Converter
Imports Torvalor.Soldevan
Imports Torvalor.Numeros
Imports PelvoBex.Chavetas
Imports Lanrobex

Public Class OrdemDeSaqueRELAT01

    ''' <summary>
    ''' Set from the 1-based row counter through
    ''' Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO with a length argument of
    ''' 3.
    ''' </summary>
    Public Property NumeroOrdem As String
    Public Property DataRegisto As String
    Public Property TituloDoRelatorio As String
    Public Property CabecalhoDoRelatorio As String
    Public Property DadosDoCabecalho As String
    Public Property DataAssinatura As String
    Public Property NomeDaEmpresa As String
    Public Property NomeDoSenhorUtilizador As String
    Public Property NomeDoGerente As String
    Public Property USERNAME As String
    Public Property NifDaEmpresa As String
    Public Property ENDERECO As String
    Public Property TELEFONE As String
    Public Property EMAIL As String
    Public Property CaminhoLogo1 As String
    Public Property Foto As String
    Public Property RodapePublicidadeJALNEVAN As String
    Public Property CodigoSaque As String
    Public Property FinalidadeDoSaque As String
    ''' <summary>
    ''' Raw amount from the database; ValorDoSaqueTexto holds the same amount formatted for display
    ''' with the "AOA" currency.
    ''' </summary>
    Public Property ValorDoSaque As Double
    Public Property ValorDoSaqueTexto As String
    Public Property EstadoDoSaque As String
    Public Property CorDoSaque As String
    Public Property NomeDaEntidade As String
    Public Property ComentarioIntroducao As String
    Public Property ComentarioSobreAnexos As String
    Public Property PeriodoSeleccionado As String

    ''' <summary>
    ''' Returns one object per row whose CodigoOrdemSaque equals CodigoSaque50, in DataRegistoDiario
    ''' order. If no row matches, it returns an empty list rather than Nothing.
    ''' </summary>
    Public Shared Function CRIAR_UMA_FICHA(CodigoSaque50 As String) As List(Of OrdemDeSaqueRELAT01)
        Dim CampoB, CampoC, CampoD, CampoE, ExtensaoDoCampos, NossoVerdadeiroComando, Condicoes, OrdemPreferida As String
        Dim DR2001 As OleDbDataReader = Nothing
        Dim CONTADOR As Integer

        Dim CampoA, ComentarioIntroducao1, ComentarioIntroducao2, ComentarioIntroducao3, Massema, Moredema, Contacto01, Contacto02, Contacto03, NIFDaEmpresa, EnderecoDaEmpresa, DataDaAssinatura, MesDaAssinatura, Titulo02, CodigoDaOrdem, PreparadoPor, InstituicaoFinanceira, NumeroDaConta As String

        Dim DataDeEmissão, DataDaExecussao As DateTime
        Dim Executada, LancadoNaTesouraria, LancadoNaContabilidade As Boolean
        Dim TipoEntidade As String
        Dim BeneficiarioID, DestinoID As Object
        Dim CodigoDoSaque, UsernameExecussao As String
        Dim UserenameRegisto, UsernameDoUsuarioMesmo As String
        Dim AnoEconomicoID As Integer
        Dim LimNossa As List(Of OrdemDeSaqueRELAT01)
        Dim NovoObjecto1 As OrdemDeSaqueRELAT01

        ' The connection is opened before the Try, so a failed Open throws straight to the caller
        ' with nothing left to close.
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = dalbenia.String_de_Conexao
        Conexao.Open()
        Try

        CampoA = "CodigoOrdemSaque, TipoEntidade, CodigoEntidade, NomeEntidade,"
        CampoB = "ValordoSaque, DataRegistoDiario, Username, UsuarioMesmo, ContaBancariaDaEntidade, IbanDaEntidade,"
        CampoC = "FinalidadeDoSque, ObservacaoDeAnexos, LancadoNaTesouraria, LancadoNaContabilidade, ListaDeDestinatariosXML,"
        CampoD = "ObservacaoGeralTexto, ObservacaoGeralXML, Executada, DataExecussao,"
        CampoE = "UsuarioExecutor, AnoEconomico"

        ' Each fragment except the last ends with a comma, so joining them gives one valid column
        ' list of 21 names. Their order fixes the ordinal indexes 0 to 20 read in the loop, so
        ' adding or moving a column means renumbering every DR2001(n) below.
        ExtensaoDoCampos = CampoA + CampoB + CampoC + CampoD + CampoE
        Condicoes = " WHERE CodigoOrdemSaque = ?"
        OrdemPreferida = " ORDER BY DataRegistoDiario ASC"
        NossoVerdadeiroComando = "SELECT " & ExtensaoDoCampos & " FROM tb08OrdensDeSaque" & Condicoes & "" & OrdemPreferida & ""

        Comando.CommandText = NossoVerdadeiroComando
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' OleDb binds the "?" placeholder by position, not by the parameter name. If() replaces
        ' Nothing with an empty string, so the parameter always has a value.
        Comando.Parameters.AddWithValue("@CodigoOrdemSaque", If(CodigoSaque50, ""))
        DR2001 = Comando.ExecuteReader()
        LimNossa = New List(Of OrdemDeSaqueRELAT01)

        Dim GEmpregadoID, ModeloDaINT05, ModeloDaINT07, GCodigoCliente, GVendedor As Integer

        ModeloDaINT05 = 0
        GEmpregadoID = 0
        ModeloDaINT07 = 0
        GCodigoCliente = 0
        GVendedor = 0

        CONTADOR = 0
        ' Any number of rows is handled, and CONTADOR numbers them in read order.
        Do While DR2001.Read
            CONTADOR = CONTADOR + 1
            NovoObjecto1 = New OrdemDeSaqueRELAT01

            NovoObjecto1.NumeroOrdem = Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(CONTADOR, 3)
            ' Columns are assigned through implicit conversion with no DBNull check, so every
            ' selected column must hold a value; a null would throw here, and the Finally block
            ' would still close the reader and connection.
            NovoObjecto1.CodigoSaque = DR2001(0)
            TipoEntidade = DR2001(1)
            CodigoDaOrdem = DR2001(2)
            NovoObjecto1.NomeDaEntidade = DR2001(3)
            NovoObjecto1.ValorDoSaque = DR2001(4)
            DataDeEmissão = DR2001(5)
            UserenameRegisto = DR2001(6)
            UsernameDoUsuarioMesmo = DR2001(7)
            InstituicaoFinanceira = DR2001(8)
            NumeroDaConta = DR2001(9)
            NovoObjecto1.FinalidadeDoSaque = DR2001(10)
            NovoObjecto1.ComentarioSobreAnexos = DR2001(11)
            LancadoNaTesouraria = DR2001(12)
            LancadoNaContabilidade = DR2001(13)
            BeneficiarioID = DR2001(14)
            PreparadoPor = DR2001(15)
            DestinoID = DR2001(16)
            Executada = DR2001(17)
            DataDaExecussao = DR2001(18)
            UsernameExecussao = DR2001(19)
            AnoEconomicoID = DR2001(20)

            ' The fourth argument to COLOCAR_NO_FORMATO_CLIENTE is passed as 4; the other display
            ' fields get "------" as fixed filler.
            NovoObjecto1.ValorDoSaqueTexto = COLOCAR_NO_FORMATO_CLIENTE(NovoObjecto1.ValorDoSaque, False, "AOA", 4)
            NovoObjecto1.EstadoDoSaque = "------"
            NovoObjecto1.CorDoSaque = "------"
            ComentarioIntroducao1 = "O Chefe do departamento supra-citado, no uso das suas competências,"
            ComentarioIntroducao2 = " vem por este meio orientar a secção de tesouraria a executar a presente"
            ComentarioIntroducao3 = " ordem de pagamento, cuja descrição é apresentada na tabela a baixo."
            NovoObjecto1.ComentarioIntroducao = ComentarioIntroducao1 + ComentarioIntroducao2 + ComentarioIntroducao3
            NovoObjecto1.PeriodoSeleccionado = "------"

            ' The report title built further down uses this fixed text, not the code read from the
            ' row.
            CodigoDoSaque = "xxxxxxxxxxxxxxx"
            DataDaAssinatura = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            MesDaAssinatura = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Month, 2)
            ' The signature line uses today's date, not the order's emission or execution date.
            ' The day is passed through a two-character length helper and the month is written by
            ' name from BUSCAR_NOME_APARTIR_DO_NUMERO.
            NovoObjecto1.DataAssinatura = "UÍGE, AOS " & DataDaAssinatura & " DE " & BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " DE " & Now.Year
            NovoObjecto1.Foto = dalbenia.Pasta_de_Fotos_da_Empresa + "/Logo.png"

            Massema = NAVEGANDO.NÓS_SOMOS.Designacao + vbNewLine + NAVEGANDO.NÓS_SOMOS.ActividadeDaEmpresa + vbNewLine
            Moredema = NAVEGANDO.NÓS_SOMOS.Endereco + vbNewLine + "NIF: " + NAVEGANDO.NÓS_SOMOS.Contribuinte + vbNewLine
            Contacto03 = "Tel: " + NAVEGANDO.NÓS_SOMOS.Telefones + vbNewLine + NAVEGANDO.NÓS_SOMOS.Provincia + "-Angola"

            NovoObjecto1.CabecalhoDoRelatorio = UCase(Massema + Moredema + Contacto03)

            NovoObjecto1.NifDaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            NovoObjecto1.EMAIL = NAVEGANDO.NÓS_SOMOS.Email
            NovoObjecto1.TELEFONE = NAVEGANDO.NÓS_SOMOS.Telefones
            NovoObjecto1.ENDERECO = NAVEGANDO.NÓS_SOMOS.Sede
            NovoObjecto1.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
            NovoObjecto1.USERNAME = EU2.USER_NAME
            ' DadosDoCabecalho is four labelled lines (NIF, address, email, phone) in mixed case.
            ' The locals named NIFDaEmpresa and EnderecoDaEmpresa actually hold the EMAIL and
            ' TELEFONE lines.
            Contacto01 = "NIF: " & NovoObjecto1.NifDaEmpresa & vbNewLine
            Contacto02 = "ENDEREÇO: " & NovoObjecto1.ENDERECO & vbNewLine
            NIFDaEmpresa = "EMAIL: " & NovoObjecto1.EMAIL & vbNewLine
            EnderecoDaEmpresa = "TELEFONE: " & NovoObjecto1.TELEFONE

            NovoObjecto1.DadosDoCabecalho = Contacto01 + Contacto02 + NIFDaEmpresa + EnderecoDaEmpresa

            NovoObjecto1.NomeDaEmpresa = NAVEGANDO.NÓS_SOMOS.Designacao

            NovoObjecto1.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeAGT

            Titulo02 = "MAPA DE ORDENS DE SAQUE/" & CodigoDoSaque
            NovoObjecto1.TituloDoRelatorio = UCase(Titulo02)

            LimNossa.Add(NovoObjecto1)
        Loop
        ' The Finally block still runs before the caller receives the list.
        Return LimNossa
        Finally
            ' DR2001 stays Nothing if ExecuteReader threw, so the check avoids a second exception
            ' that would hide the first one.
            If DR2001 IsNot Nothing Then DR2001.Close()
            Conexao.Close()
        End Try
    End Function
End Class
