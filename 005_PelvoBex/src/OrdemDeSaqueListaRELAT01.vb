''' <summary>
''' Builds the rows for a report listing withdrawal orders registered between two dates. CRIAR_LISTA
''' opens an OleDb connection and selects the orders from tb08OrdensDeSaque in that range, ordered
''' by registration date. It turns each record into one instance holding that order's fields plus
''' the report's title, period, company header, signature line and logo path. The header, footer and
''' signer values come from NAVEGANDO and EU2 and are copied onto every row, so each item carries
''' the whole page context. The connection is closed in a Finally block whether or not reading
''' succeeds.
''' </summary>
Public Class OrdemDeSaqueListaRELAT01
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
    Public Property ValorDoSaque As String
    Public Property EstadoDoSaque As String
    Public Property CorDoSaque As String
    Public Property NomeDaEntidade As String
    Public Property ComentarioIntroducao As String
    Public Property ComentarioSobreAnexos As String
    Public Property PeriodoSeleccionado As String


    ''' <summary>
    ''' Returns one item per matching record, in registration-date order, and returns an empty list
    ''' when no record falls in the range. Both dates are also reused to build the period text on
    ''' each row.
    ''' </summary>
    Public Shared Function CRIAR_LISTA(ByVal DataInicio50 As DateTime, ByVal DataFim50 As DateTime) As List(Of OrdemDeSaqueListaRELAT01)
        Dim CONN As New OleDb.OleDbConnection
        Dim COMANDO As New OleDb.OleDbCommand
        CONN.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ' Open runs before the Try, so if it throws, the Finally that closes the connection is
        ' never reached.
        CONN.Open()
        Try

        ' Each fragment but the last ends with a comma, so joining them gives one column list. The
        ' reader below reads by position, so indexes 0 to 20 depend on exactly this order.
        Dim A1 As String = "CodigoOrdemSaque, TipoEntidade, CodigoEntidade, NomeEntidade,"
        Dim A2 As String = "ValordoSaque, DataRegistoDiario, Username, UsuarioMesmo, ContaBancariaDaEntidade, IbanDaEntidade,"
        Dim A3 As String = "FinalidadeDoSque, ObservacaoDeAnexos, LancadoNaTesouraria, LancadoNaContabilidade, ListaDeDestinatariosXML,"
        Dim A4 As String = "ObservacaoGeralTexto, ObservacaoGeralXML, Executada, DataExecussao,"
        Dim A5 As String = "UsuarioExecutor, AnoEconomico"

        Dim CAMPOS_ As String = A1 & A2 & A3 & A4 & A5
        ' CDATE converts the stored value to a date before comparing, and BETWEEN includes both
        ' end dates.
        Dim CONDICAO_ As String = " WHERE CDATE(DataRegistoDiario) BETWEEN ? AND ?"
        Dim ORDEM_ As String = " ORDER BY DataRegistoDiario ASC"
        Dim COMANDO_ As String = "SELECT " & CAMPOS_ & " FROM tb08OrdensDeSaque" & CONDICAO_ & "" & ORDEM_ & ""
        COMANDO.CommandText = COMANDO_
        COMANDO.CommandType = CommandType.Text
        ' OleDb binds the ? placeholders by the order in which parameters are added, not by name,
        ' so the start date must be added before the end date.
        COMANDO.Parameters.Add("@DataInicio", OleDb.OleDbType.Date).Value = DataInicio50
        COMANDO.Parameters.Add("@DataFim", OleDb.OleDbType.Date).Value = DataFim50
        COMANDO.Connection = CONN
        Using LEITOR As OleDb.OleDbDataReader = COMANDO.ExecuteReader

        Dim varLista As New List(Of OrdemDeSaqueListaRELAT01)
        Dim totalLNT As Integer = 0
        Dim totalLNCONTB As Integer = 0
        Dim totalEX As Integer = 0
        Dim totalNEX As Integer = 0
        Dim totalPago As Integer = 0

        Dim varCont As Integer = 0
        While LEITOR.Read
            varCont += 1

            Dim QLinha As New OrdemDeSaqueListaRELAT01
            ' The counter is 1 on the first record, so the order number is the row's position in
            ' the date-sorted result rather than its stored code. It is formatted by a call given
            ' width 3.
            QLinha.NumeroOrdem = Torvalor.Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(varCont, 3)
            QLinha.CodigoSaque = LEITOR.Item(0)
            Dim varTipoEntidade As String = LEITOR.Item(1)
            Dim varCodigoEntidade As String = LEITOR.Item(2)
            QLinha.NomeDaEntidade = LEITOR.Item(3)
            QLinha.ValorDoSaque = LEITOR.Item(4)
            QLinha.DataRegisto = LEITOR.Item(5)
            Dim varUsername As String = LEITOR.Item(6)
            Dim varUsuarioMesmo As String = LEITOR.Item(7)
            Dim varContaBancaria As String = LEITOR.Item(8)
            Dim varIBAN As String = LEITOR.Item(9)
            QLinha.FinalidadeDoSaque = LEITOR.Item(10)
            QLinha.ComentarioSobreAnexos = LEITOR.Item(11)
            Dim varLancadoEmTesouraria As Boolean = LEITOR.Item(12)
            Dim varLancadoEmContabilidade As Boolean = LEITOR.Item(13)
            Dim varListaDestinatarios As Object = LEITOR.Item(14)
            Dim varComentario As String = LEITOR.Item(15)
            Dim varListaComentarios As Object = LEITOR.Item(16)
            Dim varExecutado As Boolean = LEITOR.Item(17)
            Dim varDataExucucao As Date = LEITOR.Item(18)
            Dim varUsuarioExecutor As String = LEITOR.Item(19)
            Dim varAno As Integer = LEITOR.Item(20)

            'Calculos para o relatorio
            If varExecutado Then
                ' Column 17 (Executada) decides the status: executed orders show "Pago" in blue,
                ' and all others show "Em curso" in red.
                QLinha.EstadoDoSaque = "Pago"
                QLinha.CorDoSaque = "Blue"
            Else
                QLinha.EstadoDoSaque = "Em curso"
                QLinha.CorDoSaque = "Red"
            End If
            QLinha.ComentarioIntroducao = "------"
            ' Left takes the first 10 characters of the date converted to text in the current
            ' culture, so a dd/MM/yyyy HH:mm:ss value keeps only its dd/MM/yyyy part. Equal dates
            ' show one date; otherwise the text is "start À end".
            If DataInicio50 = DataFim50 Then
                QLinha.PeriodoSeleccionado = Left(DataInicio50, 10)
            Else
                QLinha.PeriodoSeleccionado = Left(DataInicio50, 10) & " À " & Left(DataFim50, 10)
            End If
            ' This stays empty, so the title built below is always "MAPA DE ORDENS DE PAGAMENTO".
            Dim QuantoLancado As String = ""


            Dim Data_de_Hoje_ As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim Mes_de_Hoje_ As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Month, 2)
            ' The signature line combines the two-digit day text above, the month name looked up
            ' from the month number, and the year, all read from the clock as each row is built.
            QLinha.DataAssinatura = "UÍGE, AOS " & Data_de_Hoje_ & " DE " & Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " DE " & Now.Year

            QLinha.Foto = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            Dim NOME_DA_EMPRESA As String = NAVEGANDO.NÓS_SOMOS.Designacao & vbNewLine _
             & NAVEGANDO.NÓS_SOMOS.ActividadeDaEmpresa & vbNewLine

            Dim ENDERECO As String = NAVEGANDO.NÓS_SOMOS.Endereco & vbNewLine &
                "NIF: " & NAVEGANDO.NÓS_SOMOS.Contribuinte & vbNewLine

            Dim CONTRACTOS As String = "Tel: " & NAVEGANDO.NÓS_SOMOS.Telefones & vbNewLine &
                NAVEGANDO.NÓS_SOMOS.Provincia & "-Angola"


            ' The three blocks are uppercased together. The first two end with a newline so they
            ' stack as separate lines, and the province line closes the header without one.
            QLinha.CabecalhoDoRelatorio = UCase(NOME_DA_EMPRESA & ENDERECO & CONTRACTOS)


            'DADOS AS EMPRESA 
            QLinha.NifDaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            QLinha.EMAIL = NAVEGANDO.NÓS_SOMOS.Email
            QLinha.TELEFONE = NAVEGANDO.NÓS_SOMOS.Telefones
            QLinha.ENDERECO = NAVEGANDO.NÓS_SOMOS.Sede
            QLinha.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
            QLinha.USERNAME = EU2.USER_NAME
            Dim LINHA01 As String = "NIF: " & QLinha.NifDaEmpresa & vbNewLine
            Dim LINHA02 As String = "ENDEREÇO: " & QLinha.ENDERECO & vbNewLine
            Dim LINHA03 As String = "EMAIL: " & QLinha.EMAIL & vbNewLine
            Dim LINHA04 As String = "TELEFONE: " & QLinha.TELEFONE
            ' Four labelled lines joined by newlines, the last without a trailing one.
            QLinha.DadosDoCabecalho = LINHA01 & LINHA02 & LINHA03 & LINHA04
            QLinha.NomeDaEmpresa = NAVEGANDO.NÓS_SOMOS.Designacao
            QLinha.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeAGT

            Dim varTituloDoRelatorio As String = "MAPA DE ORDENS DE PAGAMENTO" & QuantoLancado
            QLinha.TituloDoRelatorio = UCase(varTituloDoRelatorio)
            varLista.Add(QLinha)

        End While
        ' Returning inside the Using disposes the reader first, and then the Finally closes the
        ' connection.
        Return varLista
        End Using
        Finally
            CONN.Close()
        End Try
    End Function

End Class
