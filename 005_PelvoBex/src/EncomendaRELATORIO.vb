''' <summary>
''' Builds the rows of a report listing orders recorded within a date range, optionally for one
''' user, where each row carries both the order's figures and the company header and footer text the
''' report shows. The constructor stores a connection string, and the single query method reads the
''' tb03Encomendas table through OleDb, creating one instance per record with that same string. For
''' each record it derives the net value, the tax and the amount still owed, and keeps running
''' totals across rows. It chooses the status and colour, then fills in the header, footer and
''' signature data from shared application state.
''' </summary>
Public Class EncomendaRELATORIO
    Property NumeroOrdem As String
    Property CodigoVendaSige As String
    Property CodigoVendaAGT As String
    Property NomeDaEmpresa As String
    Property CodigoCliente As String
    Property NomeCliente As String
    Property ValorDoIC As Double
    Property ValorDaVendaSemIVA As Double
    Property ValorDoIVA As Double
    Property ValorDaVendaComIVA As Double
    Property ValorDaVendaLiquido As Double
    Property ValorBanco As Double
    Property ValorCaixa As Double
    Property ValorEmDinheiro As Double
    Property ValorCliente As Double
    Property ValorDescontoCom As Double
    Property ValorDescontoFin As Double
    Property DataDaVenda As String


    'RELATORIOS
    Property PeriodoDoRelatorio As String
    Property NomeDeUsuario As String
    Property NomeDoUsuario As String
    Property TituloDoRelatorio As String
    Property NomeDoResponsavel As String
    Property DataAssinatura As String
    Property CaminhoLogo1 As String
    Property FotoDados As String
    Property ActividadeDaEmpresa As String
    Property NIFDaEmpresa As String
    Property TelefoneEmpresa As String
    Property RodapePublicidadeJALNEVAN As String
    Property EnderecoDaEmpresa As String
    Property DadoTelefonico As String
    Property EmailDaEmpresa As String
    Property InfoCertificadoAGT As String
    Property LegendaModoDeUso As String

    Property CabecalhoDoRelatorio As String


    Property AnoFiscal As Integer
    Property ValorJaPagoTexto As String
    Property ValorClienteTexto As String
    Property ValorResidualTexto As String
    Property ValorLiquidoTexto As String
    Property EstadoDaEncomenda As String
    Property CodigoFtGeradaAGT As String
    Property CorDoRegisto As String

    Property GlobalValorCliente As String
    Property GlobalValorPago As String
    Property GlobalValorLiquido As String

    ''' <summary>
    ''' Connection string given to the constructor; every instance created by the query method
    ''' receives the same string, so all of them point at the same database.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Returns rows in the order the reader yields them, since the query has no ORDER BY. An empty
    ''' range gives an empty list. Any exception, including a failed cast on a DBNull column,
    ''' propagates to the caller after the Finally block closes the connection.
    ''' </summary>
    Public Function LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_PERIODO1(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date, ByVal Username50 As String, ByVal MondoColorido50 As Boolean) As List(Of EncomendaRELATORIO)
        Dim my_conn As New OleDb.OleDbConnection
        Dim my_command As New OleDb.OleDbCommand
        my_conn.ConnectionString = String_de_conexao_local80
        my_conn.Open()
        Try
        Dim Filtro As String
        Dim Todos As String
        Dim Seleccao As String
        Dim Seleccao_Parte1 As String
        Dim Seleccao_Parte2 As String
        If Username50 = "Todos" Then
            Filtro = "CDATE(DataRegistoDiario) BETWEEN CDATE(?) AND CDATE(?)"
        Else
            Filtro = "CDATE(DataRegistoDiario) BETWEEN CDATE(?) AND CDATE(?) AND UsuarioMesmo = ?"
        End If

        ' The first part ends with a comma so the two parts join into one list of fourteen
        ' columns. The reader indexes 0 to 13 below depend on this order.
        Seleccao_Parte1 = "CodigoVenda, CodigoCliente, NomeCliente, ValorVenda, " & _
                                       "cdate(DataRegistoDiario),"
        Seleccao_Parte2 = "UsuarioMesmo, ValorCliente, ValorCaixa, ValorBanco, DescontoComercial, DescontoFinanceiro, ImpostoDeConsumo, CodigoDoDocumentoNoSaft, CodigoFacturaAGT"

        Seleccao = Seleccao_Parte1 + Seleccao_Parte2

        Todos = "SELECT " & Seleccao & " FROM tb03Encomendas WHERE " & Filtro & ""
        my_command.CommandText = Todos
        my_command.CommandType = CommandType.Text
        my_command.Connection = my_conn
        ' OleDb binds "?" parameters by position, so they are added in the same order as the
        ' placeholders: start, end, then user. The dates are sent as culture-formatted text and
        ' parsed back by CDATE in the SQL.
        my_command.Parameters.AddWithValue("?", CStr(Data_Inicio50))
        my_command.Parameters.AddWithValue("?", CStr(Data_Fim50))
        If Username50 <> "Todos" Then
            my_command.Parameters.AddWithValue("?", If(Username50, ""))
        End If
        Using reader As OleDb.OleDbDataReader = my_command.ExecuteReader()

        ' Running totals across all rows read so far. Each row stores the totals up to and
        ' including itself, so the last row holds the grand totals for the report.
        Dim Deposito As Double
        Dim DepositosComoclientes As Double
        Dim ValorDaVendaLiquidoGeral As Double

        ValorDaVendaLiquidoGeral = 0
        DepositosComoclientes = 0
        Deposito = 0


        Dim LISTA_DE_ENCOMENDAS As New List(Of EncomendaRELATORIO)

        Dim i As Integer = 0

        While reader.Read()

            i = i + 1
            Dim ENCOMENDA As New EncomendaRELATORIO(String_de_conexao_local80)
            ' Sequence number starts at 1 for the first record and is formatted to a width of 3 by
            ' the conversion helper.
            ENCOMENDA.NumeroOrdem = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(i, 3)
            ENCOMENDA.ValorLiquidoTexto = "kkkkk"
            ' Default-property reads are implicitly converted to String, so a null in any text
            ' column throws. GetDouble requires the column to hold a Double.
            ENCOMENDA.CodigoVendaSige = reader(0)
            ENCOMENDA.CodigoCliente = reader(1)
            ENCOMENDA.NomeCliente = reader(2)
            ENCOMENDA.ValorDaVendaSemIVA = reader.GetDouble(3)
            ENCOMENDA.DataDaVenda = reader(4)
            ENCOMENDA.NomeDeUsuario = reader(5)

            ENCOMENDA.ValorCliente = reader.GetDouble(6)
            ENCOMENDA.ValorCaixa = reader.GetDouble(7)
            ENCOMENDA.ValorBanco = reader.GetDouble(8)
            ENCOMENDA.ValorDescontoCom = reader.GetDouble(9)
            ENCOMENDA.ValorDescontoFin = reader.GetDouble(10)
            ' Column 11 is ImpostoDeConsumo, which is the value stored as the tax amount.
            ENCOMENDA.ValorDoIVA = reader.Item(11)


            ENCOMENDA.CodigoVendaAGT = reader(12)
            ENCOMENDA.CodigoFtGeradaAGT = reader(13)
            ' Money actually received is the cash plus the bank amount; ValorCliente is kept
            ' separately.
            ENCOMENDA.ValorEmDinheiro = ENCOMENDA.ValorCaixa + ENCOMENDA.ValorBanco

            Dim Valor_Do_IVA_na_Encomenda As Double = ENCOMENDA.ValorDaVendaSemIVA - ENCOMENDA.ValorDescontoCom

            ENCOMENDA.ValorDaVendaComIVA = Valor_Do_IVA_na_Encomenda + ENCOMENDA.ValorDoIVA
            ' Example: sale 1000, commercial discount 100 and tax 126 give 900 + 126 = 1026 with
            ' tax. A financial discount of 26 then gives a net value of 1000.
            ENCOMENDA.ValorDaVendaLiquido = ENCOMENDA.ValorDaVendaComIVA - ENCOMENDA.ValorDescontoFin

            ' Amount still owed. With a net value of 1000 and 300 cash plus 200 bank, the residual
            ' is 500, and it can go negative if more was paid.
            Dim Valor_Residual As Double = ENCOMENDA.ValorDaVendaLiquido - ENCOMENDA.ValorEmDinheiro

            ' The shared stamp-duty setting is treated as a percentage of the net value. A setting
            ' of 1 on a net value of 1000 gives 10.
            ENCOMENDA.ValorDoIC = ENCOMENDA.ValorDaVendaLiquido * (NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.A1_Imposto_de_Selo / 100)

            Dim ENCOMENDAAGT As New Lanrobex.EncomendaDetalhesCalcula444(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, ENCOMENDA.CodigoVendaSige)
            Dim Valor_Do_IVA_da_Encomenda As Double = ENCOMENDAAGT.Valor_Total_do_IVA
            Dim Validacao_Pelo_SAFT As String = ""
            Dim Estado_Da_Validacao As String = ""
            Dim Mensagem_da_Validacao As String = ""
            Dim JustificacaoDaValidacao As String = ""
            Dim Declaracao As String = ""
            Dim Numero_de_serie As String = ""
            Dim Versao_do_Programa As String = ""
            Dim Navegador As String = ""
            Dim Mensagem_de_Ajuda As String = ""
            ' In training mode the footer shows the developer's details and the application-folder
            ' logo. Otherwise it shows the company's own details, the logo and background from the
            ' company photo folder, and the bank account text from the shared bank data.
            If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.ModoDeUsoDoJALNEVAN) = "FORMAÇÃO" Then
                Mensagem_de_Ajuda = AGORAMEMOLocal.Mensagem_de_Modo_de_uso
                Validacao_Pelo_SAFT = Lanrobex.programador.NIF_Desenvolvedor
                Estado_Da_Validacao = Lanrobex.programador.Correio_Electronico
                Mensagem_da_Validacao = Lanrobex.programador.Cont_Telefonicos
                JustificacaoDaValidacao = Lanrobex.programador.Endereco
                Declaracao = UCase(Lanrobex.programador.Nome_da_empresa_produtora)
                Numero_de_serie = Application.StartupPath & "/Logonata.png"
                Versao_do_Programa = Application.StartupPath & "/Logonata.png"
                Navegador = Lanrobex.programador.Informacao_bancaria
            Else
                Mensagem_de_Ajuda = ""
                Validacao_Pelo_SAFT = NAVEGANDO.NÓS_SOMOS.Contribuinte
                Estado_Da_Validacao = NAVEGANDO.NÓS_SOMOS.Email
                Mensagem_da_Validacao = NAVEGANDO.NÓS_SOMOS.Telefones
                JustificacaoDaValidacao = NAVEGANDO.NÓS_SOMOS.Sede
                Declaracao = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
                Numero_de_serie = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
                Versao_do_Programa = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Fundo.png"
                Dim MN As New Lanrobex.ContaBancariaINF(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                MN = NAVEGANDO.NÓS_GOSTAMOS.DE_BANCOS
                Navegador = MN.DadosDasContas
            End If


            ' The totals are updated before formatting, so the Global texts include the current
            ' row.
            Deposito += ENCOMENDA.ValorEmDinheiro
            DepositosComoclientes += ENCOMENDA.ValorCliente
            ValorDaVendaLiquidoGeral += ENCOMENDA.ValorDaVendaLiquido

            ENCOMENDA.GlobalValorCliente = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(DepositosComoclientes, True, "AOA", 4)
            ENCOMENDA.GlobalValorPago = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(Deposito, True, "AOA", 4)
            ENCOMENDA.GlobalValorLiquido = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(ValorDaVendaLiquidoGeral, True, "AOA", 4)

            ' Per-row amounts are formatted with the second argument False, while the cumulative
            ' totals above use True, both in AOA with 4 as the last argument.
            ENCOMENDA.ValorJaPagoTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(ENCOMENDA.ValorEmDinheiro, False, "AOA", 4)
            ENCOMENDA.ValorClienteTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(ENCOMENDA.ValorCliente, False, "AOA", 4)
            ENCOMENDA.ValorResidualTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(Valor_Residual, False, "AOA", 4)
            ENCOMENDA.ValorLiquidoTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(ENCOMENDA.ValorDaVendaLiquido, False, "AOA", 4)
            ENCOMENDA.EstadoDaEncomenda = "Em curso"

            ' Any invoice code other than the sentinel "VAZIO" (compared case-insensitively) marks
            ' the order as completed; otherwise it stays "Em curso".
            If UCase(ENCOMENDA.CodigoFtGeradaAGT) <> "VAZIO" Then
                ENCOMENDA.EstadoDaEncomenda = "Concluída"
            End If

            ' With colouring on, an order with an invoice code is Blue, an order with some payment
            ' but no invoice is Green, and an order with neither is Red. With colouring off, every
            ' row is Black.
            If MondoColorido50 = True Then
                If UCase(ENCOMENDA.CodigoFtGeradaAGT) <> "VAZIO" Then 'Aqui referimo-nos a facturas electronicas que foram geradas pelo SAFT elaboradas pelo JALNEVAN
                    ENCOMENDA.CorDoRegisto = "Blue"
                Else
                    If ENCOMENDA.ValorEmDinheiro > 0 Then
                        ENCOMENDA.CorDoRegisto = "Green"
                    Else
                        ENCOMENDA.CorDoRegisto = "Red"
                    End If
                End If
            Else
                ENCOMENDA.CorDoRegisto = "Black"
            End If


            ENCOMENDA.LegendaModoDeUso = Mensagem_de_Ajuda

            'Rodape
            ENCOMENDA.NIFDaEmpresa = Validacao_Pelo_SAFT
            ENCOMENDA.EmailDaEmpresa = Estado_Da_Validacao
            ENCOMENDA.DadoTelefonico = Mensagem_da_Validacao
            ENCOMENDA.EnderecoDaEmpresa = JustificacaoDaValidacao


            ' The header is built from the mode-dependent footer values and uppercased as a whole,
            ' so it reflects training-mode details when that mode is active.
            Dim wait5 As String = "NIF: " & ENCOMENDA.NIFDaEmpresa & vbNewLine
            Dim wait3 As String = "ENDEREÇO: " & ENCOMENDA.EnderecoDaEmpresa & vbNewLine
            Dim wait4 As String = "EMAIL: " & ENCOMENDA.EmailDaEmpresa & vbNewLine
            Dim wait2 As String = "TELEFONE: " & ENCOMENDA.DadoTelefonico
            ENCOMENDA.CabecalhoDoRelatorio = UCase(wait5 & wait3 & wait4 & wait2)

            ENCOMENDA.RodapePublicidadeJALNEVAN = Lanrobex.programador.DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN()
            ENCOMENDA.InfoCertificadoAGT = Lanrobex.programador.DEFINIR_INFO_CERTIFICADO_AGT("")
            ENCOMENDA.NomeDaEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            ENCOMENDA.CaminhoLogo1 = VARIAVEIS_DE_CONEXAO.dalbenia.Caminho_completo_da_foto_do_Logotipo
            ENCOMENDA.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            ' A single-day range shows one date; otherwise the two dates are joined with " - ".
            ' Both are converted to text using the current culture.
            If Data_Inicio50 = Data_Fim50 Then
                ENCOMENDA.PeriodoDoRelatorio = Data_Inicio50
            Else
                ENCOMENDA.PeriodoDoRelatorio = Data_Inicio50 & " - " & Data_Fim50
            End If

            ENCOMENDA.NomeDoUsuario = "xxxxxxxxxxxxxxxxxxxxxxxxxxxxx"
            ENCOMENDA.NomeDoResponsavel = ENCOMENDA.NomeDoUsuario
            ' This replaces the NIF taken from the mode branch, so the property always ends with
            ' the company's own NIF, while CabecalhoDoRelatorio keeps the earlier value.
            ENCOMENDA.NIFDaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            ENCOMENDA.TelefoneEmpresa = NAVEGANDO.NÓS_SOMOS.Telefones
            ENCOMENDA.TituloDoRelatorio = "HISTÓRICO DE EMISSÃO DE NOTAS DE ENCOMENDA"
            ENCOMENDA.ActividadeDaEmpresa = NAVEGANDO.NÓS_SOMOS.ActividadeDaEmpresa
            ' The signature date is taken from the clock on each row, giving the city, the day as
            ' two characters, the month name and the year.
            Dim DT As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim MES As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)

            ENCOMENDA.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.City) & ", AOS " & DT & " DE " & MES & " DE " & Now.Year
            LISTA_DE_ENCOMENDAS.Add(ENCOMENDA)

        End While
        ' The connection is closed before returning. Closing it again in Finally is harmless for
        ' an OleDbConnection.
        my_conn.Close()
        Return LISTA_DE_ENCOMENDAS
        End Using
        Finally
            ' This runs on success and on any exception after Open. An exception thrown by Open
            ' itself happens before the Try block, so it skips this code.
            my_conn.Close()
        End Try
    End Function

End Class
