''' <summary>
''' Builds the rows of a report listing one cash session's income and outgoing entries, each
''' carrying running totals and balances for the cash side, the bank side and their combined figure.
''' The only method reads the session's opening balances and a signature name first, then selects
''' the session's entries from tb08Gastos and turns each row into one instance. Every instance
''' repeats the same company header, signature date, logo path and footer, so any row can supply
''' report-level text. Each numeric figure has a matching text property built by
''' Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE, with the currency shown or not as the caller
''' asks. When the bank side is excluded, only some rows reach the returned list, and the combined
''' figures use the cash side alone.
''' </summary>
Public Class EntradasMaisSaidasRELATORIO
    Public Property Numeracao As String
    Public Property CodigoGasto As String
    Public Property CodigoCategoriaGasto As String
    Public Property TipoDeGasto As String

    Public Property DescricaoEntrada As String
    Public Property DescricaoGeral As String
    Public Property DescricaoSaida As String


    Public Property UsernameRegistrador As String
    Public Property NomeDaPessoaQueRegistou As String
    Public Property NumeroDaFolha As String
    'ENTIDADE(ENTES)
    Public Property NomeDoFornecedor As String
    Public Property CodigoFornecedor As String
    Public Property NumeroFactura As String
    'ENVOLVIDOS
    Public Property TipoOperacao As String
    Public Property CorDaOperacao As String
    Public Property NomeDoAssinante As String 'um instrumneto de certificar que eu exste
    Public Property DataRegisto As String
    Public Property Hora As String

    'Torno-vos gerente publico para garantir que seja mostrado como reporte
    Public Property TituloDoRelatorio As String
    Public Property CabecalhoDoRelatorio As String
    Public Property DadosDoCabecalho As String ' meus telefones, nif,
    'Torno-vos provas de que fui eu que elaborei este documento
    Public Property DataAssinatura As String
    Public Property NomeDaEmpresa As String
    Public Property NomeDoSenhorUtilizador As String
    Public Property NomeDoGerente As String
    Public Property USERNAME As String
    Public Property MensagemSeGerimoBanco As String
    Public Property NIF As String
    Public Property ENDERECO As String
    Public Property TELEFONE As String
    Public Property EMAIL As String
    Public Property CaminhoLogo1 As String
    Public Property Foto As String
    'AQUI EU ANTEVEJO MEU FUTURO
    Public Property RodapePublicidadeJALNEVAN As String


    Public Property TotalDeRegistos As Double

    'Funcionarios onde faz o menos peso para nos
    Public Property SaldoPosterior As Double
    Public Property SaldoPosteriorTexto As String
    Public Property SaldoPosteriorBancoCopia As Double
    Public Property SaldoPosteriorBancoCopiaTexto As String
    Public Property SaldoPosteriorCaixaCopia As Double
    Public Property SaldoPosteriorCaixaCopiaTexto As String

    Public Property SaldoAnterio As Double
    Public Property SaldoAnterioTexto As String
    Public Property SaldoAnterioBancoCopia As Double
    Public Property SaldoAnterioBancoCopiaTexto As String
    Public Property SaldoAnterioCaixaCopia As Double
    Public Property SaldoAnterioCaixaCopiaTexto As String

    Public Property SaldoDoDia As Double
    Public Property SaldoDoDiaTexto As String
    Public Property SaldoDoDiaBancoCopia As Double
    Public Property SaldoDoDiaBancoCopiaTexto As String
    Public Property SaldoDoDiaCaixaCopia As Double
    Public Property SaldoDoDiaCaixaCopiaTexto As String


    Public Property ValorTotalEntradas As Double
    Public Property ValorTotalEntradasTexto As String
    Public Property ValorTotalSaidas As Double
    Public Property ValorTotalSaidasTexto As String

    Public Property ValorTotalEntradasBancoCopia As Double
    Public Property ValorTotalEntradasBancoCopiaTexto As String
    Public Property ValorTotalEntradasCaixaCopia As Double
    Public Property ValorTotalEntradasCaixaCopiaTexto As String

    Public Property ValorTotalSaidasBancoCopia As Double
    Public Property ValorTotalSaidasBancoCopiaTexto As String
    Public Property ValorTotalSaidasCaixaCopia As Double
    Public Property ValorTotalSaidasCaixaCopiaTexto As String

    Public Property ValorCaixa As Double
    Public Property ValorCaixaTexto As String
    Public Property ValorBanco As Double
    Public Property ValorBancoTexto As String

    Public Property ValorGasto As Double
    Public Property ValorGastoTexto As String

    ''' <summary>
    ''' Codigo_Caixa50 selects the session, Incluir_Valor_Banco50 decides whether bank amounts enter
    ''' the combined figures and which rows are kept, and MostrarMoeda50 is passed to every text
    ''' conversion. If the query finds no rows, an empty list is returned.
    ''' </summary>
    Public Shared Function LISTAR_VENDAS_DESTE_USUARIO_DURANTE_UM_DIA(ByVal Codigo_Caixa50 As String, ByVal Incluir_Valor_Banco50 As Boolean, ByVal MostrarMoeda50 As Boolean) As List(Of EntradasMaisSaidasRELATORIO)
        Dim BD2 As New Lanrobex.Caixa(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim CAIXA As New Lanrobex.Caixa(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The session found by code supplies the three opening balances below, which are the
        ' starting point for every row's previous and resulting balances.
        CAIXA = BD2.BUSCAR_CAIXA_POR_CODIGO(Codigo_Caixa50)

        Dim SaldoCaixa45 As Double = CAIXA.Saldo_Inicial_da_Caixa
        Dim SaldoBanco43 As Double = CAIXA.Saldo_Inicial_do_Banco
        Dim SaldoTotal As Double = CAIXA.Saldo_Inicial_Total
        ' With the bank excluded, the combined opening balance is the cash opening balance alone
        ' and Saldo_Inicial_Total is not used.
        If Incluir_Valor_Banco50 = False Then
            SaldoTotal = CAIXA.Saldo_Inicial_da_Caixa
        End If
        ' The session number is turned into text with length 3 and reused later to build each
        ' row's NumeroDaFolha.
        Dim numeracaoCaixa As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(CAIXA.Numeracao_Caixa, 3)
        ' Looked up once with the key "TSR", and the same result is stored in NomeDoAssinante on
        ' every row.
        Dim procurarMinhaAssinaturaNestaBaseDeDados = Torvalor.UniversalForms.ChefeAssinateRESUMO.BUSCAR_UMA_ASSINATURA_COMPLETA(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "TSR")

        Dim BD As New OleDb.OleDbConnection
        Dim COMANDO As New OleDb.OleDbCommand



        BD.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ' The connection is opened before the Try, so the Finally below closes it whether the loop
        ' returns normally or a read throws.
        BD.Open()
        Try
        Dim SELECIONAR_TUDO,
            CamposDaEntrada,
             CamposDoUsuario,
            CamposQueTenhoNaCaixa,
            CamposGerais,
            TODOS_CAMPOS,
            ComandoSQL,
            CRITERIO As String
        Dim Critério4 As String


        ' The order of these column lists fixes the reader positions 0 to 10 used in the loop, so
        ' inserting or moving a column means renumbering every Get call. Each part except the last
        ' ends with ", " so plain concatenation gives a valid list.
        CamposDaEntrada = "CodigoGasto, CodigoFornecedor, NumeroFactura, ValorGasto, "

        CamposDoUsuario = "DataRegistoDiario, Username, "
        CamposQueTenhoNaCaixa = "ValorCaixa, ValorBanco, "
        CamposGerais = "Comentario, CodigoCategoriaGasto, Operacao"
        TODOS_CAMPOS = CamposDaEntrada + CamposDoUsuario + CamposQueTenhoNaCaixa + CamposGerais

        ' The single ? is bound by position, since OleDb ignores the parameter name. Only the
        ' entries of this session are read, and excluded rows are skipped.
        Critério4 = "Excluido = False and CodigoCaixa = ?"

        CRITERIO = Critério4
        SELECIONAR_TUDO = "SELECT " & TODOS_CAMPOS & " FROM tb08Gastos WHERE " & CRITERIO & ""
        ComandoSQL = SELECIONAR_TUDO
        COMANDO.CommandText = ComandoSQL
        COMANDO.CommandType = CommandType.Text
        ' A Nothing session code is sent as an empty string, so the parameter always has a value.
        COMANDO.Parameters.AddWithValue("@CodigoCaixa", If(Codigo_Caixa50, ""))
        COMANDO.Connection = BD
        Dim REGISTRO As OleDb.OleDbDataReader
        REGISTRO = COMANDO.ExecuteReader
        Dim Dados As New List(Of EntradasMaisSaidasRELATORIO)


        Dim Indice As Integer = 0

        Dim ValorEntradaCopia As Double = 0
        Dim ValorEntradaBancoCopia As Double = 0

        Dim ValorSaidaCopia As Double = 0
        Dim ValorSaidaBancoCopia As Double = 0
        Dim ValorSaidaCaixaCopia As Double = 0

        Dim DiaCompleto, MesCompleto As String


        Do While REGISTRO.Read
            ' Indice counts every row read, including rows later left out of the list, so the
            ' Numeracao values in the result can have gaps.
            Indice += 1
            Dim dado1 As New EntradasMaisSaidasRELATORIO



            ' The position is passed with length 2 to the same helper used for the session number.
            dado1.Numeracao = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Indice, 2)

            ' GetString and GetDouble throw on a database null or an unexpected column type, and
            ' these reads sit outside the inner Try, so one such row ends the whole call with an
            ' exception while the Finally still closes the connection.
            dado1.CodigoGasto = REGISTRO.GetString(0)
            dado1.CodigoFornecedor = REGISTRO.GetString(1)
            dado1.NumeroFactura = REGISTRO.GetString(2)
            dado1.ValorGasto = REGISTRO.GetDouble(3)

            ' This date gives both the row's displayed date and the year in NumeroDaFolha.
            Dim Data As Date = REGISTRO.GetDateTime(4)
            dado1.DataRegisto = Torvalor.Converter.FORMATAR_DATA_DD_MM_AAAA_SEPARADOR_TRACO(Data)
            dado1.UsernameRegistrador = REGISTRO.GetString(5)
            dado1.ValorCaixa = REGISTRO.GetDouble(6)
            dado1.ValorBanco = REGISTRO.GetDouble(7)

            Dim Descricao = REGISTRO.GetString(8)


            dado1.CodigoCategoriaGasto = REGISTRO.GetString(9)
            dado1.TipoOperacao = REGISTRO.GetString(10)

            ' An "ENTRADA" code is looked up as "Cliente" and any other operation, "RECEITA"
            ' included, as "Fornecedor". If the lookup throws, the raw code is shown as the name
            ' instead, so a missing party never stops the report.
            Try
                If UCase(dado1.TipoOperacao) = "ENTRADA" Then
                    Dim selecionar_Cliente As Lanrobex.Cliente = New Lanrobex.Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Cliente")
                    dado1.NomeDoFornecedor = selecionar_Cliente.BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO(dado1.CodigoFornecedor)
                Else
                    Dim selecionar_Cliente As Lanrobex.Cliente = New Lanrobex.Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Fornecedor")
                    dado1.NomeDoFornecedor = selecionar_Cliente.BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO(dado1.CodigoFornecedor)
                End If
            Catch ex As Exception
                dado1.NomeDoFornecedor = dado1.CodigoFornecedor
            End Try

            ' The totals run across the whole loop, so each line carries the sums up to and
            ' including itself. Only an operation equal to "ENTRADA" or "RECEITA", ignoring case,
            ' counts as income; anything else adds to the outgoing side.
            If UCase(dado1.TipoOperacao) = "ENTRADA" Or UCase(dado1.TipoOperacao) = "RECEITA" Then
                ValorEntradaCopia += dado1.ValorCaixa
                ValorEntradaBancoCopia += dado1.ValorBanco
            Else
                ValorSaidaCopia += dado1.ValorCaixa
                ValorSaidaBancoCopia += dado1.ValorBanco
            End If

            ' V1 and v2 start as cash plus bank and are cut back to cash only when the bank is
            ' excluded. For example, an income row of cash 100 and bank 50 gives V1 = 150 with the
            ' bank, or 100 without.
            Dim V1, v2 As Double
            V1 = ValorEntradaCopia + ValorEntradaBancoCopia
            v2 = ValorSaidaCopia + ValorSaidaBancoCopia

            If Incluir_Valor_Banco50 = False Then
                V1 = ValorEntradaCopia
                v2 = ValorSaidaCopia
            End If


            'cALCULO DO FLUXO DE CAIXA TANTO DO CAIXA45 COMO DO BANCO43
            dado1.ValorTotalEntradasBancoCopia = ValorEntradaBancoCopia
            dado1.ValorTotalEntradasCaixaCopia = ValorEntradaCopia

            dado1.ValorTotalSaidasCaixaCopia = ValorSaidaCopia
            dado1.ValorTotalSaidasBancoCopia = ValorSaidaBancoCopia

            ' Each day balance is that side's running income minus its running outgoings, so it
            ' describes the session up to this row, not just this row.
            dado1.SaldoDoDiaBancoCopia = dado1.ValorTotalEntradasBancoCopia - dado1.ValorTotalSaidasBancoCopia
            dado1.SaldoDoDiaCaixaCopia = dado1.ValorTotalEntradasCaixaCopia - dado1.ValorTotalSaidasCaixaCopia


            dado1.SaldoAnterioCaixaCopia = SaldoCaixa45
            dado1.SaldoAnterioBancoCopia = SaldoBanco43


            ' Resulting balance equals opening balance plus the running day balance. With a cash
            ' opening of 200, an income of 100 and then an outgoing of 30, the first row shows 300
            ' and the second 270.
            dado1.SaldoPosteriorCaixaCopia = dado1.SaldoAnterioCaixaCopia + dado1.SaldoDoDiaCaixaCopia
            dado1.SaldoPosteriorBancoCopia = dado1.SaldoAnterioBancoCopia + dado1.SaldoDoDiaBancoCopia



            dado1.ValorTotalEntradas = V1
            dado1.ValorTotalSaidas = v2

            ' The combined figures follow the same rule on V1 and v2: with the bank excluded and
            ' the example above, SaldoDoDia is 100 and then 70, and SaldoPosterior is 300 and then
            ' 270.
            dado1.SaldoAnterio = SaldoTotal
            dado1.SaldoDoDia = dado1.ValorTotalEntradas - dado1.ValorTotalSaidas
            dado1.SaldoPosterior = dado1.SaldoAnterio + dado1.SaldoDoDia




            'COLOCANDO TUDO EM TEXTO PODENDO AS VEZES MOSTRAR A MOEDA OU NAO CONFORME SOLICITADO
            Dim Moeda88 As String = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda

            dado1.ValorGastoTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(dado1.ValorGasto, MostrarMoeda50, Moeda88, 4)
            dado1.ValorBancoTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(dado1.ValorBanco, MostrarMoeda50, Moeda88, 4)
            dado1.ValorCaixaTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(dado1.ValorCaixa, MostrarMoeda50, Moeda88, 4)


            'AQUI EU SO RECONSTITUO A HIPPOTESE DE POR OS VALORES A PERMINICO COMO DESTINO, POR ENQUANTO SALVO CAIXA, PQ ASSIM COMO USEI FICA MELHOR DO QUE AO CONTRARIO
            dado1.ValorTotalSaidasCaixaCopiaTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(dado1.ValorTotalSaidasCaixaCopia, MostrarMoeda50, Moeda88, 4)
            dado1.ValorTotalSaidasBancoCopiaTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(dado1.ValorTotalSaidasBancoCopia, MostrarMoeda50, Moeda88, 4)
            dado1.ValorTotalEntradasCaixaCopiaTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(dado1.ValorTotalEntradasCaixaCopia, MostrarMoeda50, Moeda88, 4)
            dado1.ValorTotalEntradasBancoCopiaTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(dado1.ValorTotalEntradasBancoCopia, MostrarMoeda50, Moeda88, 4)


            dado1.ValorTotalSaidasTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(dado1.ValorTotalSaidas, MostrarMoeda50, Moeda88, 4)
            dado1.ValorTotalEntradasTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(dado1.ValorTotalEntradas, MostrarMoeda50, Moeda88, 4)

            dado1.SaldoDoDiaCaixaCopiaTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(dado1.SaldoDoDiaCaixaCopia, MostrarMoeda50, Moeda88, 4)
            dado1.SaldoDoDiaBancoCopiaTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(dado1.SaldoDoDiaBancoCopia, MostrarMoeda50, Moeda88, 4)

            dado1.SaldoDoDiaTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(dado1.SaldoDoDia, MostrarMoeda50, Moeda88, 4)

            dado1.SaldoAnterioCaixaCopiaTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(dado1.SaldoAnterioCaixaCopia, MostrarMoeda50, Moeda88, 4)
            dado1.SaldoAnterioBancoCopiaTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(dado1.SaldoAnterioBancoCopia, MostrarMoeda50, Moeda88, 4)

            dado1.SaldoAnterioTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(dado1.SaldoAnterio, MostrarMoeda50, Moeda88, 4)

            dado1.SaldoPosteriorCaixaCopiaTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(dado1.SaldoPosteriorCaixaCopia, MostrarMoeda50, Moeda88, 4)
            dado1.SaldoPosteriorBancoCopiaTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(dado1.SaldoPosteriorBancoCopia, MostrarMoeda50, Moeda88, 4)

            dado1.SaldoPosteriorTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(dado1.SaldoPosterior, MostrarMoeda50, Moeda88, 4)


            '---------Aqui definiremos o texto da operaçao
            Dim Factura1 As String = " (Fac. nº " & dado1.NumeroFactura & ")"
            dado1.DescricaoGeral = "Pela: " & Descricao & Factura1

            ' Exactly one of DescricaoEntrada and DescricaoSaida gets the text and the other is
            ' set to "", and the colour follows the same income test used for the totals.
            If UCase(dado1.TipoOperacao) = "ENTRADA" Or UCase(dado1.TipoOperacao) = "RECEITA" Then
                dado1.DescricaoEntrada = dado1.DescricaoGeral
                dado1.CorDaOperacao = "Green"
                dado1.DescricaoSaida = ""
            Else
                dado1.DescricaoEntrada = ""
                dado1.CorDaOperacao = "Red"
                dado1.DescricaoSaida = dado1.DescricaoGeral
            End If
            ' For example, session 7 with an entry dated in 2023 gives the three-character session
            ' text, then "/2023".
            dado1.NumeroDaFolha = numeracaoCaixa & "/" & Data.Year

            ' The signature date uses today's clock, not the entry date, so every row shows the
            ' day the report is built.
            DiaCompleto = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            MesCompleto = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Month, 2)
            ' The month appears as the name returned for Now.Month, while the day is the
            ' two-character text built just above.
            dado1.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.City) & ", AOS " & DiaCompleto & " DE " & Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month) & " DE " & Now.Year


            dado1.Foto = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"

            ' The header joins the company name, activity, address, tax number, phones and
            ' province on separate lines, and the whole block is upper-cased.
            Dim Titulo As String = NAVEGANDO.NÓS_SOMOS.Designacao & vbNewLine & NAVEGANDO.NÓS_SOMOS.ActividadeDaEmpresa & vbNewLine
            Dim CABECALHO2 As String = NAVEGANDO.NÓS_SOMOS.Endereco & vbNewLine & "NIF: " & NAVEGANDO.NÓS_SOMOS.Contribuinte & vbNewLine
            Dim CABECALHO3 As String = "Tel: " & NAVEGANDO.NÓS_SOMOS.Telefones & vbNewLine & NAVEGANDO.NÓS_SOMOS.Provincia & "-Angola"
            dado1.CabecalhoDoRelatorio = UCase(Titulo & CABECALHO2 & CABECALHO3)


            dado1.NIF = NAVEGANDO.NÓS_SOMOS.Contribuinte
            dado1.EMAIL = NAVEGANDO.NÓS_SOMOS.Email
            dado1.TELEFONE = NAVEGANDO.NÓS_SOMOS.Telefones
            dado1.ENDERECO = NAVEGANDO.NÓS_SOMOS.Sede


            ' The current user's full name and username come from EU2 and are the same on every
            ' row.
            dado1.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
            dado1.USERNAME = EU2.USER_NAME

            Dim nif2 As String = "NIF: " & dado1.NIF & vbNewLine
            Dim ENDERECO2 As String = "ENDEREÇO: " & dado1.ENDERECO & vbNewLine
            Dim EMAIL2 As String = "EMAIL: " & dado1.EMAIL & vbNewLine
            Dim TELEFONE2 As String = "TELEFONE: " & dado1.TELEFONE

            ' Unlike the upper-cased header, this block keeps the stored case of each value and
            ' ends without a trailing line break.
            dado1.DadosDoCabecalho = nif2 & ENDERECO2 & EMAIL2 & TELEFONE2

            dado1.NomeDaEmpresa = NAVEGANDO.NÓS_SOMOS.Designacao
            dado1.NomeDoAssinante = procurarMinhaAssinaturaNestaBaseDeDados


            dado1.RodapePublicidadeJALNEVAN = Lanrobex.programador.DEFINIR_RODAPE_BUBLICIDADE_JALNEVAN

            ' With the bank included, every row is kept. Without it, a row is kept only when its
            ' bank part is below the entry amount and its cash part is positive. For example,
            ' amount 100 with cash 60 and bank 40 is kept, while cash 0 and bank 100 is dropped.
            If Incluir_Valor_Banco50 = True Then
                dado1.MensagemSeGerimoBanco = "Obs: Os valores aqui apresentados inclui as contas Caixa (45) e Banco (43)."
                Dados.Add(dado1)
            Else
                ' A dropped row has already been added into the running sums above, so later rows'
                ' totals and balances still include its amounts.
                If dado1.ValorBanco < dado1.ValorGasto And dado1.ValorCaixa > 0 Then
                    dado1.MensagemSeGerimoBanco = "Obs: Os valores aqui apresentado se referem apenas à conta Caixa (45)."
                    Dados.Add(dado1)
                End If

            End If
        Loop
        ' Rows come back in the order the reader returned them, and the query has no ORDER BY.
        Return Dados
        Finally
            BD.Close()
        End Try
    End Function
End Class
