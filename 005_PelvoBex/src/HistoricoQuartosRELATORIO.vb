''LISTA TODAS AS OCUPACOES DO QUARTO EM QUAL QUER PELRIODO
Public Class HistoricoQuartosRELATORIO


    ''CODIGO ABSTRACTO DA CLASSE MODELO DE RELATORIO - 1

    Public Property NumeroOrdem As String
    ''' <summary>
    ''' These header, signature and footer fields hold the same values on every row built by the
    ''' listing method, because they come from the current date, the logged user and the company
    ''' data.
    ''' </summary>
    Public Property UsernameRegistrador As String
    Public Property NomeDaPessoaQueRegistou As String
    Public Property DataRegisto As String
    Public Property TituloDoRelatorio As String
    Public Property CabecalhoDoRelatorio As String
    Public Property DadosDoCabecalho As String
    Public Property DataAssinatura As String
    Public Property NomeDaEmpresa As String
    Public Property NomeDoSenhorUtilizador As String
    Public Property NomeDoGerente As String
    Public Property UsernameLogado As String
    Public Property NifDaEmpresa As String
    Public Property EnderecoDaEmpresa As String
    Public Property TelefoneNosso As String
    Public Property EmailDaEmpresa As String
    Public Property CaminhoLogo1 As String
    Public Property FotoDoCabecalho As String
    Public Property NomeMes As String
    Public Property RodapePublicidadeJALNEVAN As String

    ''AS PROPRIEDADES ABAIXO SAO USADAS NATURALMENTE NESTE RELATORIO

    Public Property CodigoQuarto As String
    ''' <summary>
    ''' Occupation fields are filled from the query columns by position, so each one depends on the
    ''' column order built in the listing method.
    ''' </summary>
    Public Property NomeQuarto As String
    Public Property CodigoCliente As String
    Public Property NomeCliente As String
    Public Property DataHoraRegisto As String
    Public Property DataHoraEntrada As String
    Public Property DataHoraSaida As String
    Public Property CodigoAGT As String
    Public Property NomeServico As String
    Public Property PeridoDoHistorico As String
    Public Property CodigoServicoQuarto As String
    Public Property CodigoOcupacaoQuarto As String
    Public Property TempoEmHoras As String ''O tempo relativo do prespago, ou pequeno almoco incluso 
    Public Property DataHoraSaidaReal As String ''Este campo pode estar vazio, porque existem cliente que nao especificaram a data de saida
    ''' <summary>
    ''' EstadoDeOcupadoEN receives the OcupacaoFinalizada column, and EstadoDeOcupadoPT is a copy of
    ''' it; CorDoEstado is a colour name chosen from that text.
    ''' </summary>
    Public Property EstadoDeOcupadoEN As String
    Public Property EstadoDeOcupadoPT As String
    Public Property CorDoEstado As String


    ''' <summary>
    ''' Runs one query for every room occupation registered between the two dates and returns one
    ''' report row per occupation, newest registration first, or an empty list when nothing matches.
    ''' IdQuarto50 is not used in the query, so rows for all rooms come back. UsarCor50 only decides
    ''' whether CorDoEstado varies with the occupation state.
    ''' </summary>
    Public Shared Function LISTAR_REGISTO_DE_OCUPACAO_DO_QUARTO(IdQuarto50 As String, DataInicio50 As DateTime, DataFim50 As DateTime, UsarCor50 As Boolean) As List(Of HistoricoQuartosRELATORIO)
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        ' The connection string comes from shared connection settings, and the connection stays
        ' open until every row has been read.
        Conexao.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Conexao.Open()

        ' The column list is concatenated from these pieces, so the final order is 15 columns at
        ' indexes 0 to 14, which the reader loop relies on; D contributes nothing.
        Dim A, B, C, D, E As String
        A = "Q.CodigoQuarto, Q.CodigoServicoQuarto, Q.CodigoOcupacaoQuarto,"
        B = "Q.CodigoCliente, Q.DataRegisto, Q.DataHoraRegisto, Q.TempoEmHoras,"
        C = "Q.DataHoraEntrada, Q.DataHoraSaida, Q.DataHoraSaidaReal, Q.CodigoDocumentoAGT, Q.OcupacaoFinalizada,"
        D = ""
        E = "K.Designacao, S.DesignacaoDoServico, A.Designacao"
        Dim CAMPOS As String = A & B & C & D & E

        ' The joins are written as WHERE conditions. CDATE converts the stored registration date
        ' so BETWEEN compares dates, and BETWEEN includes both ends.
        Dim Where As String = " WHERE Q.CodigoCliente = K.CodigoCliente AND Q.CodigoServicoQuarto = S.CodigoServicoDoQuarto and Q.CodigoQuarto = A.CodigoQuarto AND CDATE(Q.DataRegisto) BETWEEN ? AND ?"

        Dim Ordem As String = " ORDER BY Q.DataHoraRegisto DESC"

        Dim Complemento As String = ""

        ' Each occupation row joins one client, one room service and one room; an occupation
        ' without a match in any of the three tables is left out.
        Dim SQL As String = "SELECT " & CAMPOS & " FROM tb17OcupacoesDeQuarto as Q, tb01Clientes as K, tb17ServicosDoQuarto as S, tb17Quartos as A" & Where & Complemento & Ordem & ""

        Comando.CommandText = SQL
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' OleDb binds "?" placeholders by position and ignores the parameter names, so the start
        ' date must be added before the end date.
        Comando.Parameters.Add("@DataInicio", OleDb.OleDbType.Date).Value = DataInicio50
        Comando.Parameters.Add("@DataFim", OleDb.OleDbType.Date).Value = DataFim50
        Dim Tabela As OleDb.OleDbDataReader = Comando.ExecuteReader

        Dim Lista_produzida As New List(Of HistoricoQuartosRELATORIO)
        ' The counter gives each row a 1-based sequence number in the order the rows are read,
        ' which is newest registration first.
        Dim numeroDeOrdem As Integer = 0

        Dim DataRegisto As DateTime
        Dim DiaDeAsinatura, MesAssinatura As String
        While Tabela.Read = True
            numeroDeOrdem += 1
            Dim Objecto As New HistoricoQuartosRELATORIO
            ' The counter is passed with a length of 3.
            Objecto.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(numeroDeOrdem, 3)

            Objecto.CodigoQuarto = Tabela(0)
            Objecto.CodigoServicoQuarto = Tabela(1)
            Objecto.CodigoOcupacaoQuarto = Tabela(2)
            Objecto.CodigoCliente = Tabela(3)
            ' The registration date is kept in a DateTime local and is only formatted for the row
            ' further down.
            DataRegisto = Tabela(4)

            Objecto.DataHoraRegisto = Tabela(5)
            Objecto.TempoEmHoras = Tabela(6)
            Objecto.DataHoraEntrada = Tabela(7)
            Objecto.DataHoraSaida = Tabela(8)
            Objecto.DataHoraSaidaReal = Tabela(9)
            ''EM PORTUGUES EQUIVALE A  Codigo de Documeto AGT
            Objecto.CodigoAGT = Tabela(10)

            ' Column 11 is Q.OcupacaoFinalizada, and columns 12 to 14 are the client, service and
            ' room designations, in the order they were listed in E.
            Objecto.EstadoDeOcupadoEN = Tabela(11)
            Objecto.NomeCliente = Tabela(12)
            Objecto.NomeServico = Tabela(13)
            Objecto.NomeQuarto = Tabela(14)

            Objecto.EstadoDeOcupadoPT = Objecto.EstadoDeOcupadoEN


            ' The DateTime is turned into text by the current culture before the first 10
            ' characters are taken, so with a dd/MM/yyyy culture "25/03/2024 00:00:00" becomes
            ' "25/03/2024".
            Objecto.DataRegisto = Microsoft.VisualBasic.Left(DataRegisto.Date, 10)

            ' Black is the default and stays in place whenever UsarCor50 is False.
            Objecto.CorDoEstado = "Black"

            If UsarCor50 = True Then
                ' Uppercasing makes the comparison ignore case, so "ocupado" and "Ocupado" both
                ' give Red and "livre" gives Green; any other text gives Black.
                If UCase(Objecto.EstadoDeOcupadoPT) = "OCUPADO" Then
                    Objecto.CorDoEstado = "Red"
                ElseIf UCase(Objecto.EstadoDeOcupadoPT) = "LIVRE" Then
                    Objecto.CorDoEstado = "Green"
                Else
                    Objecto.CorDoEstado = "Black"
                End If
            End If


            ' The period text is the same for every row. A single date is shown once, and a range
            ' is shown as "start - end", each part trimmed to 10 characters of its
            ' culture-formatted text.
            If DataInicio50 = DataFim50 Then
                Objecto.PeridoDoHistorico = Microsoft.VisualBasic.Left(DataInicio50, 10)
            Else
                Objecto.PeridoDoHistorico = Microsoft.VisualBasic.Left(DataInicio50, 10) & " - " & Microsoft.VisualBasic.Left(DataFim50, 10)
            End If

            ' The signature date uses the machine clock at the moment each row is built, with the
            ' month number passed to BUSCAR_NOME_APARTIR_DO_NUMERO for the month text.
            DiaDeAsinatura = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            MesAssinatura = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Month, 2)

            Objecto.DataAssinatura = "UÍGE, AOS " & DiaDeAsinatura & " DE " & Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " DE " & Now.Year

            ''CAMINHO DAS FOTOS HAODE ESTAR SOLTO NA PASTA DA EMPRESA
            ''FOTO COR/LOGOTIPO JALNEVAN COR/ FOTO COR DA EMPRESA
            Objecto.FotoDoCabecalho = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/" & "Logo.png"
            ' The logo path and the header photo path are the same file: Logo.png in the company
            ' photo folder.
            Objecto.CaminhoLogo1 = Objecto.FotoDoCabecalho

            '''#######################################################################################################################################
            Dim Designacao As String = NAVEGANDO.NÓS_SOMOS.Designacao & CHR(13) & CHR(10) & NAVEGANDO.NÓS_SOMOS.ActividadeDaEmpresa & CHR(13) & CHR(10)
            ' Each header part ends with CR LF, so the uppercased header prints as separate lines
            ' for name, activity, address, NIF, phone and province.
            Dim Enderecao As String = NAVEGANDO.NÓS_SOMOS.Endereco & CHR(13) & CHR(10) & "NIF: " & NAVEGANDO.NÓS_SOMOS.Contribuinte & CHR(13) & CHR(10)
            Dim Telefone As String = "Tel: " & NAVEGANDO.NÓS_SOMOS.Telefones & CHR(13) & CHR(10) & NAVEGANDO.NÓS_SOMOS.Provincia & "-Angola"
            ''############################################################################################################################################

            ''############################################################################################################################################
            ''OS ITEMS ABAIXO PODEM SER ESTATICOS PARA O CASO DO JALNEVAN, MAS NO CASO DO PALCO, PODE-SE USAR UM REGISTO NA TABELA DO FICHEIRO DOS DADOS GERAIS DA EMPRESA
            Objecto.CabecalhoDoRelatorio = UCase(Designacao & Enderecao & Telefone)

            ''CASO NAO POSSA ASSUMIR OS DEMAIS "EMPRESAS" ESTES CAMPOS SAO FEITOS EM VB NET NO CARREGAMENTO DOS OBJECTOS VIRTUAIS
            Objecto.NifDaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            Objecto.EmailDaEmpresa = NAVEGANDO.NÓS_SOMOS.Email
            Objecto.TelefoneNosso = NAVEGANDO.NÓS_SOMOS.Telefones
            Objecto.EnderecoDaEmpresa = NAVEGANDO.NÓS_SOMOS.Sede


            ''SENHOR UTILIZADOR/USARIO
            Objecto.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
            Objecto.UsernameLogado = EU2.USER_NAME


            ' The header data block repeats the company fields just stored on the object, one
            ' labelled line each, with no line break after the phone.
            Dim Dados_01 As String = "NIF: " & Objecto.NifDaEmpresa & CHR(13) & CHR(10)
            Dim Dados_02 As String = "ENDEREÇO: " & Objecto.EnderecoDaEmpresa & CHR(13) & CHR(10)
            Dim Dados_03 As String = "EMAIL: " & Objecto.EmailDaEmpresa & CHR(13) & CHR(10)
            Dim Dados_04 As String = "TELEFONE: " & Objecto.TelefoneNosso

            ''DADOS DO CABECALHO PODEM POR TUDO, MAS VAMOS PRINCIPIAR EMITINDO
            Objecto.DadosDoCabecalho = Dados_01 & Dados_02 & Dados_03 & Dados_04
            ''############################################################################################################################################

            ''A DECLARACAO DOS DADOS ABAIXO E PARA FINS DE CERTIDOES, AFASTAMENTOS....
            Objecto.NomeDaEmpresa = NAVEGANDO.NÓS_SOMOS.Designacao


            ' The footer text from the shared programmer info gets the hotel module label appended
            ' to it.
            Objecto.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE & "  [MÓDULO - GESTÃO HOTELEIRA]"

            ''''''AGORA PODEMOS COMBINAR ESTE MODELO DE RELATORIO NOUTRAS CLASSES

            ''TITULO DO RELATORIO
            ''''''''''''''LINHAS ABAIXO PODEM FICAR SIMPLESMENTE VAZIO HISTORICO DE TABELA DE PRECOS, LISTA DE UTILIADORES....
            Objecto.TituloDoRelatorio = "TABELA DE PREÇOS"
            ' The title is a fixed text set on every row before the row is added to the list.
            Lista_produzida.Add(Objecto)
        End While
        ' The connection is closed only after the loop ends, and the reader is used until then.
        Conexao.Close()

        ' The list keeps the query's descending registration order.
        Return Lista_produzida
    End Function
End Class
