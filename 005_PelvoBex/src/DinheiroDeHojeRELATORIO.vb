' Builds the rows of a daily cash report for one user, with this class serving as both the row
' type and the query helper. Each row comes from a record of one user's individual cash box on a
' chosen date. BUSCAR_DINHEIRO_RECEBIDO_HOJE supplies the day's amount, which gives the final
' balance. Each row also carries company header text, footer, certificate text and a signature
' line taken from shared objects (NAVEGANDO.NÓS_SOMOS, dalbenia, programador, EU2). The stored
' connection string must be set through the constructor before either query runs.
Imports Torvalor
Imports Lanrobex
Imports System.Data.OleDb

Public Class DinheiroDeHojeRELATORIO
    Property NumeroOrdem As String
    Property CodigoCaixa As String
    Property CodigoCaixaIndividual As String
    Property ValorCaixa As Double
    Property ValorBanco As Double
    Property ValorCliente As Double
    ''' <summary>
    ''' These three balance properties hold text already formatted with the "AOA" code, not numbers,
    ''' so the report shows them as given.
    ''' </summary>
    Property SaldoInicial As String
    Property SaldoFinal As String
    Property SaldoDoDia As String
    Property DataRegistoDiarioTexto As String
    Property NomeDeUsuario As String
    Property NomeEmpresa As String
    Property NomeDoUsuario As String
    Property TituloDoRelatorio As String
    Property NomeDoResponsavel As String
    Property DataAssinatura As String
    Property CaminhoLogo1 As String
    Property FotoDados As String
    Property InfoCertificadoAGT As String
    Property LegendaModoDeUso As String
    Property CabecalhoDoRelatorio As String
    Property AnoFiscal As Integer
    Property NIFDaEmpresa As String
    Property EnderecoDaEmpresa As String
    Property DadoTelefonico As String
    Property EmailDaEmpresa As String
    Property RodapePublicidadeJALNEVAN As String
    Property ApelidoDoIC As String

    ''' <summary>
    ''' Connection string set only by the constructor and used by both queries.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' Each row item built in the listing also gets this string, so any row could run the queries
    ''' itself.
    ''' </summary>
    Sub New(String_de_conexao_local50 As String)
        MyBase.New()
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Returns an empty list when the user has no cash-box record for that date.
    ''' </summary>
    Function LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_DIA1(ByVal Data_Inicio50 As Date, ByVal UsuarioMesmo50 As String) As List(Of DinheiroDeHojeRELATORIO)
        Dim VENDAS_DO_VENDEDOR_HOJE As New VendasOuPsDoUsuario(String_de_conexao_local80)
        Dim conexao As New OleDbConnection
        Dim comando As New OleDbCommand
        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()
        ' The OleDb "?" placeholder is positional, so the parameter name added below is ignored
        ' and only the order of added parameters matters. CDATE on both sides compares the stored
        ' value with the requested date.
        Dim Filtro As String = "CDATE(DataRegistoDiario) = CDATE('" & Data_Inicio50 & "') " & _
            "AND UsuarioMesmo = ?"
        Dim Colunas_seleccionadas As String = "CodigoCaixa, CodigoCaixaIndividual, DataRegistoDiario, ValorInicial, ValorFinal"
        Dim Consulta As String = "SELECT " & Colunas_seleccionadas & " FROM tb05CaixasIndividual WHERE " & Filtro & ""
        comando.CommandText = Consulta
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        comando.Parameters.AddWithValue("@UsuarioMesmo", UsuarioMesmo50)
        Dim leitor As OleDbDataReader = comando.ExecuteReader
        Dim Lista As New List(Of DinheiroDeHojeRELATORIO)
        Dim Contador As Integer = 0
        Dim DadosDoItem As DinheiroDeHojeRELATORIO
        While leitor.Read
            DadosDoItem = New DinheiroDeHojeRELATORIO(String_de_conexao_local80)
            Contador = Contador + 1
            ' The running counter numbers the rows in read order, passed with a requested length
            ' of 2.
            DadosDoItem.NumeroOrdem = (Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador, 2))
            DadosDoItem.CodigoCaixa = leitor(0)
            DadosDoItem.CodigoCaixaIndividual = leitor(1)
            DadosDoItem.DataRegistoDiarioTexto = leitor(2)
            Dim ValorInicialstatico As Double = leitor(3)
            Dim valorFinalStatico As Double = leitor(4)
            ' This lookup runs once per row with the same date and user, so every row of one call
            ' gets the same received amount.
            Dim VALOR_DINHEIRO_RECEBIDO_HOJE As Double = BUSCAR_DINHEIRO_RECEBIDO_HOJE(Data_Inicio50, UsuarioMesmo50)
            ' Worked example: an initial value of 5000 and 1200 received gives a final balance of
            ' 6200 and a day balance of 1200.
            Dim Caixa_mais_Dinheiro_recebido As Double = VALOR_DINHEIRO_RECEBIDO_HOJE + ValorInicialstatico
            DadosDoItem.SaldoInicial = Converter.COLOCAR_NO_FORMATO_CLIENTE(ValorInicialstatico, False, _
            "AOA", 4)
            DadosDoItem.SaldoFinal = Converter.COLOCAR_NO_FORMATO_CLIENTE(Caixa_mais_Dinheiro_recebido, False, _
            "AOA", 4)
            DadosDoItem.SaldoDoDia = Converter.COLOCAR_NO_FORMATO_CLIENTE(VALOR_DINHEIRO_RECEBIDO_HOJE, False, _
            "AOA", 4)
            DadosDoItem.RodapePublicidadeJALNEVAN = programador.DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN()
            DadosDoItem.InfoCertificadoAGT = programador.DEFINIR_INFO_CERTIFICADO_AGT("")
            DadosDoItem.NomeDeUsuario = UsuarioMesmo50
            DadosDoItem.NomeDoResponsavel = EU2.NOME_COMPLETO
            'CONDIÇÕES DA INFO DA EMPRESA RECEPTORA
            Dim NIFDoReceptor As String = ""
            Dim EnderecoDoReceptor As String = ""
            Dim NomeDoReceptor As String = ""
            Dim FotoLogoDoReceptor As String = ""
            Dim FotoVinheta As String = ""
            Dim ApelidoDoIC As String = ""
            Dim EmailDoReceptor As String = ""
            Dim LegendaModoDeUso As String = ""
            'CONDIÇÕES NO CASO DE O RESPONSAVEL TER DADOS JALNEVAN
            LegendaModoDeUso = ""
            NIFDoReceptor = NAVEGANDO.NÓS_SOMOS.Contribuinte
            EmailDoReceptor = NAVEGANDO.NÓS_SOMOS.Email
            ' The local named ApelidoDoIC carries the telephone numbers into DadoTelefonico, not
            ' into the ApelidoDoIC property.
            ApelidoDoIC = NAVEGANDO.NÓS_SOMOS.Telefones
            EnderecoDoReceptor = NAVEGANDO.NÓS_SOMOS.Sede
            NomeDoReceptor = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            FotoLogoDoReceptor = dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            FotoVinheta = dalbenia.Pasta_de_Fotos_da_Empresa & "/Fundo.png"
            DadosDoItem.LegendaModoDeUso = LegendaModoDeUso
            DadosDoItem.NIFDaEmpresa = NIFDoReceptor
            DadosDoItem.EmailDaEmpresa = EmailDoReceptor
            DadosDoItem.DadoTelefonico = ApelidoDoIC
            DadosDoItem.EnderecoDaEmpresa = EnderecoDoReceptor
            DadosDoItem.RodapePublicidadeJALNEVAN = programador.DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN()
            DadosDoItem.InfoCertificadoAGT = programador.DEFINIR_INFO_CERTIFICADO_AGT("")
            DadosDoItem.NomeEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            DadosDoItem.CaminhoLogo1 = dalbenia.Caminho_completo_da_foto_do_Logotipo
            DadosDoItem.FotoDados = dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"

            '2222222222222222222222222222222222222222222222222222222222222222222222222222222222 
            'DEFINIR O NOME E OS CABEÇALHOS PRINCIPAIS DO RELATORIO
            Dim BLOCO_NIF As String
            BLOCO_NIF = "NIF: " & DadosDoItem.NIFDaEmpresa & vbCrLf
            Dim BLOCO_ENDERECO As String
            BLOCO_ENDERECO = "ENDEREÇO: " & DadosDoItem.EnderecoDaEmpresa & vbCrLf
            Dim BLOCO_EMAIL As String
            BLOCO_EMAIL = "EMAIL: " & DadosDoItem.EmailDaEmpresa & vbCrLf
            Dim BLOCO_TELEFONE As String
            BLOCO_TELEFONE = "TELEFONE: " & DadosDoItem.DadoTelefonico
            ' NIF, address and email each end with a line break while the telephone line does not,
            ' so the header has four lines and no trailing break. The whole block is upper-cased.
            DadosDoItem.CabecalhoDoRelatorio = UCase(BLOCO_NIF & BLOCO_ENDERECO & BLOCO_EMAIL & BLOCO_TELEFONE)
            DadosDoItem.TituloDoRelatorio = "DISUMO DE CAIXA"
            'ZONA 4444444444444444444444444444444444 onde iremos buscar a data completa por formatar
            Dim DIA_DE_ORDEM_HOJE_numero As String
            ' The signature date uses the current clock, not Data_Inicio50, so a report for a past
            ' day is still signed with today's day, month name and year.
            DIA_DE_ORDEM_HOJE_numero = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim MES_DE_ORDEM_HOJE_TEXTO As String
            MES_DE_ORDEM_HOJE_TEXTO = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            'COLOQUIAL 00000000000000000000000000000000000000000000000000000000000000000000000000
            DadosDoItem.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.Provincia) _
                & ", AOS " & DIA_DE_ORDEM_HOJE_numero & " DE " & MES_DE_ORDEM_HOJE_TEXTO & " DE " & Now.Year
            Lista.Add(DadosDoItem)
        End While
        conexao.Close()
        Return Lista
    End Function

    ''' <summary>
    ''' Reads only the first ValorCaixa row from tb08Gastos for that date and user and ignores any
    ''' further rows.
    ''' </summary>
    Function BUSCAR_DINHEIRO_RECEBIDO_HOJE(ByVal Data_Inicio50 As Date, ByVal UsuarioMesmo50 As String) As Double

        Try
            Dim VENDAS_DO_VENDEDOR_HOJE As New VendasOuPsDoUsuario(String_de_conexao_local80)
            Dim conexao As New OleDbConnection
            Dim comando As New OleDbCommand
            conexao.ConnectionString = String_de_conexao_local80
            conexao.Open()
            Dim Filtro As String = "CDATE(DataRegistoDiario) = CDATE('" & Data_Inicio50 & "') " & _
                "AND UsuarioMesmo = ?"
            Dim Colunas_seleccionadas As String = "ValorCaixa"
            Dim Consulta As String = "SELECT " & Colunas_seleccionadas & " FROM tb08Gastos WHERE " & Filtro & ""
            comando.CommandText = Consulta
            comando.CommandType = CommandType.Text
            comando.Connection = conexao
            comando.Parameters.AddWithValue("@UsuarioMesmo", UsuarioMesmo50)
            Dim leitor As OleDbDataReader = comando.ExecuteReader
            ' When no row matches, Read returns False and reading column 0 throws. The Catch then
            ' turns this into 0.0, and it does the same for a null value or any connection error.
            leitor.Read()
            Dim saldo As Double = leitor(0)
            conexao.Close()
            Return saldo
        Catch ex As Exception
            Return 0.0  'NÃO EXISTE NENHUMA MOVIMENTAÇÃO
        End Try
    End Function

End Class
