''' <summary>
''' Holds one row of a hotel room listing report, and its shared function builds the full list of
''' those rows. LISTAR_QUARTOS opens an OleDb connection, selects rooms joined to their category and
''' client, and reads the columns by position into one object per row. Each row gets a running order
''' number and a status colour, and also repeats the report header, signature date, company details
''' and logged-in user details, so a report can bind every field from any row. The reader and
''' connection are closed in a Finally block once reading ends.
''' </summary>
Public Class QuartosRELATORIO
    Public Property CodigoCliente As String
    Public Property CodigoQuarto As String
    Public Property NomeQuarto As String
    Public Property CodigoCategoria As String
    Public Property NomeCategoria As String
    Public Property DescricaoCategoria As String
    Public Property EstadoDoQuarto As String
    Public Property NumeroDeCamas As Integer
    Public Property EstadoEN As String
    Public Property EstadoPT As String
    Public Property DataHoraEstaraLivre As String
    Public Property NomeCliente As String
    Public Property CorDoEstado As String
    ''' <summary>
    ''' Holds the 1-based position of the row in the result, formatted by the converter with length
    ''' 3.
    ''' </summary>
    Public Property NumeroOrdem As String
    Public Property UsernameRegistrador As String
    Public Property NomeDaPessoaQueRegistou As String
    Public Property DataRegisto As Date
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

    '-----------------------------------------------
    '| 
    '|   FAZER UMA LISTA DE TODOS OS QUARTOS
    '|
    '------------------------------------------------
    Public Shared Function LISTAR_QUARTOS(UsarCor50 As Boolean) As List(Of QuartosRELATORIO)

        '-----------------------------------------------------------------------------------
        '| Abrindo a conexão
        '-----------------------------------------------------------------------------------
        Dim conexao As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand

        ' The column fragments end in commas, except the last, and are joined without separators,
        ' so the select list order fixes the positional indexes 0 to 11 that the loop reads.
        Dim COL00_, COL01_, COL02_, COL03_, COL04_ As String

        Dim COLS1, COLCONDITION1 As String
        Dim SQLTB1, CMDTXT As String
        Dim condicao1 As String

        conexao.ConnectionString =
VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao

        conexao.Open()

        COL00_ = "Q.CodigoCategoriaQuarto, Q.CodigoQuarto, Q.CodigoDeBarras,"
        COL01_ = "Q.Designacao, Q.NumeroDeCamas, Q.EstaOcupado, Q.EstadoDoQuartoPT,"
        COL02_ = "Q.DataHoraLivre, Q.CodigoCliente,"
        COL03_ = "C.Designacao, C.DescricaoParaLegenda,"
        COL04_ = "K.Designacao"
        COLS1 =
COL00_ + COL01_ + COL02_ + COL03_ + COL04_


        ' The comma-separated tables joined in the WHERE clause act as an inner join, so a room
        ' whose category or client code has no match is left out of the list.
        SQLTB1 = " FROM tb17Quartos as Q, tb17CategoriaQuartos as C, tb01Clientes as K"
        COLCONDITION1 = " WHERE Q.CodigoCategoriaQuarto = C.CodigoCategoriaQuarto AND Q.CodigoCliente = K.CodigoCliente"

        ' The extra condition is empty, so every matched room is returned.
        condicao1 = ""
        CMDTXT = "SELECT " + COLS1 + SQLTB1 + COLCONDITION1 + "" + condicao1 + ""
        comando.CommandText = CMDTXT
        comando.CommandType = CommandType.Text
        comando.Connection = conexao

        Dim leitor = comando.ExecuteReader
        Dim LISTA = New List(Of QuartosRELATORIO)
        Try

        Dim countt As Integer = 0
        Do While leitor.Read

            countt += 1

            Dim REGISTO_RETORNADO As New QuartosRELATORIO

            REGISTO_RETORNADO.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(countt, 3)
            ' The positional reads rely on implicit conversion from Object, so a null (DBNull)
            ' value in any selected column throws when it is assigned to a String or Integer
            ' property.
            REGISTO_RETORNADO.CodigoCategoria = leitor(0)
            REGISTO_RETORNADO.CodigoQuarto = leitor(1)

            Dim CodigoDeBarra1 As String = leitor(2)
            REGISTO_RETORNADO.NomeQuarto = leitor(3)
            REGISTO_RETORNADO.NumeroDeCamas = leitor(4)
            REGISTO_RETORNADO.EstadoEN = leitor(5)

            REGISTO_RETORNADO.EstadoPT = leitor(6)
            REGISTO_RETORNADO.DataHoraEstaraLivre = leitor(7)
            REGISTO_RETORNADO.CodigoCliente = leitor(8)
            REGISTO_RETORNADO.NomeCategoria = leitor(9)
            REGISTO_RETORNADO.DescricaoCategoria = leitor(10)
            REGISTO_RETORNADO.NomeCliente = leitor(11)
            ' Black stays the colour whenever UsarCor50 is False.
            REGISTO_RETORNADO.CorDoEstado = "Black"

            If UsarCor50 = True Then
                ' The state is compared in upper case, so "ocupado" gives Red and "livre" gives
                ' Blue, and any other text, empty included, gives Green.
                If UCase(REGISTO_RETORNADO.EstadoPT) = "OCUPADO" Then
                    REGISTO_RETORNADO.CorDoEstado = "Red"
                Else
                    If UCase(REGISTO_RETORNADO.EstadoPT) = "LIVRE" Then
                        REGISTO_RETORNADO.CorDoEstado = "Blue"
                        ' A free room shows "---" instead of the client name read from the join.
                        REGISTO_RETORNADO.NomeCliente = "---"
                    Else
                        REGISTO_RETORNADO.CorDoEstado = "Green"
                    End If
                End If
            End If

            '-------------------------------------------------
            '| AUTO-RESOLUÇÃO DE CAMPOS PARA O CABEÇALHO DO RELATÓRIO
            '-------------------------------------------------
            Dim DiaDoMes As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim NumeroDoMes As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Month, 2)
            '-------------------------------------------------
            REGISTO_RETORNADO.DataAssinatura = "UÍGE, AOS " + DiaDoMes + " DE " + "" + Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) + " DE " + "" & Now.Year

            REGISTO_RETORNADO.FotoDoCabecalho =
VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa + "/Logo.png"

            ' The logo path and the header photo path are the same value.
            REGISTO_RETORNADO.CaminhoLogo1 = REGISTO_RETORNADO.FotoDoCabecalho

            Dim T1 As String = NAVEGANDO.NÓS_SOMOS.Designacao + vbNewLine + NAVEGANDO.NÓS_SOMOS.ActividadeDaEmpresa + vbNewLine
            Dim T2 As String = NAVEGANDO.NÓS_SOMOS.Endereco + vbNewLine + "NIF: " + NAVEGANDO.NÓS_SOMOS.Contribuinte + vbNewLine
            Dim T3 As String = "Tel: " + NAVEGANDO.NÓS_SOMOS.Telefones + vbNewLine + NAVEGANDO.NÓS_SOMOS.Provincia + "-Angola"

            ' The three parts stack name and activity, address and NIF, then phone and province
            ' with "-Angola", one per line, all upper-cased.
            REGISTO_RETORNADO.CabecalhoDoRelatorio =
UCase(T1 + T2 + T3)

            REGISTO_RETORNADO.NifDaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            REGISTO_RETORNADO.EmailDaEmpresa = NAVEGANDO.NÓS_SOMOS.Email
            REGISTO_RETORNADO.TelefoneNosso = NAVEGANDO.NÓS_SOMOS.Telefones
            REGISTO_RETORNADO.EnderecoDaEmpresa = NAVEGANDO.NÓS_SOMOS.Sede

            REGISTO_RETORNADO.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
            REGISTO_RETORNADO.UsernameLogado = EU2.USER_NAME

            ' These lines read the properties assigned just above, so they must stay after the
            ' NIF, address, email and phone assignments.
            Dim IMENSOs1 As String = "NIF: " + REGISTO_RETORNADO.NifDaEmpresa + vbNewLine
            Dim IMENSOs2 As String = "ENDEREÇO: " + REGISTO_RETORNADO.EnderecoDaEmpresa + vbNewLine
            Dim IMENSOs3 As String = "EMAIL: " + REGISTO_RETORNADO.EmailDaEmpresa + vbNewLine
            Dim IMENSOs4 As String = "TELEFONE: " + REGISTO_RETORNADO.TelefoneNosso

            REGISTO_RETORNADO.DadosDoCabecalho = IMENSOs1 + IMENSOs2 + IMENSOs3 + IMENSOs4
            REGISTO_RETORNADO.NomeDaEmpresa = NAVEGANDO.NÓS_SOMOS.Designacao
            REGISTO_RETORNADO.RodapePublicidadeJALNEVAN =
NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE + "  [MÓDULO - GESTÃO HOTELEIRA]"

            REGISTO_RETORNADO.TituloDoRelatorio = "LISTAGEM DE QUARTOS"
            '----------------------------------------------------------

            LISTA.Add(REGISTO_RETORNADO)
        Loop

        Finally
            ' The reader is closed before its connection, even when a row conversion throws
            ' part-way through the loop; in that case the exception propagates and no list is
            ' returned.
            leitor.Close()
            conexao.Close()
        End Try

        ' When no room matches, the result is an empty list rather than Nothing.
        Return LISTA
    End Function
   
End Class
