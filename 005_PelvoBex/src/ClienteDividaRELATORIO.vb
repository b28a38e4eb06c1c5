' Builds the rows of a client debt history report, one ClienteDividaRELATORIO per tb08KilapiDado
' record of a given client code. LISTAR_PRODUTOS first looks up the client and the signer's name
' once, then reads the rows over OLE DB. For each row it copies the debt fields, derives the paid
' amount, the status and the AOA texts, and stamps the same company, user, header and signature
' data. The running order number is kept on the instance the method is called on, and the
' connection is closed in the Finally block.
Imports Torvalor

''' <summary>
''' Each instance is one report row, and each Texto property holds the display form of the matching
''' Double amount.
''' </summary>
Public Class ClienteDividaRELATORIO

    Public Property NumeroOrdem As String
    Public Property CodigoCliente As String
    Public Property NomeDoCliente As String
    Public Property ApelidoDoCliente As String
    Public Property EmailDoCliente As String
    Public Property EstadoDaDivida As String
    Public Property NifDoCliente As String
    Public Property TelefoneDoCliente As String
    Public Property Dataregisto As String

    Public Property ValorDividaInicial As Double
    Public Property ValorDividaInicialaTexto As String
    Public Property ValorDividaPaga As Double
    Public Property ValorDividaPagaTexto As String
    Public Property ValorDividaResidual As Double
    Public Property ValorDividaResidualTexto As String

    Public Property NomeDoAssinante As String
    Public Property NifDaEmpresa As String
    Public Property EnderecoDaEmpresa As String
    Public Property TelefoneDaEmpresa As String
    Public Property EmailDaEmpresa As String
    Public Property DadosDaEeParaCabecalho As String
    Public Property NomeDoUtilizador As String
    Public Property NomeDoGerente As String
    Public Property NomeDeUsuario As String
    Public Property NomeEmpresa As String
    Public Property NomeFuncionarioAtendente As String

    Public Property TituloDoRelatorio As String
    Public Property DataAssinatura As String
    Public Property FotoDados As String
    Public Property RodapePublicidadeJALNEVAN As String

    Public Property HistoricoDaDivida As String
    Public Property Anulada As Boolean
    Public Property MotivoAnulacao As String
    Public Property CodigoVendaSige As String
    Public Property CodigoVendaAGT As String

    Public Property CodigoKilapi As String
    Public Property AnoEconomico As Integer

    ''' <summary>
    ''' Returns an empty list when the client has no rows. Columns are read by position in SELECT
    ''' order, so reordering the CAMPOS strings means changing the Item indexes too. A NULL in any
    ''' column that is read makes its conversion throw.
    ''' </summary>
    Public Function LISTAR_PRODUTOS(ByVal CodigoCliente50 As String) As List(Of ClienteDividaRELATORIO)
        Dim OBJECTO_CLIENTE As New Lanrobex.Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Cliente")
        Dim CLIENTE As New Lanrobex.Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Cliente")
        ' The client is fetched once, before the query, and its code, name and NIF later overwrite
        ' the values on every row.
        CLIENTE = OBJECTO_CLIENTE.BUSCAR_UM_CLIENTE_POR_CODIGO("Cliente", CodigoCliente50)
        Dim COSTANTE_Conexao As New OleDb.OleDbConnection()
        Dim COSTANTE_COMMAND As New OleDb.OleDbCommand()
        COSTANTE_Conexao.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ' The signer's full name is looked up once with the "DCO" key and is reused as
        ' NomeDoAssinante on every row.
        Dim NOME_USUARIO As String = UniversalForms.ChefeAssinateRESUMO.BUSCAR_UMA_ASSINATURA_COMPLETA(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "DCO")
        COSTANTE_Conexao.Open()
        Try
        Dim CAMPOS_UM As String = "AnoEconomico, CodigoKilapiDado, Historico, CodigoCaeNata,"
        Dim CAMPOS_DOIS As String = "CodigoCliente, ValorKilapi, TaxaJuros, PrazoEmDias,"
        Dim CAMPOS_TRES As String = "DataRegistoDiario, CodigoVendaOuPS, CodigoDocumentoAGT, Username,"
        Dim CAMPOS_QUATRO As String = "Anulado, ValorResidual, NumeroDaPrestacao, UsuarioMesmo,"
        Dim CAMPOS_CINCO As String = "MotivoDaAnulacao, CodigoCaixaIndividual"
        ' The pieces are joined with no separator, so each piece but the last must end in a comma.
        ' Together they name 18 columns, read below as indexes 0 to 17.
        Dim CAMPOS_TABELA = CAMPOS_UM & CAMPOS_DOIS & CAMPOS_TRES & CAMPOS_QUATRO & CAMPOS_CINCO
        Dim VALORES_DOS_CAMPOS = " WHERE CodigoCliente = ?"
        Dim COMANDO_SQL = "SELECT " + CAMPOS_TABELA & " FROM tb08KilapiDado" + VALORES_DOS_CAMPOS & ""
        COSTANTE_COMMAND.CommandText = COMANDO_SQL
        COSTANTE_COMMAND.CommandType = CommandType.Text
        COSTANTE_COMMAND.Connection = COSTANTE_Conexao
        ' OLE DB binds parameters by position, so the "?" name plays no part in matching, and a
        ' Nothing client code is sent as an empty string.
        COSTANTE_COMMAND.Parameters.AddWithValue("?", If(CodigoCliente50, ""))
        Dim dataReader As OleDb.OleDbDataReader = COSTANTE_COMMAND.ExecuteReader()
        Dim CONTADOR_DE_NUMERO_DE_ORDEM As Double = 0
        Dim LISTA_DE_CLIENTE_Relatorio As List(Of ClienteDividaRELATORIO) = New List(Of ClienteDividaRELATORIO)
        Dim CONTAR_PRODUTOS As Integer = 0

        While dataReader.Read()

            ' This increments the NumeroOrdem of the instance running the method, not of the new
            ' row. Numbering therefore continues from whatever that instance already held, and the
            ' helper then converts it with length 3 for the row.
            NumeroOrdem += 1
            Dim RETORNAR_CLIENTE As New ClienteDividaRELATORIO
            RETORNAR_CLIENTE.NumeroOrdem = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NumeroOrdem, 3)

            Dim AnoEconomico As Integer = dataReader.Item(0)
            RETORNAR_CLIENTE.AnoEconomico = AnoEconomico

            Dim CodigoKilapi As String = dataReader.Item(1)
            RETORNAR_CLIENTE.CodigoKilapi = CodigoKilapi

            Dim Historico As String = dataReader.Item(2)
            RETORNAR_CLIENTE.HistoricoDaDivida = Historico

            Dim Cae As String = dataReader.Item(3)

            Dim CodigoCliente As String = dataReader.Item(4)
            RETORNAR_CLIENTE.CodigoCliente = CodigoCliente

            Dim ValorKilapi As Double = dataReader.Item(5)
            RETORNAR_CLIENTE.ValorDividaInicial = ValorKilapi

            Dim TaxaJuros As Double = dataReader.Item(6)

            Dim PrazoEmDias As Integer = dataReader.Item(7)
            Dim DataRegistoDiario As String = dataReader.Item(8)
            RETORNAR_CLIENTE.Dataregisto = DataRegistoDiario

            Dim CodigoVendaOuPS As String = dataReader.Item(9)
            RETORNAR_CLIENTE.CodigoVendaSige = CodigoVendaOuPS

            Dim CodigoDocumentoAGT As String = dataReader.Item(10)
            RETORNAR_CLIENTE.CodigoVendaAGT = CodigoDocumentoAGT

            Dim Username As String = dataReader.Item(11)
            RETORNAR_CLIENTE.NomeDeUsuario = Username

            Dim Anulado As Boolean = dataReader.Item(12)
            RETORNAR_CLIENTE.Anulada = Anulado

            Dim ValorResidual As Double = dataReader.Item(13)
            RETORNAR_CLIENTE.ValorDividaResidual = ValorResidual

            Dim NumeroDaPrestacao As Integer = dataReader.Item(14)
            Dim UsuarioMesmo As String = dataReader.Item(15)
            RETORNAR_CLIENTE.NomeDeUsuario = UsuarioMesmo

            Dim MotivoDaAnulacao As String = dataReader.Item(16)
            RETORNAR_CLIENTE.MotivoAnulacao = MotivoDaAnulacao

            Dim CodigoCaixaIndividual As String = dataReader.Item(17)
            '''''''''''''''''''''FIM DE QUERY 

            RETORNAR_CLIENTE.ValorDividaPaga = RETORNAR_CLIENTE.ValorDividaInicial - RETORNAR_CLIENTE.ValorDividaResidual
            ' The row's code from column 4 is replaced here by the looked-up client's code, so the
            ' client record decides what the report shows.
            RETORNAR_CLIENTE.CodigoCliente = CLIENTE.Codigo_Cliente
            RETORNAR_CLIENTE.NomeDoCliente = CLIENTE.Nome_Cliente
            RETORNAR_CLIENTE.NifDoCliente = CLIENTE.Contribuinte
            ' "Normal" stays only when no branch below applies. Residual equal to the initial amount
            ' gives "Não Pago", any other positive residual "Parcial", and none left "Finalizado".
            RETORNAR_CLIENTE.EstadoDaDivida = "Normal"

            ' Equality is tested first, so a row whose initial and residual amounts are both 0
            ' reads "Não Pago". With 1000 initial and 400 residual, the paid amount above is 600
            ' and the status is "Parcial". A negative residual matches no branch.
            If RETORNAR_CLIENTE.ValorDividaInicial = RETORNAR_CLIENTE.ValorDividaResidual Then
                RETORNAR_CLIENTE.EstadoDaDivida = "Não Pago"
            ElseIf RETORNAR_CLIENTE.ValorDividaResidual > 0 Then
                RETORNAR_CLIENTE.EstadoDaDivida = "Parcial"
            ElseIf RETORNAR_CLIENTE.ValorDividaResidual = 0 Then
                RETORNAR_CLIENTE.EstadoDaDivida = "Finalizado"
            End If

            ' Each amount goes through the shared formatter with "AOA", False and 4, while the
            ' Double fields keep the raw numbers.
            RETORNAR_CLIENTE.ValorDividaInicialaTexto = COLOCAR_NO_FORMATO_CLIENTE(RETORNAR_CLIENTE.ValorDividaInicial, False, "AOA", 4)
            RETORNAR_CLIENTE.ValorDividaPagaTexto = COLOCAR_NO_FORMATO_CLIENTE(RETORNAR_CLIENTE.ValorDividaPaga, False, "AOA", 4)
            RETORNAR_CLIENTE.ValorDividaResidualTexto = COLOCAR_NO_FORMATO_CLIENTE(RETORNAR_CLIENTE.ValorDividaResidual, False, "AOA", 4)


            ' None of the values from here on depend on the row, so every row carries the same
            ' company contact data, header, user names and footer.
            RETORNAR_CLIENTE.NifDaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            RETORNAR_CLIENTE.EmailDaEmpresa = NAVEGANDO.NÓS_SOMOS.Email
            RETORNAR_CLIENTE.TelefoneDaEmpresa = NAVEGANDO.NÓS_SOMOS.Telefones
            RETORNAR_CLIENTE.EnderecoDaEmpresa = NAVEGANDO.NÓS_SOMOS.Sede
            RETORNAR_CLIENTE.DadosDaEeParaCabecalho = UniversalForms.ModeloDeCABECALHO.CRIAR_CABECALHO_A4(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao,
            ParanadaMesmo.ModeloCabecalho)
            RETORNAR_CLIENTE.NomeDoUtilizador = EU2.NOME_COMPLETO
            RETORNAR_CLIENTE.NomeDeUsuario = EU2.USER_NAME
            RETORNAR_CLIENTE.NomeFuncionarioAtendente = EU2.NOME_COMPLETO
            RETORNAR_CLIENTE.NomeEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)

            RETORNAR_CLIENTE.TituloDoRelatorio = "HISTÓRIGO DE DÍVIDAS DO CLIENTE"
            ' The signature line uses the current clock for each row. It joins the uppercased
            ' city, the day converted with length 2, the month name looked up from its number, and
            ' the year, with "AOS" and "DE" between them.
            Dim NumeroReal = Now.Day
            Dim Dia = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NumeroReal, 2)
            Dim MesReajl = Now.Month
            Dim Mes = BUSCAR_NOME_APARTIR_DO_NUMERO(MesReajl)
            RETORNAR_CLIENTE.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.City) & ", AOS " &
                                              Dia & " DE " & Mes & " DE " & Now.Year
            RETORNAR_CLIENTE.NomeDoAssinante = NOME_USUARIO
            RETORNAR_CLIENTE.RodapePublicidadeJALNEVAN = Lanrobex.programador.DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN()
            ' The logo path is the company photo folder, a forward slash, and Logo.png.
            RETORNAR_CLIENTE.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa + "/Logo.png"

            LISTA_DE_CLIENTE_Relatorio.Add(RETORNAR_CLIENTE)
        End While

        Return LISTA_DE_CLIENTE_Relatorio
        Finally
        ' This runs after the Return as well as on any exception thrown inside the Try.
        COSTANTE_Conexao.Close()
        End Try

    End Function
End Class
