' Loads every reservation joined with its room, room service and client, and turns each row into a
' report object. The same object also carries the report's header, footer and signing text. The
' one shared function opens an OleDb connection and runs a SELECT whose columns are read back by
' position. Company details come from NAVEGANDO.NÓS_SOMOS and the user from EU2, and both are
' copied into every row alike. Reader and connection are closed in Finally, whether reading
' completes or throws.
Imports System.Data.OleDb

Public Class QuartosReservaRELATORIO
    ''' <summary>
    ''' Sequential position of the row in the result, starting at 1 and built by the converter with
    ''' a length argument of 3.
    ''' </summary>
    Property NumeroOrdem As String
    Property UsernameRegistrador As String
    Property NomeDaPessoaQueRegistou As String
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
    ''' The properties from here to CorDoEstado hold per-reservation data read from the query, plus
    ''' the derived text and colour.
    ''' </summary>
    Property CodigoQuarto As String
    Property NomeQuarto As String
    Property CodigoCategoria As String
    Property NomeCategoria As String
    Property DescricaoCategoria As String
    Property NumeroDeCamas As Integer
    Property EstadoDareservaEN As String
    Property ValorTotal As Double
    Property ValorTotaltexto As String
    Property EstadoQuartoEN As String
    Property EstadoQuartoPT As String
    Property CodigoCliente As String
    Property NomeCliente As String
    Property CodigoServico As String
    Property CodigoReserva As String

    Property DataRegisto As String
    Property DataHoraRegisto As String
    Property DataHoraEntrada As String
    Property DataHoraSaida As String
    Property TempoEmHoras As String
    Property ValorAdiantado As String
    Property CodigovendaAGT As String
    Property Quantidade As String
    Property DataQueEstaraLivre As String
    Property NomeServico As String
    ''' <summary>
    ''' Ends up as "Black", "Red" or "Green"; see the colouring step in the function.
    ''' </summary>
    Property CorDoEstado As String



    ''' <summary>
    ''' Returns one object per joined row, in whatever order the reader yields them, since the query
    ''' has no ORDER BY. A query with no rows returns an empty list.
    ''' </summary>
    Shared Function LISTAR_REGISTO_DE_RESERVAS(CodigoOrcamento50 As String, Etapa_INICIO_ou_FINAL_ou_GERAL50 As String, UsarCor50 As Boolean) As List(Of QuartosReservaRELATORIO)

        Dim addCAMPO1 As String
        Dim addCampo2 As String
        Dim addCampo3 As String
        Dim addCampo4 As String
        Dim addCampo5 As String
        Dim addCampo6 As String
        Dim ComandoSQL As String

        Dim S = "SELECT "
        Dim Conn = New OleDbConnection
        Dim Cmd = New OleDbCommand
        Conn.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Conn.Open()
        ' The order of these field fragments fixes the reader indexes 0 to 20 used below, so
        ' inserting or moving a field shifts every later index. Every fragment except the last
        ' ends with a comma so they can be concatenated directly.
        addCAMPO1 = "R.CodigoQuarto, R.CodigoServicoDoQuarto, R.CodigoReserva,"
        addCampo2 = "R.CodigoCliente, R.DataRegisto, R.DataHoraRegisto, R.TempoEmHoras,"
        addCampo3 = "R.DataHoraEntrada, R.DataHoraSaida, R.CodigoDocumentoAGT, R.EstadoDaReserva, R.ValorTotal, R.ValorAdiantado, R.Quantidade,"
        addCampo4 = "Q.Designacao, Q.NumeroDeCamas, Q.EstaOcupado, Q.EstadoDoQuartoPT, Q.DataHoraLivre,"
        addCampo5 = "S.DesignacaoDoServico, C.Designacao"

        ComandoSQL = S & addCAMPO1 & addCampo2 & addCampo3 & addCampo4 & addCampo5 & _
             "" & " FROM tb17Reservas as R, tb17Quartos as Q, tb17ServicosDoQuarto as S, tb01Clientes as C"

        ' Joins are expressed as equality conditions over the FROM list, so a reservation whose
        ' room, service or client has no match is left out of the result.
        Dim WHERE_ = " WHERE R.CodigoQuarto = Q.CodigoQuarto AND R.CodigoServicoDoQuarto = S.CodigoServicoDoQuarto AND R.CodigoCliente = C.CodigoCliente"

        ' Empty text placed between the FROM list and the WHERE clause, so the command text is
        ' currently ComandoSQL followed directly by WHERE_.
        addCampo6 = ""

        Cmd.CommandText = ComandoSQL & addCampo6 & WHERE_ & ""
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn
        Dim readerDosClientes As OleDbDataReader = Nothing
        Dim todosOsNomes As New List(Of QuartosReservaRELATORIO)
        Dim cont = 0
        Try
            readerDosClientes = Cmd.ExecuteReader()

        ' cont is incremented before each object is built, so the first row gets order number 1.
        While readerDosClientes.Read() = True
            cont = cont + 1

            Dim obj As New QuartosReservaRELATORIO

            obj.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(cont, 3)
            ' Each assignment converts the Object value implicitly to the property type; a DBNull
            ' in any column would fail conversion, and the exception leaves through Finally.
            obj.CodigoQuarto = readerDosClientes(0)
            obj.CodigoServico = readerDosClientes(1)
            obj.CodigoReserva = readerDosClientes(2)
            obj.CodigoCliente = readerDosClientes(3)
            obj.DataRegisto = readerDosClientes(4)
            obj.DataHoraRegisto = readerDosClientes(5)
            obj.TempoEmHoras = readerDosClientes(6)
            obj.DataHoraEntrada = readerDosClientes(7)
            obj.DataHoraSaida = readerDosClientes(8)
            obj.CodigovendaAGT = readerDosClientes(9)
            obj.EstadoDareservaEN = readerDosClientes(10)
            ' ValorTotal is stored as a number for formatting below, while ValorAdiantado and the
            ' dates are kept as text.
            obj.ValorTotal = readerDosClientes(11)
            obj.ValorAdiantado = readerDosClientes(12)
            obj.Quantidade = readerDosClientes(13)

            obj.NomeQuarto = readerDosClientes(14)
            obj.NumeroDeCamas = readerDosClientes(15)
            obj.EstadoQuartoEN = readerDosClientes(16)
            obj.EstadoQuartoPT = readerDosClientes(17)
            obj.DataQueEstaraLivre = readerDosClientes(18)

            obj.NomeServico = readerDosClientes(19)
            obj.NomeCliente = readerDosClientes(20)
            ' Formatted text version of the total, produced with the "AOA" currency code and an
            ' argument of 4.
            obj.ValorTotaltexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(obj.ValorTotal, True, "AOA", 4)
            obj.CorDoEstado = "Black"

            ' The comparison upper-cases the room state, so "Livre" and "LIVRE" both give Green.
            ' Any state other than the two listed gives Black. When the flag is False, the Black
            ' default set above stays.
            If UsarCor50 = True Then
                If UCase(obj.EstadoQuartoPT) = "OCUPADO" Then
                    obj.CorDoEstado = "Red"
                ElseIf UCase(obj.EstadoQuartoPT) = "LIVRE" Then
                    obj.CorDoEstado = "Green"
                Else
                    obj.CorDoEstado = "Black"
                End If
            End If
            ' The signing date is built from the current clock for each row, e.g. day 5 passed
            ' with length 2, followed by the month name looked up from the month number.
            Dim Dia_ = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim mes__ = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Month, 2)
            obj.DataAssinatura = "UÍGE, AOS " & Dia_ & " DE " & Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " DE " & Now.Year


            ' The logo path is the company photo folder plus "/Logo.png", and it is used for both
            ' image properties.
            obj.FotoDoCabecalho = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            obj.CaminhoLogo1 = obj.FotoDoCabecalho

            Dim nome_, endereco_, Tel_, DadosDoCabecalho_ As String
            nome_ = NAVEGANDO.NÓS_SOMOS.Designacao & vbNewLine & NAVEGANDO.NÓS_SOMOS.ActividadeDaEmpresa & vbNewLine

            endereco_ = NAVEGANDO.NÓS_SOMOS.Endereco & vbNewLine & "NIF: " & NAVEGANDO.NÓS_SOMOS.Contribuinte & vbNewLine
            Tel_ = "Tel: " & NAVEGANDO.NÓS_SOMOS.Telefones & vbNewLine & NAVEGANDO.NÓS_SOMOS.Provincia & "-Angola"

            ' The name, address and phone blocks are joined with line breaks and upper-cased as a
            ' whole.
            obj.CabecalhoDoRelatorio = UCase(nome_ & endereco_ & Tel_)

            'We are here
            obj.NifDaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            obj.EmailDaEmpresa = NAVEGANDO.NÓS_SOMOS.Email
            obj.TelefoneNosso = NAVEGANDO.NÓS_SOMOS.Telefones
            obj.EnderecoDaEmpresa = NAVEGANDO.NÓS_SOMOS.Sede


            obj.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
            obj.UsernameLogado = EU2.USER_NAME

            ' This second header block is not upper-cased, unlike CabecalhoDoRelatorio.
            DadosDoCabecalho_ = "NIF: " & obj.NifDaEmpresa & vbNewLine & "ENDEREÇO: " & obj.EnderecoDaEmpresa & vbNewLine & "EMAIL: " & obj.EmailDaEmpresa & vbNewLine & "TELEFONE: " & obj.TelefoneNosso
            obj.DadosDoCabecalho = DadosDoCabecalho_

            obj.NomeDaEmpresa = NAVEGANDO.NÓS_SOMOS.Designacao
            obj.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE & "  [MÓDULO - GESTÃO HOTELEIRA]"


            ''TITULO DO RELATORIO
            obj.TituloDoRelatorio = "RELATÓRIO DE RESERVAS"
            todosOsNomes.Add(obj)
        End While

        ' The connection stays open while the reader is consumed, and it is closed after the
        ' last row or when a read fails.
        Finally
            ' The reader is still Nothing if ExecuteReader itself threw, so it is closed only when
            ' it was created.
            If readerDosClientes IsNot Nothing Then readerDosClientes.Close()
            Conn.Close()
        End Try

        ' Rows read before an exception are not returned, because the exception propagates out
        ' after Finally.
        Return todosOsNomes
    End Function


End Class
