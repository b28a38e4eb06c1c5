Imports System.Data.OleDb
Imports Torvalor
''' <summary>
''' One record of a customer statement. Each record carries the movement's own values plus the
''' running totals, colours, company header, customer header and signatory, so the report can bind
''' to a flat list.
''' </summary>
Public Class ClienteExtratoRELATORIO

    Public Property NumeroOrdem() As String

    Public Property CodigoCliente() As String

    Public Property NomeDoCliente() As String

    Public Property ApelidoDoCliente() As String

    Public Property DescricaoCompleta() As String

    Public Property DescricaoContabil() As String

    Public Property DescricaoDaLinha() As String

    Public Property CodigoMovimento() As String

    Public Property DataRegisto() As String

    Public Property DataHotaRegisto() As String

    Public Property CodigoDocumento() As String

    Public Property EstadoDoliente() As String

    Public Property NomeDoAssinante() As String

    Public Property NifDaEmpresa() As String

    Public Property EnderecoDaEmpresa() As String

    Public Property TelefoneDaEmpresa() As String

    Public Property EmailDaEmpresa() As String

    Public Property DadosDaEpParaCabecalho() As String

    Public Property NomeDoUtilizador() As String

    Public Property NomeDoGerente() As String

    Public Property NomeDeUsuario() As String

    Public Property NomeEmpresa() As String

    Public Property NomeDoAtendente() As String

    Public Property TituloDoRelatorio() As String

    Public Property DataAssinatura() As String

    Public Property PeriodoDoExtrato() As String

    Public Property FotoDados() As String

    Public Property RodapePublicidadeJALNEVAN() As String

    Public Property NifDoCliente() As String

    Public Property TelefoneDoCliente() As String

    Public Property EnderecoDoCliente() As String

    Public Property DataUltimaCompra() As String

    Public Property EmailDoCliente() As String

    Public Property DataPrimeiraCompra() As String

    ''' <summary>
    ''' GUARDAR UMA QUANTIDADE
    ''' </summary>
    ''' <value>NIY, INTEIRO, 0, Decimal, NUMERICO, DECIMAL, DOUBLE</value>
    ''' <returns>INTEIRO</returns>
    ''' <remarks>NUMERO, INTEIRO</remarks>
    Public Property NumeroDeFacturasVendas() As Integer

    ''' <summary>
    ''' GUARDAR UMA QUANTIDADE
    ''' </summary>
    ''' <value>NIY, INTEIRO, 0, Decimal, NUMERICO, DECIMAL, DOUBLE</value>
    ''' <returns>INTEIRO</returns>
    ''' <remarks>NUMERO, INTEIRO</remarks>
    Public Property NumeroDeFacturasServicos() As Integer

    ''' <summary>
    ''' GUARDAR VALOR MONETARIO
    ''' </summary>
    ''' <value>NULO, DECIMAL, DINHEIRO, VALOR, Return</value>
    ''' <returns>DECIMAL, DINHEIRO, VALOR</returns>
    ''' <remarks>DECIMAL, DINHEIRO, VALOR</remarks>
    Public Property ValorDoMovimento() As Double

    ''' <summary>
    ''' GUARDAR VALOR MONETARIO
    ''' </summary>
    ''' <value>NULO, DECIMAL, DINHEIRO, VALOR, Return</value>
    ''' <returns>DECIMAL, DINHEIRO, VALOR</returns>
    ''' <remarks>DECIMAL, DINHEIRO, VALOR</remarks>
    Public Property ValorDoMovimentoTexto() As String

    ''' <summary>
    ''' GUARDAR VALOR MONETARIO
    ''' </summary>
    ''' <value>NULO, DECIMAL, DINHEIRO, VALOR, Return</value>
    ''' <returns>DECIMAL, DINHEIRO, VALOR</returns>
    ''' <remarks>DECIMAL, DINHEIRO, VALOR</remarks>
    Public Property ValorDebito() As Double

    ''' <summary>
    ''' GUARDAR VALOR MONETARIO
    ''' </summary>
    ''' <value>NULO, DECIMAL, DINHEIRO, VALOR, Return</value>
    ''' <returns>DECIMAL, DINHEIRO, VALOR</returns>
    ''' <remarks>DECIMAL, DINHEIRO, VALOR</remarks>
    Public Property ValorDebitoTexto() As String

    ''' <summary>
    ''' GUARDAR VALOR MONETARIO
    ''' </summary>
    ''' <value>NULO, DECIMAL, DINHEIRO, VALOR, Return</value>
    ''' <returns>DECIMAL, DINHEIRO, VALOR</returns>
    ''' <remarks>DECIMAL, DINHEIRO, VALOR</remarks>
    Public Property ValorCredito() As Double

    ''' <summary>
    ''' GUARDAR VALOR MONETARIO
    ''' </summary>
    ''' <value>NULO, DECIMAL, DINHEIRO, VALOR, Return</value>
    ''' <returns>DECIMAL, DINHEIRO, VALOR</returns>
    ''' <remarks>DECIMAL, DINHEIRO, VALOR</remarks>
    Public Property ValorCreditoTexto() As String

    ''' <summary>
    ''' GUARDAR VALOR MONETARIO
    ''' </summary>
    ''' <value>NULO, DECIMAL, DINHEIRO, VALOR, Return</value>
    ''' <returns>DECIMAL, DINHEIRO, VALOR</returns>
    ''' <remarks>DECIMAL, DINHEIRO, VALOR</remarks>
    Public Property SaldoInicial() As Double

    ''' <summary>
    ''' GUARDAR VALOR MONETARIO
    ''' </summary>
    ''' <value>NULO, DECIMAL, DINHEIRO, VALOR, Return</value>
    ''' <returns>DECIMAL, DINHEIRO, VALOR</returns>
    ''' <remarks>DECIMAL, DINHEIRO, VALOR</remarks>
    Public Property SaldoInicialTexto() As String

    ''' <summary>
    ''' GUARDAR VALOR MONETARIO
    ''' </summary>
    ''' <value>NULO, DECIMAL, DINHEIRO, VALOR, Return</value>
    ''' <returns>DECIMAL, DINHEIRO, VALOR</returns>
    ''' <remarks>DECIMAL, DINHEIRO, VALOR</remarks>
    Public Property SaldoDoMovimento() As Double

    ''' <summary>
    ''' GUARDAR VALOR MONETARIO
    ''' </summary>
    ''' <value>NULO, DECIMAL, DINHEIRO, VALOR, Return</value>
    ''' <returns>DECIMAL, DINHEIRO, VALOR</returns>
    ''' <remarks>DECIMAL, DINHEIRO, VALOR</remarks>
    Public Property SaldoDoMovimentoTexto() As String

    ''' <summary>
    ''' GUARDAR VALOR MONETARIO
    ''' </summary>
    ''' <value>NULO, DECIMAL, DINHEIRO, VALOR, Return</value>
    ''' <returns>DECIMAL, DINHEIRO, VALOR</returns>
    ''' <remarks>DECIMAL, DINHEIRO, VALOR</remarks>
    Public Property SaldoFinal() As Double

    ''' <summary>
    ''' GUARDAR VALOR MONETARIO
    ''' </summary>
    ''' <value>NULO, DECIMAL, DINHEIRO, VALOR, Return</value>
    ''' <returns>DECIMAL, DINHEIRO, VALOR</returns>
    ''' <remarks>DECIMAL, DINHEIRO, VALOR</remarks>
    Public Property SaldoFinalTexto() As String

    ''' <summary>
    ''' GUARDAR VALOR MONETARIO
    ''' </summary>
    ''' <value>NULO, DECIMAL, DINHEIRO, VALOR, Return</value>
    ''' <returns>DECIMAL, DINHEIRO, VALOR</returns>
    ''' <remarks>DECIMAL, DINHEIRO, VALOR</remarks>
    Public Property GlobalDebito() As Double

    ''' <summary>
    ''' GUARDAR VALOR MONETARIO
    ''' </summary>
    ''' <value>NULO, DECIMAL, DINHEIRO, VALOR, Return</value>
    ''' <returns>DECIMAL, DINHEIRO, VALOR</returns>
    ''' <remarks>DECIMAL, DINHEIRO, VALOR</remarks>
    Public Property GlobalDebitoTexto() As String

    ''' <summary>
    ''' GUARDAR VALOR MONETARIO
    ''' </summary>
    ''' <value>NULO, DECIMAL, DINHEIRO, VALOR, Return</value>
    ''' <returns>DECIMAL, DINHEIRO, VALOR</returns>
    ''' <remarks>DECIMAL, DINHEIRO, VALOR</remarks>
    Public Property GlobalCredito() As Double

    ''' <summary>
    ''' GUARDAR VALOR MONETARIO
    ''' </summary>
    ''' <value>NULO, DECIMAL, DINHEIRO, VALOR, Return</value>
    ''' <returns>DECIMAL, DINHEIRO, VALOR</returns>
    ''' <remarks>DECIMAL, DINHEIRO, VALOR</remarks>
    Public Property GlobalCreditoTexto() As String

    ''' <summary>
    ''' GUARDAR VALOR MONETARIO
    ''' </summary>
    ''' <value>NULO, DECIMAL, DINHEIRO, VALOR, Return</value>
    ''' <returns>DECIMAL, DINHEIRO, VALOR</returns>
    ''' <remarks>DECIMAL, DINHEIRO, VALOR</remarks>
    Public Property GlobalSaldoDoPeriodo() As Double

    ''' <summary>
    ''' GUARDAR VALOR MONETARIO
    ''' </summary>
    ''' <value>NULO, DECIMAL, DINHEIRO, VALOR, Return</value>
    ''' <returns>DECIMAL, DINHEIRO, VALOR</returns>
    ''' <remarks>DECIMAL, DINHEIRO, VALOR</remarks>
    Public Property GlobalSaldoDoPeriodoTexto() As String

    ''' <summary>
    ''' GUARDAR VALOR MONETARIO
    ''' </summary>
    ''' <value>NULO, DECIMAL, DINHEIRO, VALOR, Return</value>
    ''' <returns>DECIMAL, DINHEIRO, VALOR</returns>
    ''' <remarks>DECIMAL, DINHEIRO, VALOR</remarks>
    Public Property GlobalSaldoAnterior() As Double

    ''' <summary>
    ''' GUARDAR VALOR MONETARIO
    ''' </summary>
    ''' <value>NULO, DECIMAL, DINHEIRO, VALOR, Return</value>
    ''' <returns>DECIMAL, DINHEIRO, VALOR</returns>
    ''' <remarks>DECIMAL, DINHEIRO, VALOR</remarks>
    Public Property GlobalSaldoAnteriorTexto() As String

    Public Property GlobalCorSaldoDoPeriodo() As String

    Public Property GlobalCorSaldoFinal() As String

    Public Property GlobalSaldoFinal() As Double

    Public Property GlobalSaldoFinalTexto() As String

    Public Property CorDoSaldoDoMovimento() As String

    Public Property CorDoSaldoFinal() As String

    Public Property CorDoSaldoInicial() As String

    Public Property CabecalhoDoCliente() As String

    ''' <summary>
    ''' Returns one record per fiscal movement of the customer with DataRegistoDiario between
    ''' DataInicio50 and DataFim50, inclusive at both ends. Returns an empty list when there are no
    ''' such movements. When MundoColorido50 is False, every colour field is forced to Black.
    ''' </summary>
    Public Function LISTAR_PRODUTOS(ByVal CodigoCliente50 As String, ByVal DataInicio50 As Date, ByVal DataFim50 As Date, ByVal MundoColorido50 As Boolean) As List(Of ClienteExtratoRELATORIO)

        Dim CamposDaTabela1, CamposDaTabela2, CamposDaTabela3, CamposDaTabela4, CLAUSULA_WHERE, CamposDaTabela, COMANDO As String
        Dim CLIENTE_Dela As Lanrobex.Cliente
        Dim CONEXAO As OleDbConnection
        Dim COMANDO_COM_OLEDB As OleDbCommand

        Dim SaldoAnterior50, ValorDebito50, TotoalCredito50, SaldoDoPeriodo50, SaldoFinal50 As Double

        ValorDebito50 = 0.0
        TotoalCredito50 = 0.0
        SaldoDoPeriodo50 = 0.0
        SaldoAnterior50 = 0.0
        SaldoFinal50 = 0.0

        CLIENTE_Dela = New Lanrobex.Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Cliente")
        Dim CLIENTE = New Lanrobex.Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Cliente")
        ' The customer is looked up once. The result replaces the instance built on the line above
        ' and supplies the customer fields on every row.
        CLIENTE = CLIENTE_Dela.BUSCAR_UM_CLIENTE_POR_CODIGO("Cliente", CodigoCliente50)

        CONEXAO = New OleDbConnection
        COMANDO_COM_OLEDB = New OleDbCommand
        CONEXAO.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao

        ' The signatory is fetched once before the loop and copied onto each row.
        Dim ASSINANTE_DO_EXTRATO = UniversalForms.ChefeAssinateRESUMO.BUSCAR_UMA_ASSINATURA_COMPLETA(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "DCO")

        CONEXAO.Open()
        ' The column order fixes the Item indexes 0 to 14 read below. Inserting or reordering a
        ' column shifts every later index. Each piece except the last must end with a comma,
        ' because the pieces are joined with no separator.
        CamposDaTabela1 = "CodigoMovimento, CodigoCliente, TipoEntidade, TipoMovimento,"
        CamposDaTabela2 = "CodigoTipoDocumento, ValorMovimento, DataRegistoDiario, DataHoraRegisto,"
        CamposDaTabela3 = "NomeDeUsuario, SaldoInicial, SaldoFinal, CodigoDoDocumento, "
        CamposDaTabela4 = "ValorDebito, ValorCredito, SaldoDoMovimento"

        CamposDaTabela = CamposDaTabela1 + CamposDaTabela2 + CamposDaTabela3 + CamposDaTabela4

        ' BETWEEN includes both dates. The Date values are turned into text here, so CDATE
        ' receives them in the current culture's short date form.
        Dim CLAUSUAL_DATA = " AND CDATE(DataRegistoDiario) BETWEEN CDATE('" & DataInicio50 & "') AND CDATE('" & DataFim50 & "')"
        CLAUSULA_WHERE = " WHERE CodigoCliente = ? and EsteRegistoEhFiscal = True" & CLAUSUAL_DATA & ""
        COMANDO = "SELECT " & CamposDaTabela & " FROM tb01MovimentosDoCliente" & CLAUSULA_WHERE & ""
        COMANDO_COM_OLEDB.CommandText = COMANDO
        COMANDO_COM_OLEDB.CommandType = CommandType.Text
        COMANDO_COM_OLEDB.Connection = CONEXAO
        ' OLE DB binds parameters by position, not by name, so the order of added parameters must
        ' match the order of the ? marks.
        COMANDO_COM_OLEDB.Parameters.AddWithValue("@CodigoCliente", If(CodigoCliente50, ""))
        Dim RESULTADO_DA_QUERY As OleDbDataReader = COMANDO_COM_OLEDB.ExecuteReader

        Dim SaldoAnterios = 0.0
        Dim RESULTADO_EM_LISTA As New List(Of ClienteExtratoRELATORIO)
        Dim CONTADOR_GERAL = 0

        While RESULTADO_DA_QUERY.Read

            ' The counter lives on the instance, not in a local. It keeps counting across calls on
            ' the same object, and both the row numbering and the opening balance above depend on
            ' its value.
            Me.NumeroOrdem += 1
            Dim PRODUTO_TEMP = New ClienteExtratoRELATORIO

            PRODUTO_TEMP.NumeroOrdem = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Me.NumeroOrdem, 3)
            PRODUTO_TEMP.CodigoMovimento = RESULTADO_DA_QUERY.Item(0)
            PRODUTO_TEMP.CodigoCliente = RESULTADO_DA_QUERY.Item(1)
            Dim TipoEntidade As String = RESULTADO_DA_QUERY.Item(2)
            ' The TipoMovimento column (index 3) is stored as the full description.
            PRODUTO_TEMP.DescricaoCompleta = RESULTADO_DA_QUERY.Item(3)
            Dim TipoDocumento As String = RESULTADO_DA_QUERY.Item(4)
            PRODUTO_TEMP.ValorDoMovimento = RESULTADO_DA_QUERY.Item(5)
            Dim DataRegisto As String = RESULTADO_DA_QUERY.Item(6)
            PRODUTO_TEMP.DataRegisto = Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(DataRegisto)
            PRODUTO_TEMP.DataHotaRegisto = RESULTADO_DA_QUERY.Item(7)
            ' This value is replaced by the current user's name further down, so the column read
            ' here does not reach the report.
            PRODUTO_TEMP.NomeDeUsuario = RESULTADO_DA_QUERY.Item(8)
            PRODUTO_TEMP.SaldoInicial = RESULTADO_DA_QUERY.Item(9)
            PRODUTO_TEMP.SaldoFinal = RESULTADO_DA_QUERY.Item(10)
            PRODUTO_TEMP.CodigoDocumento = RESULTADO_DA_QUERY.Item(11)

            ' Row values pass False as the second argument, while the running totals below pass
            ' True.
            PRODUTO_TEMP.ValorDoMovimentoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(PRODUTO_TEMP.ValorDoMovimento, False, "AOA", 4)

            ' This overwrites the code read from column 1 with the code of the customer that was
            ' looked up.
            PRODUTO_TEMP.CodigoCliente = CLIENTE.Codigo_Cliente
            PRODUTO_TEMP.NomeDoCliente = CLIENTE.Nome_Cliente
            PRODUTO_TEMP.NifDoCliente = CLIENTE.Contribuinte

            PRODUTO_TEMP.ValorDebito = RESULTADO_DA_QUERY.Item(12)
            PRODUTO_TEMP.ValorCredito = RESULTADO_DA_QUERY.Item(13)
            PRODUTO_TEMP.SaldoDoMovimento = RESULTADO_DA_QUERY.Item(14)

            Dim SinalSaldoMovimento = ""
            ' Zero counts as not positive, so it gets no "+" and is shown in Red. The same rule
            ' applies to the final and initial balances below.
            If PRODUTO_TEMP.SaldoDoMovimento > 0 Then
                SinalSaldoMovimento = "+"
                PRODUTO_TEMP.CorDoSaldoDoMovimento = "Black"
            Else
                SinalSaldoMovimento = ""
                PRODUTO_TEMP.CorDoSaldoDoMovimento = "Red"
            End If

            Dim SinalSaldoFinal = ""
            If PRODUTO_TEMP.SaldoFinal > 0 Then
                SinalSaldoFinal = "+"
                PRODUTO_TEMP.CorDoSaldoFinal = "Black"
            Else
                SinalSaldoFinal = ""
                PRODUTO_TEMP.CorDoSaldoFinal = "Red"
            End If

            Dim SinalSaldoINICIAL = ""
            If PRODUTO_TEMP.SaldoInicial > 0 Then
                SinalSaldoINICIAL = "+"
                PRODUTO_TEMP.CorDoSaldoInicial = "Black"
            Else
                SinalSaldoINICIAL = ""
                PRODUTO_TEMP.CorDoSaldoInicial = "Red"
            End If

            ''Aplicar mascara
            PRODUTO_TEMP.ValorDebitoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(PRODUTO_TEMP.ValorDebito, False, "AOA", 4)
            PRODUTO_TEMP.ValorCreditoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(PRODUTO_TEMP.ValorCredito, False, "AOA", 4)
            ' The "+" is prefixed only for values strictly above zero. Any other sign comes from
            ' the formatter.
            PRODUTO_TEMP.SaldoDoMovimentoTexto = SinalSaldoMovimento & Converter.COLOCAR_NO_FORMATO_CLIENTE(PRODUTO_TEMP.SaldoDoMovimento, False, "AOA", 4)
            PRODUTO_TEMP.SaldoInicialTexto = SinalSaldoINICIAL & Converter.COLOCAR_NO_FORMATO_CLIENTE(PRODUTO_TEMP.SaldoInicial, False, "AOA", 4)
            PRODUTO_TEMP.SaldoFinalTexto = SinalSaldoFinal & Converter.COLOCAR_NO_FORMATO_CLIENTE(PRODUTO_TEMP.SaldoFinal, False, "AOA", 4)


            PRODUTO_TEMP.DescricaoContabil = UCase(Ajuda.DEFINIR_TIPO_DE_DOCUMENTO(TipoDocumento))

            Dim PeriodoTEMP = "----"
            ' The comparison is on the full Date values. Two different times on the same day
            ' produce the range form.
            If DataInicio50 = DataFim50 Then
                PeriodoTEMP = Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(DataInicio50)
            Else
                PeriodoTEMP = Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(DataInicio50) & " à " & Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(DataFim50)
            End If

            ' The period text is the same on every row and is rebuilt on each pass.
            PRODUTO_TEMP.PeriodoDoExtrato = PeriodoTEMP

            ' The opening balance comes from SaldoInicial of the row numbered 1 only. It stays 0
            ' if the counter on this instance did not start from zero.
            If Me.NumeroOrdem = 1 Then SaldoAnterior50 = PRODUTO_TEMP.SaldoInicial
            ValorDebito50 += PRODUTO_TEMP.ValorDebito
            TotoalCredito50 += PRODUTO_TEMP.ValorCredito

            ' Credit raises the balance and debit lowers it. For example, with an opening balance
            ' of -50, a row debiting 100 and then a row crediting 250, the second row has a period
            ' balance of 250 - 100 = 150 and a final balance of -50 + 150 = 100.
            SaldoDoPeriodo50 = TotoalCredito50 - ValorDebito50
            SaldoFinal50 = (SaldoAnterior50 + SaldoDoPeriodo50)


            ' These are cumulative up to this row, so the last record holds the totals for the
            ' whole period.
            PRODUTO_TEMP.GlobalDebito = ValorDebito50
            PRODUTO_TEMP.GlobalCredito = TotoalCredito50
            PRODUTO_TEMP.GlobalSaldoDoPeriodo = SaldoDoPeriodo50
            PRODUTO_TEMP.GlobalSaldoFinal = SaldoFinal50
            PRODUTO_TEMP.GlobalSaldoAnterior = SaldoAnterior50

            PRODUTO_TEMP.GlobalSaldoAnteriorTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(PRODUTO_TEMP.GlobalSaldoAnterior, True, "AOA", 4)
            PRODUTO_TEMP.GlobalDebitoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(PRODUTO_TEMP.GlobalDebito, True, "AOA", 4)
            PRODUTO_TEMP.GlobalCreditoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(PRODUTO_TEMP.GlobalCredito, True, "AOA", 4)
            PRODUTO_TEMP.GlobalSaldoDoPeriodoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(PRODUTO_TEMP.GlobalSaldoDoPeriodo, True, "AOA", 4)
            PRODUTO_TEMP.GlobalSaldoFinalTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(PRODUTO_TEMP.GlobalSaldoFinal, True, "AOA", 4)

            ' Zero shows in Red here too, unless MundoColorido50 is False.
            If PRODUTO_TEMP.GlobalSaldoDoPeriodo > 0 Then
                PRODUTO_TEMP.GlobalCorSaldoDoPeriodo = "Black"
            Else
                PRODUTO_TEMP.GlobalCorSaldoDoPeriodo = "Red"
            End If

            If PRODUTO_TEMP.GlobalSaldoFinal > 0 Then
                PRODUTO_TEMP.GlobalCorSaldoFinal = "Black"
            Else
                PRODUTO_TEMP.GlobalCorSaldoFinal = "Red"
            End If

            'SE NAO HEJA COLORIDOS EM TEXTOS
            If MundoColorido50 = False Then
                ' ''PERIODO MOVIMENTO
                PRODUTO_TEMP.CorDoSaldoDoMovimento = "Black"
                '  ''SALDO INICIAL
                PRODUTO_TEMP.CorDoSaldoInicial = "Black"
                '  ''SALDO FINAL
                PRODUTO_TEMP.CorDoSaldoFinal = "Black"
                '' GLOBAL DO PERIOD
                PRODUTO_TEMP.GlobalCorSaldoDoPeriodo = "Black"
                '' GLOBAL SADO FINAL
                PRODUTO_TEMP.GlobalCorSaldoFinal = "Black"
            End If

            'CABECALHO DO CLIENTE
            PRODUTO_TEMP.CabecalhoDoCliente = Criar.CABECALHO_CLIENTE_A4(CLIENTE.Nome_Cliente, CLIENTE.Contribuinte, CLIENTE.Telefones_Todos, CLIENTE.Provincia, CLIENTE.Endereco)
            PRODUTO_TEMP.RodapePublicidadeJALNEVAN = Lanrobex.programador.DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN()

            PRODUTO_TEMP.NifDaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            PRODUTO_TEMP.EmailDaEmpresa = NAVEGANDO.NÓS_SOMOS.Email
            PRODUTO_TEMP.TelefoneDaEmpresa = NAVEGANDO.NÓS_SOMOS.Telefones
            PRODUTO_TEMP.EnderecoDaEmpresa = NAVEGANDO.NÓS_SOMOS.Sede

            ' The company header is rebuilt for every row from the connection string and the
            ' chosen header model.
            PRODUTO_TEMP.DadosDaEpParaCabecalho = UniversalForms.ModeloDeCABECALHO.CRIAR_CABECALHO_A4(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, ParanadaMesmo.ModeloCabecalho)

            Dim DesigTemp = "Emissão de documento"
            Dim DescricaoTEMP = ""
            PRODUTO_TEMP.DescricaoDaLinha = DesigTemp & DescricaoTEMP
            PRODUTO_TEMP.NomeDoUtilizador = EU2.NOME_COMPLETO
            PRODUTO_TEMP.NomeDeUsuario = EU2.USER_NAME
            PRODUTO_TEMP.NomeDoAtendente = EU2.NOME_COMPLETO
            PRODUTO_TEMP.NomeEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            PRODUTO_TEMP.TituloDoRelatorio = "EXTRATO DE CLIENTE"
            '' DIA
            Dim DiaDeHoje = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim MesDeHoje = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            ' Now is read separately on each row for the day, month and year.
            PRODUTO_TEMP.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.City) & ", AOS " & DiaDeHoje & " DE" & " " & MesDeHoje & " DE " & Now.Year

            'ASSINATURA
            PRODUTO_TEMP.NomeDoAssinante = ASSINANTE_DO_EXTRATO

            ' The logo path is joined with "/" to the company photo folder. The file name is
            ' fixed.
            PRODUTO_TEMP.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/" & "Logo.png"

            RESULTADO_EM_LISTA.Add(PRODUTO_TEMP)

        End While
        ' The connection is closed only when the loop ends without an exception.
        CONEXAO.Close()

        Return RESULTADO_EM_LISTA
    End Function

End Class
