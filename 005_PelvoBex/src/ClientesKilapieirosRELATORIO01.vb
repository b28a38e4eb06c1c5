''' <summary>
''' Builds the rows of a "LISTA DE CLIENTES DEVEDORES" report, with one object per credit record.
''' The shared function reads credit records from tb08KilapiDado, optionally filtered by user. For
''' each record it looks up the client's name and phones, and the credit's current totals and state.
''' It then copies the company's header and footer data onto every row so the report can bind them
''' per record. Settled or cancelled credits are kept only when the caller asks for them.
''' </summary>
Public Class ClientesKilapieirosRELATORIO01
    Public Property Numero As String
    Public Property CodigoDoCliente As String
    Public Property NomeDoCliente As String
    Public Property CodigoVendaOuPsAGT As String
    Public Property CodigoDoKilapi As String
    Public Property Codigo_Venda As String
    Public Property EstadoDoKilapi As String
    Public Property ValorDoKilapi As Double
    Public Property TotalJaPago As Double
    Public Property ValorResidual As Double
    Public Property Data_Registo As String
    Public Property Username As String
    Public Property NomeDoQueDeuKilapi As String
    Public Property UsernameQueDeuKilapi As String
    Public Property NomeDaEmpresa As String
    Public Property NomeDoUsuario As String
    Public Property DataAssinatura As String
    'GRÁFICOS E IMAGENS
    Public Property TituloDoRelatorio As String
    Public Property FotoDados As String
    Public Property RodapePublicidadeJALNEVAN As String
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
    Public Property InformacaoDosUtilizadores As String


    Public Shared Function LISTAR_TODOS_KILAPI_DADOS(ByVal Mostrar_anulados_e_concluidos50 As String, ByVal Username50 As String, ByVal Mostrar_Usuarios_Em_Causa50 As Boolean) As List(Of ClientesKilapieirosRELATORIO01)
        'Creates an empty connection with the database
        Dim minhaConexao As New OleDb.OleDbConnection
        'Creates an empty SQL statement
        Dim comandoSQL As New OleDb.OleDbCommand
        'Set the oonection string for the SQL
        minhaConexao.ConnectionString = dalbenia.String_de_Conexao

        'Open the connection-that is starting talking with database
        minhaConexao.Open()
        ' Declared before Try so that Finally can close the reader even if the query fails. The
        ' connection is opened outside Try, so a failed Open never reaches Finally.
        Dim meuLeitorDeDados As OleDb.OleDbDataReader = Nothing
        Try

        ' The field lists are concatenated in order, and the reader below reads them by position 0
        ' to 14, so reordering or inserting a field shifts every index.
        Dim Campos05, Campos04, Campos03, Campos02, Campos01, Todos_Campos As String
        Campos01 = "CodigoKilapiDado, Historico, CodigoCaeNata, CodigoCliente,"
        Campos02 = "ValorKilapi, TaxaJuros, PrazoEmDias, DataRegistoDiario, "
        Campos03 = "CodigoVendaOuPS, CodigoDocumentoAGT, Username, Anulado,"
        Campos04 = "ValorResidual, NumeroDaPrestacao, UsuarioMesmo"
        Campos05 = ""
        If UCase(Username50) <> "TODOS" Then
            Campos05 = " WHERE Username = ?"
            comandoSQL.Parameters.AddWithValue("@Username", Username50)
        End If
        Todos_Campos = Campos01 + Campos02 + Campos03 + Campos04
        Dim SQL As String
        SQL = "SELECT " + Todos_Campos + " FROM tb08KilapiDado" + Campos05 + ""
        comandoSQL.CommandText = SQL
        comandoSQL.CommandType = CommandType.Text
        comandoSQL.Connection = minhaConexao

        'Loads the data processed by the SQL into the objet Data Read
        meuLeitorDeDados = comandoSQL.ExecuteReader()

        '(build a new list of Kilapi Dados.)
        Dim KilapisEncontrados As New List(Of ClientesKilapieirosRELATORIO01)
        ' Counts every row read, including rows dropped later by the inclusion rule, so the Numero
        ' values in the result can skip.
        Dim cont2 = 0
        'Reads data and adds each record into the Generic list of KIlapiDado
        Do While meuLeitorDeDados.Read() = True
            cont2 = cont2 + 1
            Dim Kilapi As New ClientesKilapieirosRELATORIO01
            Kilapi.Numero = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(cont2, 2)
            ' The default-item and typed reads throw if a column is DBNull. Every selected column
            ' is therefore expected to hold a value.
            Dim CodigoKilapi As String = meuLeitorDeDados(0)
            Dim Historico As String = meuLeitorDeDados(1)
            Dim CodigoCaeNata As String = meuLeitorDeDados(2)
            Dim CodigoCliente As String = meuLeitorDeDados(3)
            Dim ValorKilapi As Double = meuLeitorDeDados(4)
            Dim TaxaJUros As Double = meuLeitorDeDados(5)
            Dim PrazoEmDias As Int32 = meuLeitorDeDados(6)
            Dim DataRegistoDiario As Date = meuLeitorDeDados(7)
            Dim CodigoVendaOuPS As String = meuLeitorDeDados(8)
            Dim UsernameDoKilapi As String = meuLeitorDeDados.GetString(10)
            Dim Anulado As Boolean = meuLeitorDeDados(11)
            Dim ValorResidual As Double = meuLeitorDeDados.GetDouble(12)
            Dim NumeroDaPrestacao As Int32 = meuLeitorDeDados.GetInt32(13)
            Dim Usuario_QueDeuKilapi As String = meuLeitorDeDados(14)

            Kilapi.CodigoDoKilapi = CodigoKilapi
            Kilapi.Codigo_Venda = CodigoVendaOuPS
            Kilapi.CodigoDoCliente = CodigoCliente
            ' Column 9 is CodigoDocumentoAGT, which is read here directly instead of into a local
            ' variable.
            Kilapi.CodigoVendaOuPsAGT = meuLeitorDeDados(9)
            Dim Cli1 = New Lanrobex.Cliente(dalbenia.String_de_Conexao, "Cliente")
            Dim Cli2 = New Lanrobex.Cliente(dalbenia.String_de_Conexao, "Cliente")
            ' One client lookup per record, by client code. The Cli2 instance built on the line
            ' above is replaced by the lookup's result.
            Cli2 = Cli1.BUSCAR_UM_CLIENTE_POR_CODIGO("Cliente", CodigoCliente)
            Kilapi.NomeDoCliente = Cli2.Nome_Cliente
            Kilapi.TelefoneDoCliente1 = Cli2.Telefone1
            Kilapi.TelefoneDoCliente2 = Cli2.Telefone2
            ' A Date is assigned to a String property, so the text follows the current culture's
            ' date format.
            Kilapi.Data_Registo = DataRegistoDiario
            Kilapi.UsernameQueDeuKilapi = UsernameDoKilapi
            Kilapi.Username = EU2.USER_NAME

            'CALCULA VALOR RESIDUAL DO KILAPI
            Dim K1, K2 As New Lanrobex.KIlapiDadoTodosDetalhesKKKKKK(dalbenia.String_de_Conexao)
            ' The amounts and state shown come from this per-credit lookup, not from the
            ' ValorKilapi and ValorResidual columns read above.
            K2 = K1.BUSCAR_ESTADO_DE_UM_KILAPI(CodigoKilapi)
            Kilapi.ValorDoKilapi = K2.Valor_Total
            Kilapi.TotalJaPago = K2.Valor_ja_Pago
            Kilapi.ValorResidual = K2.Valor_Faltante
            Kilapi.EstadoDoKilapi = K2.Estado
            ' A cancelled record shows "Anulada" whatever state the lookup returned.
            If Anulado = True Then
                Kilapi.EstadoDoKilapi = "Anulada"
            End If
            If Mostrar_Usuarios_Em_Causa50 = True Then

                Kilapi.InformacaoDosUtilizadores = "Utilizadores:" + Username50
            Else
                Kilapi.InformacaoDosUtilizadores = ""
            End If

            'ABAIXO TODOS OS CAMPOS DO CABEÇALHO
            Dim dia = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            ' The current date is taken on each iteration, so a run crossing midnight could mix
            ' dates between rows.
            Dim mesEscrito = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            Kilapi.NomeDaEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            Kilapi.NomeDoUsuario = EU2.NOME_COMPLETO
            Kilapi.Username = EU2.USER_NAME
            Kilapi.TituloDoRelatorio = "LISTA DE CLIENTES DEVEDORES"
            ' For example, on day 5 of a month this gives the city in capitals, then ", AOS ", the
            ' day converted to length 2, " DE ", the month name and " DE ", then the year.
            Kilapi.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.City) + ", AOS " + dia + " DE " + mesEscrito + " DE " + CStr(Now.Year)
            'Adds the record to the generic list
            If Anulado = False And K2.Valor_Faltante > 0 Then
                KilapisEncontrados.Add(Kilapi)
            Else
                If Mostrar_anulados_e_concluidos50 = True Then
                    KilapisEncontrados.Add(Kilapi)

                End If

            End If
            ' These assignments run after Add, but the list holds the same object, so rows already
            ' added still receive the company data.
            Kilapi.NIF = NAVEGANDO.NÓS_SOMOS.Contribuinte
            Kilapi.EMAIL = NAVEGANDO.NÓS_SOMOS.Email
            Kilapi.TELEFONE = NAVEGANDO.NÓS_SOMOS.Telefones
            Kilapi.ENDERECO = NAVEGANDO.NÓS_SOMOS.Sede
            Dim NIF As String = "NIF: " + Kilapi.NIF + vbNewLine
            Dim ENDERECO As String = "ENDEREÇO: " + Kilapi.ENDERECO + vbNewLine
            Dim EMAIL As String = "EMAIL: " + Kilapi.EMAIL + vbNewLine
            Dim TELEFONE As String = "TELEFONE: " + Kilapi.TELEFONE
            ' The header block is NIF, address, email and phone on separate lines, with no line
            ' break after the phone.
            Kilapi.DadosDaEmpresaParaCabecalho = NIF + ENDERECO + EMAIL + TELEFONE
            Kilapi.RodapePublicidadeJALNEVAN = "Processado por Software Ango-Gestão"
            Kilapi.FotoDados = dalbenia.Pasta_de_Fotos_da_Empresa + "/Logo.png"

        Loop

        'Return the list of Clientes.
        Return KilapisEncontrados
        Finally
            ' The reader is closed before the connection. This runs on return as well as on an
            ' exception.
            If meuLeitorDeDados IsNot Nothing Then meuLeitorDeDados.Close()
            'Close the database Connection
            minhaConexao.Close()
        End Try
    End Function
End Class
