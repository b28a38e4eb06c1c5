' Builds the rows of a report listing room occupations registered within a date range. The shared
' function opens an OleDb connection and queries occupations joined to their clients, with the two
' dates bound as parameters. It turns each result row into an instance of this class. Each
' instance holds that occupation's data together with the header, signature and footer text taken
' from NAVEGANDO.NÓS_SOMOS and the logged-in user in EU2, so every item carries the same company
' details. The connection is closed in a Finally block whether the read succeeds or throws.
Imports System.Data.OleDb
Imports Torvalor

Public Class VendaQuartoHospedeRELATORIO
    ''' <summary>
    ''' Set only by the listing function, from a counter that starts at 1 and rises by one for each
    ''' row read.
    ''' </summary>
    Property NumeroOrdem As String
    Property UsernameRegistrador As String
    Property NomeDaPessoaQueRegistou As String
    Property DataRegisto As String
    Property DataHoraRegisto As Date
    Property TituloDoRelatorio As String
    Property CabecalhoDoRelatorio As String
    Property DadosDoCabecalho As String
    Property DataAssinatura As String
    Property NomeDaEmpresa As String
    Property NomeDoSenhorUtilizador As String
    Property NomeDoGerente As String
    Property UsernameLogado As String
    Property NifDaEmpresa As String
    Property EnderecoDaEmpresa As String
    Property TelefoneNosso As String
    Property EmailDaEmpresa As String
    Property CaminhoLogo1 As String
    Property FotoDoCabecalho As String
    Property NomeMes As String
    Property RodapePublicidadeJALNEVAN As String

    ''' <summary>
    ''' Filled per occupation from the query columns, except the fields that the listing function
    ''' sets to fixed text.
    ''' </summary>
    Property CodigoQuarto As String
    Property CodigoOcupacao As String
    Property CodigoCategoriaQuarto As String
    Property NomeQuarto As String
    Property NomeCliente As String
    Property CodigoCliente As String
    Property NomeCategoriaQuarto As String
    Property CodigoServicoQuarto As String
    Property NomeServicoQuarto As String
    Property OcupacaoFinalizadaEN As String
    Property OcupacaoFinalizadaPT As String
    Property DataHoraEntrada As String
    Property DataHoraSaida As String
    Property DataHoraSaidaReal As String
    Property PeridoDoHistorico As String
    Property Valordavenda As Double
    Property ValordavendaTexto As String

    Property CodigoDocumentoAGT As String
    Property TempoEmHoras As Integer
    Property CorDoEstado As String

    ''' <summary>
    ''' Returns one item per occupation whose registration date falls between the two dates, both
    ''' ends included, or an empty list when none match. When UsarCor50 is False, every item keeps
    ''' the colour Black.
    ''' </summary>
    Public Shared Function LISTAR_OCUPACOES_OU_VENDAS(
                                  ByVal DataInicio50 As Date,
                                  ByVal DataFim50 As Date,
                                  ByVal UsarCor50 As Boolean) As List(Of VendaQuartoHospedeRELATORIO)

        Dim Conexao2 As New OleDbConnection
        Dim Comando2 As New OleDbCommand
        Conexao2.ConnectionString = dalbenia.String_de_Conexao
        Conexao2.Open()
        ' The Try starts only after Open succeeds, so the Finally never closes a connection that
        ' failed to open.
        Try

        ' The order of these columns sets the reader ordinals 0 to 12 used in the loop, so adding
        ' or moving a column means renumbering every Linha2(n) read.
        Dim Vista1, Vista2, Vista3, Vista4, Vista5 As String
        Vista1 = "O.CodigoQuarto, O.CodigoServicoQuarto, O.CodigoOcupacaoQuarto,"
        Vista2 = "O.CodigoCliente, O.DataRegisto, O.DataHoraRegisto, O.TempoEmHoras,"
        Vista3 = "O.DataHoraEntrada, O.DataHoraSaida,"
        Vista4 = "O.DataHoraSaidaReal, O.CodigoDocumentoAGT, O.OcupacaoFinalizada,"
        Vista5 = "C.Designacao"
        Dim A, B, F As String
        A = Vista1 & Vista2 & Vista3 & Vista4 & Vista5

        Dim Filtro As String
        ' Listing both tables in FROM and matching CodigoCliente here acts as an inner join, so an
        ' occupation without a matching client is left out. CDATE converts DataRegisto so that it
        ' can be compared with the Date parameters.
        Filtro = " WHERE O.CodigoCliente = C.CodigoCliente AND " &
                 "CDATE(O.DataRegisto) BETWEEN ? AND ?"

        B = ""

        F = "SELECT " & A & " FROM tb17OcupacoesDeQuarto as O, tb01Clientes as C" & Filtro & "" & B & ""
        Comando2.CommandText = F
        Comando2.CommandType = CommandType.Text
        Comando2.Connection = Conexao2
        ' OleDb binds the ? markers by position and not by name, so the start date must be added
        ' before the end date.
        Comando2.Parameters.Add("@DataInicio", OleDbType.Date).Value = DataInicio50
        Comando2.Parameters.Add("@DataFim", OleDbType.Date).Value = DataFim50
        Dim Linha2 As OleDbDataReader

        Linha2 = Comando2.ExecuteReader()

        Dim Lista2 As New List(Of VendaQuartoHospedeRELATORIO)
        Dim NumeroOrdem2 As Integer = 0

        ' NumeroOrdem2 numbers the items in reader order, which this query does not fix with ORDER
        ' BY.
        Do While Linha2.Read = True
            NumeroOrdem2 += 1
            Dim OperadorQueRegistou As New VendaQuartoHospedeRELATORIO
            OperadorQueRegistou.NumeroOrdem = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NumeroOrdem2, 3)
            OperadorQueRegistou.CodigoQuarto = Linha2(0)
            OperadorQueRegistou.CodigoServicoQuarto = Linha2(1)
            OperadorQueRegistou.CodigoOcupacao = Linha2(2)
            OperadorQueRegistou.CodigoCliente = Linha2(3)
            ' Held as a Date only to be cut down to text further on, because DataRegisto is a
            ' String property.
            Dim DataRegisto50 As Date = Linha2(4)
            OperadorQueRegistou.DataHoraRegisto = Linha2(5)
            OperadorQueRegistou.TempoEmHoras = Linha2(6)

            OperadorQueRegistou.DataHoraEntrada = Linha2(7)
            OperadorQueRegistou.DataHoraSaida = Linha2(8)
            OperadorQueRegistou.DataHoraSaidaReal = Linha2(9)
            OperadorQueRegistou.CodigoDocumentoAGT = Linha2(10)
            OperadorQueRegistou.OcupacaoFinalizadaEN = Linha2(11)
            OperadorQueRegistou.NomeCliente = Linha2(12)
            OperadorQueRegistou.Valordavenda = 777
            OperadorQueRegistou.ValordavendaTexto = COLOCAR_NO_FORMATO_CLIENTE(OperadorQueRegistou.Valordavenda, True, "AOA", 4)
            ' Left turns the Date into text in the current culture's format and keeps its first 10
            ' characters, which normally drops the time part.
            OperadorQueRegistou.DataRegisto = Left(DataRegisto50, 10)
            OperadorQueRegistou.OcupacaoFinalizadaPT = OperadorQueRegistou.OcupacaoFinalizadaEN
            OperadorQueRegistou.NomeServicoQuarto = "Nome do serviço"
            OperadorQueRegistou.CorDoEstado = "Black"
            ' The check is case-insensitive because both sides are upper case. For example, a
            ' value of "ocupado" gives Red, "Livre" gives Green, and any other value stays Black.
            If UsarCor50 = True Then
                If UCase(OperadorQueRegistou.OcupacaoFinalizadaPT) = "OCUPADO" Then
                    OperadorQueRegistou.CorDoEstado = "Red"
                ElseIf UCase(OperadorQueRegistou.OcupacaoFinalizadaPT) = "LIVRE" Then
                    OperadorQueRegistou.CorDoEstado = "Green"
                Else
                    OperadorQueRegistou.CorDoEstado = "Black"
                End If
            End If

            ' The comparison covers the full Date, time included. Two different times on the same
            ' day therefore produce the "start - end" form, even though both halves show the same
            ' date.
            If DataInicio50 = DataFim50 Then
                OperadorQueRegistou.PeridoDoHistorico =
                    Left(DataInicio50, 10)
            Else
                OperadorQueRegistou.PeridoDoHistorico =
                    Left(DataInicio50, 10) & " - " & Left(DataFim50, 10)
            End If

            'Gerar a data de assinatura
            Dim dia7, Mes7 As String
            dia7 = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Mes7 = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Month, 2)
            ' Built from Now for each row, so every item in one call gets the current day, the
            ' month name looked up from the month number, and the year.
            OperadorQueRegistou.DataAssinatura =
                    "UÍGE, AOS " & dia7 & " DE " & Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " DE " & Now.Year

            OperadorQueRegistou.FotoDoCabecalho = dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            OperadorQueRegistou.CaminhoLogo1 = OperadorQueRegistou.FotoDoCabecalho
            Dim RazaoSocial, Sede, ContactosTodos As String
            RazaoSocial = NAVEGANDO.NÓS_SOMOS.Designacao & vbCrLf & NAVEGANDO.NÓS_SOMOS.ActividadeDaEmpresa & vbCrLf
            Sede = NAVEGANDO.NÓS_SOMOS.Endereco & vbCrLf & "NIF: " & NAVEGANDO.NÓS_SOMOS.Contribuinte & vbCrLf
            ContactosTodos = "Tel: " & NAVEGANDO.NÓS_SOMOS.Telefones & vbCrLf & NAVEGANDO.NÓS_SOMOS.Provincia & "-Angola"
            ' Three blocks separated by line breaks: the company name and activity, then the
            ' address and NIF, then the phones and province. The whole text is upper-cased, unlike
            ' DadosDoCabecalho below.
            OperadorQueRegistou.CabecalhoDoRelatorio =
                UCase(RazaoSocial & Sede & ContactosTodos)

            OperadorQueRegistou.NifDaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            OperadorQueRegistou.EmailDaEmpresa = NAVEGANDO.NÓS_SOMOS.Email
            OperadorQueRegistou.TelefoneNosso = NAVEGANDO.NÓS_SOMOS.Telefones
            ' Comes from Sede, whereas the Sede text in CabecalhoDoRelatorio uses Endereco.
            OperadorQueRegistou.EnderecoDaEmpresa = NAVEGANDO.NÓS_SOMOS.Sede
            OperadorQueRegistou.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
            OperadorQueRegistou.UsernameLogado = EU2.USER_NAME
            Dim Nif, Endereco, Email, Telefone As String
            Nif = "NIF: " & OperadorQueRegistou.NifDaEmpresa & vbCrLf
            Endereco = "ENDEREÇO: " & OperadorQueRegistou.EnderecoDaEmpresa & vbCrLf
            Email = "EMAIL: " & OperadorQueRegistou.EmailDaEmpresa & vbCrLf
            Telefone = "TELEFONE: " & OperadorQueRegistou.TelefoneNosso
            OperadorQueRegistou.DadosDoCabecalho = Nif & Endereco & Email & Telefone

            OperadorQueRegistou.NomeDaEmpresa = NAVEGANDO.NÓS_SOMOS.Designacao

            OperadorQueRegistou.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE & "  [MÓDULO - GESTÃO HOTELEIRA]"
            OperadorQueRegistou.TituloDoRelatorio = "LISTAGEM DE SERVÍÇOS PRESTADOS"

            ' The header, footer and title values are identical in every item, because they come
            ' from the same shared objects.
            Lista2.Add(OperadorQueRegistou)
        Loop

        Return Lista2
        Finally
        ' Closing the connection also ends the open reader, which is not closed on its own.
        Conexao2.Close()
        End Try

    End Function

End Class
