' Reads asset entry rows joined with their assets from the database and turns each one into an
' ImprimirBemENTRADAS object ready for printing. LISTAR_PRODUTOS builds the SQL text, opens an
' OleDb connection, walks the reader in query order and fills a new object per row with column
' values plus company, user and date details taken from shared application state. The class serves
' both as the query runner and as the row type of the list it returns. The connection is closed in
' a Finally block whether reading succeeds or throws.
Imports Torvalor

Public Class ImprimirBemENTRADAS
#Region "INICIO"

    Public Sub New()

    End Sub
#End Region
    Public Property NumeroOrdem As String
    Public Property CodigoImobilizado As String
    Public Property CodigoImobilizadoManual As String
    Public Property NomeImobilizado As String
    ''' <summary>
    ''' When False, the list fills CorDoEstado with "Black" on every row; when True, CorDoEstado is
    ''' left unset by this class.
    ''' </summary>
    Public Property MundoEhColorido As Boolean
    Public Property CorDoRegisto As String
    Public Property CorDoEstado As String
    Public Property EstadoRegisto As String
    Public Property DataRegisto As Date
    Public Property DataRegistoTexto As String
    Public Property Quantidade As Integer
    Public Property QuantidadeTexto As String
    Public Property PrecoCompra As Double
    Public Property PrecoCompraTexto As String
    Public Property NifdaEmpresa As String
    Public Property EnderecoEmpresa As String
    Public Property TelefoneEmpresa As String
    Public Property EmailEmpresa As String
    Public Property CabecalhoDoRelatorio As String
    Public Property NomeDoSenhorUtilizador As String
    Public Property NomeDoGerente As String
    Public Property NomeDeUsuario As String
    Public Property NomeEmpresa As String
    Public Property NomeDoUtilizador As String
    Public Property TituloDoRelatorio As String
    Public Property AssinaturaDoResponsavel As String
    Public Property DataAssinatura As String
    Public Property FotoDados As String
    Public Property RodapePublicidadeJALNEVAN As String

    Public Property CodigoCategoriaImobilizado As String
    Public Property CodigoTipoImobilizado As String


    ''' <summary>
    ''' Returns an empty list when no entry matches. Rows come back ordered by E.Numeracao, with no
    ''' direction keyword, so the database default applies.
    ''' </summary>
    Public Function LISTAR_PRODUTOS(ByVal Ordenar_por50 As String, Ordem50 As String, Modelo_para_o_pogramador50 As String,
                                    OMundoEhColorido50 As Boolean,
                                    SoQueroExcluidosPT50 As String) As List(Of ImprimirBemENTRADAS)

        Dim Moeda As String = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.ApelidoDaMoeda
        Dim campoOrdenacao = "E.Numeracao"
        Dim ordem As String = ""
        Dim TituloDoRelatorio500 = "LISTAGEM DE PRODUTOS"
        Dim STR_EXIBIR500 = " WHERE E.Excluido = False"

        ' UCase makes the match case-insensitive, so "sim" or "Sim" also selects the deleted
        ' entries and switches the title to the inactive listing.
        If UCase(SoQueroExcluidosPT50) = "SIM" Then
            STR_EXIBIR500 = " WHERE E.Excluido = True"
            TituloDoRelatorio500 = "LISTAGEM DE PRODUTOS (INACTIVOS)"
        End If

        ' ordem is empty here, so the clause ends with a trailing space and no ASC or DESC.
        Dim STR_ORDENAR_POR500 As String = " ORDER BY " & campoOrdenacao & " " & ordem
        '*********************************************************************************************
        Dim ConexaoIE As New OleDb.OleDbConnection
        Dim ComandoIE As New OleDb.OleDbCommand
        ConexaoIE.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ' Open happens before the Try, so if it throws, the Finally below does not run and the
        ' exception reaches the caller.
        ConexaoIE.Open()
        Try
        Dim LeitorIE As OleDb.OleDbDataReader
        Dim c1 As String = "E.CodigoFuncionarioRecebe, E.CodigoFornecedorNoImobilizadoEntrada, E.UsernameRecebe,"
        Dim c2 As String = "E.CodigoImobilizadoNasEntradas, E.CodigoEntradaImobilizado, E.DataEntradaImobilizado,"
        Dim c3 As String = "E.DataHoraEntradaImobilizado, E.DataCompraImobilizado,"
        Dim c5 As String = "E.QuantidadeAnterior, E.QuantidadeRentrada, E.QuantidadePosterior, I.Designacao, I.EstoqueActual"
        ' Each piece ends with a comma so the concatenation forms one valid column list. The
        ' reader below fetches values by position, so reordering or inserting columns here changes
        ' which property each value lands in.
        Dim CAMPOS As String = c1 & c2 & c3 & c5

        Dim STR_SQL As String
        ' The join is written as a WHERE condition, so an entry whose asset code has no matching
        ' row in tb06Imobilizados is dropped from the result.
        Dim CLAUSULAS As String = STR_EXIBIR500 & " AND E.CodigoImobilizadoNasEntradas = I.CodigoImobilizado" & STR_ORDENAR_POR500

        STR_SQL = "SELECT " & CAMPOS & " FROM tb06ImobilizadoEntrada as E, tb06Imobilizados as I" & CLAUSULAS & ""
        ComandoIE.CommandText = STR_SQL
        ComandoIE.CommandType = CommandType.Text
        ComandoIE.Connection = ConexaoIE
        LeitorIE = ComandoIE.ExecuteReader
        Dim TotalGeralStockValor As Double = 0


        'CLASSE LIST E ROW
        Dim ListaDeProduto As New List(Of ImprimirBemENTRADAS) 'LISTA
        Dim ImobilizadoNaEntrada As ImprimirBemENTRADAS 'LINHA DA LISTA

        Dim Contador As Integer = 0
        While LeitorIE.Read
            ' The counter is local, so each call numbers its rows starting again at one.
            Contador = Contador + 1
            ImobilizadoNaEntrada = New ImprimirBemENTRADAS 'LINHA DA LISTA
            ' Passes the running count with a length of 3, so the first row gets the formatted
            ' form of 1 and the tenth that of 10.
            ImobilizadoNaEntrada.NumeroOrdem = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador, 3)

            ' Indexes follow the order of CAMPOS: 0 to 2 come from c1 and 3 to 4 from c2; the
            ' later columns are not read.
            ImobilizadoNaEntrada.CodigoTipoImobilizado = LeitorIE.Item(0)
            ImobilizadoNaEntrada.CodigoCategoriaImobilizado = LeitorIE.Item(1)
            ImobilizadoNaEntrada.CodigoImobilizado = LeitorIE.Item(2)
            ImobilizadoNaEntrada.NomeImobilizado = LeitorIE.Item(3)
            ImobilizadoNaEntrada.PrecoCompra = LeitorIE.Item(4)
            ' Only the uncoloured case sets a colour; coloured rows leave CorDoEstado as Nothing.
            If OMundoEhColorido50 = False Then ImobilizadoNaEntrada.CorDoEstado = "Black"

            ImobilizadoNaEntrada.MundoEhColorido = OMundoEhColorido50

            ' Company, user, title and date fields are copied into every row, so any single row
            ' can supply them for the report header and footer.
            ImobilizadoNaEntrada.NifdaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            ImobilizadoNaEntrada.EmailEmpresa = NAVEGANDO.NÓS_SOMOS.Email
            ImobilizadoNaEntrada.TelefoneEmpresa = NAVEGANDO.NÓS_SOMOS.Telefones
            ImobilizadoNaEntrada.EnderecoEmpresa = NAVEGANDO.NÓS_SOMOS.Sede

            Dim L1 As String = "NIF: " & ImobilizadoNaEntrada.NifdaEmpresa & ControlChars.NewLine
            Dim L2 As String = "ENDEREÇO: " & ImobilizadoNaEntrada.EnderecoEmpresa & ControlChars.NewLine
            Dim L3 As String = "EMAIL: " & ImobilizadoNaEntrada.EmailEmpresa & ControlChars.NewLine
            Dim L4 As String = "TELEFONE: " & ImobilizadoNaEntrada.TelefoneEmpresa
            ' Yields four lines in the order NIF, address, email and phone, joined by newlines
            ' with no break after the phone.
            ImobilizadoNaEntrada.CabecalhoDoRelatorio = L1 & L2 & L3 & L4


            ImobilizadoNaEntrada.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
            ImobilizadoNaEntrada.NomeDeUsuario = EU2.USER_NAME

            ImobilizadoNaEntrada.AssinaturaDoResponsavel = "---"
            ' Both fields hold the same "---" placeholder.
            ImobilizadoNaEntrada.NomeDoUtilizador = ImobilizadoNaEntrada.AssinaturaDoResponsavel
            ImobilizadoNaEntrada.NomeEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            ImobilizadoNaEntrada.TituloDoRelatorio = TituloDoRelatorio500

            Dim D1 As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim D2 As String = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)

            ' Produces text of the form PROVINCE, AOS dd DE monthname DE year, with the province
            ' upper-cased and the day formatted to length 2.
            ImobilizadoNaEntrada.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.Provincia) & ", AOS " & D1 & " DE " & D2 & " DE " & Now.Year
            ImobilizadoNaEntrada.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE

            ' Appends a forward-slash path to the configured folder, so the folder value is
            ' expected to have no trailing separator.
            ImobilizadoNaEntrada.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"


            ListaDeProduto.Add(ImobilizadoNaEntrada) 'LINHA DA LISTA

        End While
        ' Returning inside the Try still runs the Finally, so the connection closes after the list
        ' is fully built.
        Return ListaDeProduto
        Finally
        ConexaoIE.Close() 'Encerra a conexão
        End Try
    End Function
#Region "FIM"

#End Region
End Class
