''' <summary>
''' Builds the rows of a guest record report by reading every purchase linked to one room
''' occupation, joined with its client and occupation, and turning each row into an instance of this
''' class. Each instance carries that row's purchase data along with the report title, header,
''' signature, logo and footer fields. Those shared fields are copied from the company settings in
''' NAVEGANDO.NÓS_SOMOS and the logged-in user in EU2, so a report can read them from any row. The
''' connection opens, a parameterised query runs, rows are read and added to a list in turn, the
''' list is returned, and Finally closes the connection.
''' </summary>
Public Class FichaHospedeRELATORIO

    Public Property NumeroOrdem As String
    Public Property UsernameRegistrador As String
    Public Property NomeDaPessoaQueRegistou As String
    Public Property DataRegisto As Date
    Public Property TituloDoRelatorio As String
    Public Property CabecalhoDoRelatorio As String
    Public Property DadosDoCabecalho As String
    Public Property DataAssinatura As String
    Public Property NomeDaEmpresa As String
    Public Property NomeDoSenhorUtilizador As String 'Nome def do utilizador logado
    Public Property NomeDoGerente As String
    Public Property UsernameLogado As String 'Username do utilizador logado
    Public Property NifDaEmpresa As String
    Public Property EnderecoDaEmpresa As String
    Public Property TelefoneNosso As String
    Public Property EmailDaEmpresa As String
    Public Property CaminhoLogo1 As String
    Public Property FotoDoCabecalho As String
    Public Property NomeMes As String
    Public Property RodapePublicidadeJALNEVAN As String
    '/*****************************************/
    '/******VARIAVEIS DA FICHA DO HOSPEDE*******/
    Public Property CodigoCompra As String
    Public Property CodigoFacturaAGT As String
    Public Property CodigoCliente As String
    Public Property NomeCliente As String
    ''' <summary>
    ''' Raw amount as read from V.ValorCompra, and the source for the currency text in
    ''' ValorDaCompraTexto.
    ''' </summary>
    Public Property ValorDaCompra As Double
    Public Property ValorDaCompraTexto As String
    Public Property ValorLiquidoCompra As String
    Public Property EstadoDocumentoAGT As String
    Public Property EstadoCompraJalnevan As String
    Public Property DataHoraCompra As String
    Public Property CodigoQuartoOcupacao As String
    Public Property DataHoraEntrada As String
    Public Property DataHoraSaida As String
    Public Property CodigoQuarto As String
    Public Property NomeQuarto As String
    Public Property CodigoCategoria As String
    Public Property NomeCategoria As String
    Public Property NomeDoServico As String
    Public Property GeralTempoDeOcupacao As Integer
    Public Property GeralDataHoraEntrada As Date
    Public Property GeralDataHoraSaida As Date
    ''' <summary>
    ''' Boolean read from O.OcupacaoFinalizada, and the only input for the text in
    ''' GeralDOcupacaoFinalizadaPT.
    ''' </summary>
    Public Property GeralDOcupacaoFinalizadaEN As Boolean
    Public Property GeralDOcupacaoFinalizadaPT As String
    ''' <summary>
    ''' Colour name for the state text: "Red", "Green" or "Black", chosen in the function below.
    ''' </summary>
    Public Property CorDoEstado As String

    ''' <summary>
    ''' CodigoOcupacao50 fills the query's single ? placeholder, and UsarCor50 turns state colouring
    ''' on. The function returns one item per matching row, or an empty list when nothing matches.
    ''' </summary>
    Public Shared Function LISTAR_ACTIVIDADES_DO_HOSPEDE(ByVal CodigoOcupacao50 As String, ByVal UsarCor50 As Boolean) As List(Of FichaHospedeRELATORIO)
        Dim xConector As New OleDb.OleDbConnection
        Dim xCmd As New OleDb.OleDbCommand

        'objecto destinado ao preenchimento do cmd- Responsavel por buscar e gardar os dados na bd
        xConector.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao

        ' Open is called before Try, so Finally only runs once the connection is open.
        xConector.Open() 'abrir a conexao
        Try

        Dim xCampos, xCampos01, xCampos02, xCampos03, xCampos04, xCampos05, xSQL As String

        ' The order of the columns across these five strings fixes the R.Item indexes below: 01
        ' gives 0-1, 02 gives 2-5, 03 gives 6-10, 04 gives 11 and 05 gives 12-15. Every piece
        ' except the last must end with a comma, because the pieces are joined with nothing
        ' between them.
        xCampos01 = "V.CodigoOcupacaoQuarto, V.CodigoCompraDoHospede,"
        xCampos02 = "V.DataHoraRegisto, V.ValorCompra, V.ValorLiquido, V.CodigoVendaAGT,"
        xCampos03 = "V.EstadoDoDocumentoAGT, V.EstadoDaCompraJalnevan, V.CodigoCliente, V.CodigoQuarto, V.UsernameAtendente,"
        xCampos04 = "C.Designacao,"
        xCampos05 = "O.TempoEmHoras, O.DataHoraEntrada, O.DataHoraSaida, O.OcupacaoFinalizada"

        xCampos = xCampos01 & xCampos02 & xCampos03 & _
                    xCampos04 & xCampos05

        ''****Where mestre
        Dim xWhere As String = " WHERE V.CodigoCliente = C.CodigoCliente AND V.CodigoOcupacaoQuarto = O.CodigoOcupacaoQuarto AND V.CodigoOcupacaoQuarto = ?"
        ''****
        Dim xOrdem As String
        ''****
        xOrdem = ""

        ' The three tables are joined by the WHERE conditions on client and occupation codes.
        ' xOrdem is empty, so there is no ORDER BY, and rows arrive in the order the provider
        ' returns them.
        xSQL = "SELECT " & _
        xCampos & _
        " FROM tb17ComprasDohospede as V, tb01Clientes as C, tb17OcupacoesDeQuarto as O" & _
        xWhere & _
        "" & _
        xOrdem & _
        ""


        xCmd.CommandText = xSQL
        xCmd.CommandType = CommandType.Text
        xCmd.Connection = xConector
        ' OleDb binds parameters by position, not by name, so this single value fills the single
        ' ?.
        xCmd.Parameters.AddWithValue("@CodigoOcupacao", CodigoOcupacao50)

        Using R As OleDb.OleDbDataReader = xCmd.ExecuteReader()

        ''INICIALIZAR A MINHA LISTA DE EXPORTACAO
        Dim minhalista As New List(Of FichaHospedeRELATORIO)
        ' The counter starts at 0 and is incremented before use, so the first row is numbered 1.
        ' The number is passed with length 2, the same call used below for two-digit day and
        ' month.
        Dim i_contador As Integer = 0

        Do While R.Read()
            i_contador += 1
            Dim added As New FichaHospedeRELATORIO
            added.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(i_contador, 2)
            ' Each index must match the column position in xCampos, and each CType assumes the
            ' column holds a value of that type.
            added.CodigoQuartoOcupacao = CType(R.Item(0), String)
            added.CodigoCompra = CType(R.Item(1), String)
            added.DataHoraCompra = CType(R.Item(2), String)
            added.ValorDaCompra = CType(R.Item(3), Double)
            added.ValorLiquidoCompra = CType(R.Item(4), String)
            added.CodigoFacturaAGT = CType(R.Item(5), String)
            added.EstadoDocumentoAGT = CType(R.Item(6), String)
            added.EstadoCompraJalnevan = CType(R.Item(7), String)
            added.CodigoCliente = CType(R.Item(8), String)
            added.CodigoQuarto = CType(R.Item(9), String)
            added.UsernameRegistrador = CType(R.Item(10), String)
            ' Index 11 is C.Designacao, the client's designation from tb01Clientes, used here as
            ' the client name.
            added.NomeCliente = CType(R.Item(11), String)
            ' Index 12 is O.TempoEmHoras.
            added.GeralTempoDeOcupacao = CType(R.Item(12), Integer)
            added.DataHoraEntrada = CType(R.Item(13), String)
            added.DataHoraSaida = CType(R.Item(14), String)
            added.GeralDOcupacaoFinalizadaEN = CType(R.Item(15), Boolean)
            added.NomeQuarto = "Nome do quarto"
            added.NomeDoServico = "Nome do serviço"

            'atribuindo o formato da minha moeda
            added.ValorDaCompraTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(added.ValorDaCompra, True, "AOA", 4)

            'atribuir as cores
            added.CorDoEstado = "Black" 'define a cor de texto para um quarto Livre (Green), Ocupado (Red) e outros (Black)
            ' Colours apply only when UsarCor50 is True, otherwise the value stays "Black". The
            ' state is upper-cased first, so "Ocupado" or "ocupado" both give "Red", "livre" gives
            ' "Green", and anything else, including an empty state, gives "Black".
            If UsarCor50 = True Then
                If UCase(added.EstadoCompraJalnevan) = "OCUPADO" Then
                    added.CorDoEstado = "Red"
                ElseIf UCase(added.EstadoCompraJalnevan) = "LIVRE" Then
                    added.CorDoEstado = "Green"
                Else
                    added.CorDoEstado = "Black"
                End If
            End If

            ' Maps the finished flag to display text: True gives "Terminado", False gives "Em
            ' curso".
            If added.GeralDOcupacaoFinalizadaEN = True Then
                added.GeralDOcupacaoFinalizadaPT = "Terminado"
            Else
                added.GeralDOcupacaoFinalizadaPT = "Em curso"
            End If

            ' Date parts come from Now for each row, so rows read across midnight could carry
            ' different signature dates.
            Dim DiaActual As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2) ''String de duas casas
            Dim MesActual As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Month, 2) 'String de duas casas
            ''/*********************************************************************************************/

            added.DataAssinatura = "UÍGE, AOS " & DiaActual & " DE " & Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " DE " & Now.Year
            ''********************************************************************************************/
            added.FotoDoCabecalho = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            ' Both logo properties hold the same path, built from the company photo folder plus
            ' "/Logo.png".
            added.CaminhoLogo1 = added.FotoDoCabecalho


            ' Each of the three header parts except the last ends with a newline, and the whole
            ' header is upper-cased when joined below.
            Dim DesignacaoDaEmpresaDonaDaUnidadeComercialNestaEpoca As String = NAVEGANDO.NÓS_SOMOS.Designacao & vbNewLine & NAVEGANDO.NÓS_SOMOS.ActividadeDaEmpresa & vbNewLine
            Dim Nif_Endereco_Nos As String = NAVEGANDO.NÓS_SOMOS.Endereco & vbNewLine & "NIF: " & NAVEGANDO.NÓS_SOMOS.Contribuinte & vbNewLine
            Dim Telefones_e_Provincia_Nos As String = "Tel: " & NAVEGANDO.NÓS_SOMOS.Telefones & vbNewLine & NAVEGANDO.NÓS_SOMOS.Provincia & "-Angola"

            added.CabecalhoDoRelatorio = UCase(DesignacaoDaEmpresaDonaDaUnidadeComercialNestaEpoca & Nif_Endereco_Nos & Telefones_e_Provincia_Nos)

            added.NifDaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            added.EmailDaEmpresa = NAVEGANDO.NÓS_SOMOS.Email
            added.TelefoneNosso = NAVEGANDO.NÓS_SOMOS.Telefones
            added.EnderecoDaEmpresa = NAVEGANDO.NÓS_SOMOS.Sede

            ' Copied from the logged-in user, so every row carries the same user name and
            ' username.
            added.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
            added.UsernameLogado = EU2.USER_NAME

            Dim nif As String = "NIF: " & added.NifDaEmpresa & vbNewLine
            Dim endereco As String = "ENDEREÇO: " & added.EnderecoDaEmpresa & vbNewLine
            Dim email As String = "EMAIL: " & added.EmailDaEmpresa & vbNewLine
            Dim telefone As String = "TELEFONE: " & added.TelefoneNosso

            ' Four labelled lines, where only the telephone line has no trailing newline.
            added.DadosDoCabecalho = nif & endereco & email & telefone
            added.NomeDaEmpresa = NAVEGANDO.NÓS_SOMOS.Designacao
            ' The module label is appended after two spaces to the footer text from the shared
            ' settings.
            added.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE & "  [MÓDULO - GESTÃO HOTELEIRA]"
            added.TituloDoRelatorio = "FICHA DO HÓSPEDE"


            ' The list is returned from inside Using, so the reader is disposed first and the
            ' connection is then closed in Finally.
            minhalista.Add(added)
        Loop
        Return minhalista
        End Using
        Finally
            'fechar a conexao
            xConector.Close()
        End Try
    End Function
End Class
