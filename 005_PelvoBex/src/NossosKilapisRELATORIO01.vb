''' <summary>
''' Holds one row of a supplier-debt report and builds the full list of such rows.
''' LISTAR_TODOS_KILAPI_DADOS reads every record of tb08KilapiRecebido over one OleDb connection.
''' For each record it looks up the counterpart's name and asks Lanrobex.KIlapiRecebidoTodosDetalhes
''' for the current total, amount paid, amount outstanding and state. It then stamps the row with
''' the same company header, user, title, signature line and logo path. PeriodoDoRelatorio,
''' NomeDoGerente, NomeDoSenhorUtilizador, NomeDeUsuario and both client phone properties are never
''' set here, so they stay Nothing.
''' </summary>
Public Class NossosKilapisRELATORIO01
    Public Property Numero As String
    Public Property CodigoDoFornecedor As String
    Public Property NomeDoFornecedor As String
    Public Property CodigoDoKilapi As String
    Public Property Codigo_Venda As String
    Public Property EstadoDoKilapi As String
    Public Property ValorDoKilapi As Double
    Public Property TotalJaPago As Double
    Public Property ValorResidual As Double
    Public Property Data_Registo As String
    Public Property Username As String
    Public Property FotoDados As String
    Public Property NomeDaEmpresa As String
    Public Property NomeDoUsuario As String
    Public Property DataAssinatura As String
    Public Property TituloDoRelatorio As String

    Public Property DadosDaEmpresaParaCabecalho As String
    Public Property NomeDoSenhorUtilizador As String
    Public Property NomeDoGerente As String
    Public Property NomeDeUsuario As String
    Public Property PeriodoDoRelatorio As String

    Public Property TelefoneDoCliente1 As String

    Public Property TelefoneDoCliente2 As String
    Public Property NIF As String
    Public Property ENDERECO As String
    Public Property TELEFONE As String
    Public Property EMAIL As String


    Public Shared Function LISTAR_TODOS_KILAPI_DADOS() As List(Of PelvoBex.NossosKilapisRELATORIO01)
        Dim Conn As New System.Data.OleDb.OleDbConnection
        Dim cmd As New System.Data.OleDb.OleDbCommand
        Conn.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ' The connection opens before Try, so if Open fails Finally does not run. The lookup
        ' helpers below are given the connection string rather than this connection.
        Conn.Open()
        Try

        Dim CampoDaDevida1 As String =
                                          "AnoEconomico, CodigoKilapiRecebido, CodigoCategoria, Historico, CodigoFornecedor,"
        Dim CampoDaDevida2 As String =
                                           "ValorKilapi, TaxaJuros, PrazoEmDias, DataRegistoDiario, CodigoDocumentoAGT,"
        Dim CampoDaDevida3 As String =
                                           "Username, Anulado, ValorResidual, UsuarioMesmo, LancamentoManual, MotivoDaAnulacao, CodigoCaixaIndividual"
        ' Each fragment except the last ends with a comma, so plain concatenation yields a valid
        ' column list. The reader below reads by ordinal, so reordering or inserting columns here
        ' shifts every index read later.
        Dim camposdadevida4 As String = CampoDaDevida1 & CampoDaDevida2 & CampoDaDevida3
        Dim CamposDaTabela As String =
             String.Format("SELECT {0} FROM tb08KilapiRecebido",
                            camposdadevida4)


        cmd.CommandText = CamposDaTabela
        cmd.CommandType = CommandType.Text
        cmd.Connection = Conn
        ' The Using disposes the reader on the Return and on any exception. The outer Finally then
        ' closes the connection. An empty table returns an empty list.
        Using Leitor As OleDb.OleDbDataReader = cmd.ExecuteReader
        Dim contador As Integer
        Dim produtos As New List(Of PelvoBex.NossosKilapisRELATORIO01)

        ' The counter is incremented before use, so the first row's Numero is built from 1.
        contador = 0
        Do While Leitor.Read

            contador += 1
            Dim AnoEconomico As Integer = Leitor(0)
            Dim CodigoVaiCaixaIndividual As String
            Dim Anulâcao As Boolean
            Dim CodigoDoKilapi As String
            Dim NomeDoFornecedor As String
            Dim Valor_Acumulado_Divida As String
            Dim DataRegisto As Date
            Dim CodigoDoFornecedorConta As String
            Dim CodigoFornecedorPATH As String
            Dim Codigo_Venda As String
            Dim UserName As String
            Dim CodigoCateogiraQueNosInteresa As String
            Dim Historico As String
            Dim TaxaJuros As Double
            Dim PrazoEmDias As Integer
            Dim ValorDoKilapi As Double
            Dim Username2 As String
            Dim CodigoDocumentoAGTComFinsFiscais As String
            Dim TaxaIVADefault As Double
            Dim MotivoDaAnulação As String

            Dim RelatorioDeDividas As PelvoBex.NossosKilapisRELATORIO01

            ' GetString, GetDouble, GetInt32 and GetDateTime throw if the column holds DBNull or a
            ' different type, which aborts the whole list rather than skipping the row.
            CodigoDoKilapi = Leitor.GetString(1)

            CodigoCateogiraQueNosInteresa = Leitor.GetString(2)
            Historico = Leitor.GetString(3)

            CodigoDoFornecedorConta = Leitor.GetString(4)
            ValorDoKilapi = Leitor.GetDouble(5)
            TaxaJuros = Leitor.GetDouble(6)
            PrazoEmDias = Leitor.GetInt32(7)
            DataRegisto = Leitor.GetDateTime(8)
            CodigoDocumentoAGTComFinsFiscais = Leitor(9)
            UserName = Leitor(10)
            Anulâcao = Leitor(11)
            TaxaIVADefault = Leitor(12)
            MotivoDaAnulação = Leitor(13)
            Dim UsuarioMesmo As Boolean = Leitor(14)
            CodigoVaiCaixaIndividual = Leitor(15)
            Username2 = Leitor(16)

            RelatorioDeDividas = New PelvoBex.NossosKilapisRELATORIO01

            ' Numero comes from the row's position in read order, not from any stored key.
            RelatorioDeDividas.Numero = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(contador, 2)
            RelatorioDeDividas.CodigoDoKilapi = CodigoDoKilapi
            RelatorioDeDividas.Codigo_Venda = "----"
            RelatorioDeDividas.CodigoDoFornecedor = CodigoDoFornecedorConta

            ' Category "NC" resolves the code against the "Cliente" source. Every other category,
            ' including an empty one, resolves it against "Fornecedor".
            If CodigoCateogiraQueNosInteresa <> "NC" Then
                Dim Fornecedor As New Lanrobex.Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Fornecedor")
                RelatorioDeDividas.NomeDoFornecedor = Fornecedor.BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO(CodigoDoFornecedorConta)
            Else
                Dim Cliente1 As New Lanrobex.Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Cliente")
                RelatorioDeDividas.NomeDoFornecedor = Cliente1.BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO(CodigoDoFornecedorConta)
            End If


            ' A Date assigned to a String property is converted implicitly, so the text follows
            ' the current culture's date format.
            RelatorioDeDividas.Data_Registo = DataRegisto

            Dim kilpis As New Lanrobex.KIlapiRecebidoTodosDetalhes(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim kilpis2 As New Lanrobex.KIlapiRecebidoTodosDetalhes(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            ' The object created on the previous line is discarded and replaced by the lookup
            ' result. The amounts shown come from this lookup, not from the ValorKilapi column
            ' read above.
            kilpis2 = kilpis.BUSCAR_ESTADO_DE_UM_KILAPI(CodigoDoKilapi)


            RelatorioDeDividas.ValorDoKilapi = kilpis2.Valor_Total
            RelatorioDeDividas.TotalJaPago = kilpis2.Valor_ja_Pago
            RelatorioDeDividas.ValorResidual = kilpis2.Valor_Faltante
            RelatorioDeDividas.EstadoDoKilapi = kilpis2.Estado

            ' Every row gets identical company data, so the report can take the header from any
            ' row.
            RelatorioDeDividas.NIF = NAVEGANDO.NÓS_SOMOS.Contribuinte
            RelatorioDeDividas.EMAIL = NAVEGANDO.NÓS_SOMOS.Email
            RelatorioDeDividas.TELEFONE = NAVEGANDO.NÓS_SOMOS.Telefones
            RelatorioDeDividas.ENDERECO = NAVEGANDO.NÓS_SOMOS.Sede

            Dim NIF = "NIF: " & RelatorioDeDividas.NIF & vbCrLf
            Dim ENDERECO = "ENDEREÇO: " & RelatorioDeDividas.ENDERECO & vbCrLf
            Dim EMAIL = "EMAIL: " & RelatorioDeDividas.EMAIL & vbCrLf
            Dim TELEFONE = "TELEFONE: " & RelatorioDeDividas.TELEFONE

            ' NIF, ENDEREÇO and EMAIL each end with a line break and TELEFONE does not, which
            ' gives a four-line block.
            RelatorioDeDividas.DadosDaEmpresaParaCabecalho = NIF & ENDERECO & EMAIL & TELEFONE
            Dim Dia = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            ' Now is read separately for day, month and year here and below.
            Dim MesExtensao = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)

            RelatorioDeDividas.NomeDaEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            RelatorioDeDividas.NomeDoUsuario = EU2.NOME_COMPLETO
            RelatorioDeDividas.Username = EU2.USER_NAME
            RelatorioDeDividas.TituloDoRelatorio = "LISTA DE DÍVIDAS À FORNECEDORES"

            ' Produces the pattern "CITY, AOS dd DE month-name DE yyyy", with the city upper-cased
            ' and the day from the helper above.
            RelatorioDeDividas.DataAssinatura =
                  String.Format("{0}, AOS {1} DE {2} DE {3}",
                                 UCase(NAVEGANDO.NÓS_SOMOS.City), Dia, MesExtensao, Now.Year)

            ' The logo path is the company photo folder joined with "/", plus the fixed name
            ' Logo.png.
            RelatorioDeDividas.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/" & "Logo.png"


            produtos.Add(RelatorioDeDividas)

        Loop
        ' Returning inside Using still runs the reader's disposal and then the Finally that closes
        ' the connection.
        Return produtos
        End Using
        Finally
        Conn.Close()
        End Try


    End Function



End Class
